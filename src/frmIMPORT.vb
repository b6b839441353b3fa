Option Strict Off
Option Explicit On
Imports System.Data.OleDb
''' <summary>
''' Imports contacts from a comma-delimited file whose first record names the columns.
''' cmdIMPORT_Click reads the highest CONTACT_ID and the contact count, then loads an empty CONTACTS
''' table to get its columns. Each later record becomes a new row: the known columns start blank,
''' matching fields are copied in, and the row gets the next ID and the import flags. All rows are
''' written in one Update at the end, and in the demo edition the loop stops once there are 5
''' contacts in all.
''' </summary>
Friend Class frmIMPORT
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The CONTACTS columns a file may name in its first line; other columns are skipped.
    ''' </summary>
    Private ReadOnly l_columns() As String = {"LASTNAME", "FIRSTNAME", "COMPANY", "ADDRESS1", "ADDRESS2", "CITY", "STATE", "ZIP", "HOMEPHONE", "WORKPHONE", "CELLPHONE", "FAXNO", "EMAILADDRESS", "WEBADDRESS", "NOTES", "TYPE"}

    Private Sub cmdBROWSE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBROWSE.Click
        OpenFileDialog1.Filter = "Text files (*.csv;*.txt)|*.csv;*.txt|All files (*.*)|*.*"
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            txtFILE.Text = OpenFileDialog1.FileName
        End If
    End Sub

    Private Sub cmdIMPORT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIMPORT.Click
        Dim xconn As New OleDbDataAdapter("", "")
        Dim dtable As New DataTable
        Dim xdr As DataRow
        Dim new_contact_id As Long
        Dim contact_count As Long
        Dim header() As String
        Dim fields() As String
        Dim i As Integer

        If txtFILE.Text.Trim = "" Or Not System.IO.File.Exists(txtFILE.Text) Then
            MsgBox("Please select a file to import.", MsgBoxStyle.OkOnly, "Import")
            Exit Sub
        End If
        If txtBATCH.Text.Trim = "" Then
            MsgBox("Please type in a batch name.", MsgBoxStyle.OkOnly, "Import")
            txtBATCH.Focus()
            Exit Sub
        End If

        ' The next ID is MAX + 1, as MENU_SAVE_Click in frmCONTACTS makes it.
        xconn.SelectCommand.Connection.ConnectionString = g_database_name
        xconn.SelectCommand.CommandText = "SELECT MAX(CONTACT_ID) AS MAXCID, COUNT(*) AS CNT FROM CONTACTS"
        xconn.Fill(dtable)
        ' MAX is NULL when CONTACTS is empty, so numbering starts at 1; with a MAX of 41 the first
        ' imported row gets 42.
        If IsDBNull(dtable.Rows(0).Item("MAXCID")) Then
            new_contact_id = 1
        Else
            new_contact_id = dtable.Rows(0).Item("MAXCID") + 1
        End If
        contact_count = dtable.Rows(0).Item("CNT")

        dtable = New DataTable
        ' The -1 filter matches no rows, so every row in dtable is new and Update inserts each
        ' one.
        xconn.SelectCommand.CommandText = "SELECT * FROM CONTACTS WHERE CONTACT_ID=-1"
        xconn.Fill(dtable)

        Using parser As New Microsoft.VisualBasic.FileIO.TextFieldParser(txtFILE.Text)
            parser.SetDelimiters(",")
            parser.HasFieldsEnclosedInQuotes = True
            ' The first record is always taken as the header, even if it holds data.
            If parser.EndOfData Then header = New String() {} Else header = parser.ReadFields()
            While Not parser.EndOfData
                fields = parser.ReadFields()
                If fields Is Nothing Then Continue While
                ' Checked before each row. With 3 contacts already stored, two rows are added, and
                ' the third record stops the loop; the rows built so far are still saved below.
                If g_demo = True And contact_count >= 5 Then
                    MsgBox("You have reached the maximum amount of contacts allowed for this demo!", _
                           0, "5 Contacts Maximum")
                    Exit While
                End If
                xdr = dtable.NewRow
                ' Columns the file leaves out are blank, as a contact saved in frmCONTACTS has them:
                ' the contact picker drops a contact whose ZIP is NULL.
                For i = 0 To l_columns.Length - 1
                    xdr.Item(l_columns(i)) = ""
                Next
                ' Fields pair with header names by position, and anything past the shorter of the
                ' two is dropped. Names are trimmed and upper-cased, so "zip " fills ZIP; if a
                ' name repeats, the later field wins.
                For i = 0 To Math.Min(header.Length, fields.Length) - 1
                    If Array.IndexOf(l_columns, header(i).Trim.ToUpper) >= 0 Then
                        xdr.Item(header(i).Trim.ToUpper) = fields(i).Trim
                    End If
                Next
                If FN(xdr.Item("TYPE")) = "" Then
                    xdr.Item("TYPE") = IIf(FN(xdr.Item("COMPANY")) = "", "P", "B")
                End If
                xdr.Item("CONTACT_ID") = new_contact_id
                xdr.Item("INACTIVE") = "N"
                xdr.Item("SALESPERSON") = "N"
                xdr.Item("IMPORTED") = "Y"
                xdr.Item("IMPORTBATCH") = txtBATCH.Text
                dtable.Rows.Add(xdr)
                ' IDs rise by one per added row, so 42, 43, 44 and so on.
                new_contact_id = new_contact_id + 1
                contact_count = contact_count + 1
            End While
        End Using

        Dim xbuilder As New OleDbCommandBuilder(xconn)
        xconn.Update(dtable)
        ' Counts only the rows added here, so a file with just a header reports 0.
        MsgBox(dtable.Rows.Count & " contact(s) imported.", MsgBoxStyle.OkOnly, "Import")
    End Sub

    Private Sub cmdCLOSE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCLOSE.Click
        Me.Close()
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        ' Escape closes the dialog from any control.
        If msg.WParam.ToInt32() = Keys.Escape Then
            Me.Close()
            Return True
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
End Class
