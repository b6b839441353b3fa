' Lets the user print or preview an invoice by building a format code from the option controls and
' passing it, along with the printer, invoice number and contact, to a frmPRINT dialog. On load it
' sets the unit checkbox from the contact's DONTSHOWUNIT value, fills the printer list and
' restores the saved default printer. Checkbox changes are written back to the contact record only
' while the checkbox has focus, which changeflag tracks. Load's own setting of the checkbox
' therefore causes no database write. When the invoice number is not positive, Load stops before
' any of this.
Option Strict Off
Option Explicit On
Imports System.Data.OleDb
Friend Class frmPRINTINV
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Set to True only between the unit checkbox's GotFocus and LostFocus, so only user clicks
    ''' reach the database update in CheckedChanged.
    ''' </summary>
    Dim changeflag As Boolean
    Private Sub cmdPRINT_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdPRINT.Click
        Dim mf As New frmPRINT
        ' The code is built from a radio letter followed by optional flags. For example,
        ' RadioButton2 with both boxes checked gives "HUS". With neither radio checked, the string
        ' starts at the first flag, for example "U".
        Dim myinvtype As String
        If RadioButton1.Checked Then
            myinvtype = "C"
        End If
        If RadioButton2.Checked Then
            myinvtype = "H"
        End If
        If Me.chkDONT_SHOW_UNIT.Checked Then
            myinvtype = myinvtype & "U"
        End If
        If chkSHOWSIG.Checked Then
            myinvtype = myinvtype & "S"
        End If

        mf.myprintername = cboSELPRINTER.Text
        mf.myreportname = "INVOICE"
        mf.myinvno = CLng(lblINVNO.Text)
        mf.mycontact_id = CLng(lblCONTACT_ID.Text)
        mf.mypreview = False
        mf.myinvtype = myinvtype
        ' The time-clock attachment text is passed only when its checkbox is ticked; otherwise
        ' frmPRINT receives an empty string.
        mf.myattachtc = IIf(chkAPPENDTIMECLOCK.Checked, lblATTACHTC.Text, "")
        mf.ShowDialog()


    End Sub
    Private Sub frmPRINTINV_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim tmpadodc As New OleDb.OleDbDataAdapter("", "")
        Dim ncnt As Integer
        Dim DONTSHOWUNIT As String
        Dim thisrecord As DataRow
        Dim thistable As New DataTable

        ' For a zero or negative invoice number, the buttons are left as they are, the printer
        ' list stays empty and the unit checkbox keeps its designer state.
        If CDbl(lblINVNO.Text) > 0 Then
            cmdPREVIEW.Enabled = True
            cmdPRINT.Enabled = True
        Else
            Exit Sub
        End If

        ' Cleared so that setting Checked below fires CheckedChanged without writing to the
        ' database.
        changeflag = False

        Dim myselect As String = "SELECT * FROM CONTACTS WHERE CONTACT_ID = ?"

        thistable.Clear()
        tmpadodc.SelectCommand.Connection.ConnectionString = g_database_name
        tmpadodc.SelectCommand.CommandText = myselect
        ' OleDb binds parameters by position to the ? placeholder, not by name.
        tmpadodc.SelectCommand.Parameters.AddWithValue("@CONTACT_ID", CLng(lblCONTACT_ID.Text))
        tmpadodc.Fill(thistable)

        If thistable.Rows.Count > 0 Then
            thisrecord = thistable.Rows(0)
            DONTSHOWUNIT = FN(thisrecord.Item("DONTSHOWUNIT"))
            ' Any value other than "N" checks the box.
            If DONTSHOWUNIT = "N" Then
                chkDONT_SHOW_UNIT.Checked = False
            Else
                chkDONT_SHOW_UNIT.Checked = True
            End If

        End If

        cboSELPRINTER.Items.Clear()
        For ncnt = 0 To Drawing.Printing.PrinterSettings.InstalledPrinters.Count - 1
            cboSELPRINTER.Items.Add(Drawing.Printing.PrinterSettings.InstalledPrinters.Item(ncnt))
        Next
        ' If reading the INI value or assigning it fails, the combo keeps whatever text it had.
        Try
            cboSELPRINTER.Text = INI_GET(g_inifile, "CONFIG", "DEFAULT_PRINTER")
        Catch
        End Try

    End Sub
    Private Sub cmdCLOSE_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCLOSE.Click
        Me.Close()
    End Sub
    Private Sub frmPRINTINV_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Closed
        ' Saves whatever printer text is showing on close, even an empty one, once Load has filled
        ' the list (only for a positive invoice number).
        If CDbl(lblINVNO.Text) > 0 Then INI_SAVE(g_inifile, "CONFIG", "DEFAULT_PRINTER", cboSELPRINTER.Text)
    End Sub

    ''' <summary>
    ''' Matches the print handler except that frmPRINT is opened in preview mode.
    ''' </summary>
    Private Sub cmdPREVIEW_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdPREVIEW.Click

        Dim mf As New frmPRINT
        Dim myinvtype As String
        If RadioButton1.Checked Then
            myinvtype = "C"
        End If
        If RadioButton2.Checked Then
            myinvtype = "H"
        End If
        If Me.chkDONT_SHOW_UNIT.Checked Then
            myinvtype = myinvtype & "U"
        End If
        If chkSHOWSIG.Checked Then
            myinvtype = myinvtype & "S"
        End If
        mf.myprintername = cboSELPRINTER.Text
        mf.myreportname = "INVOICE"
        mf.myinvno = CLng(lblINVNO.Text)
        mf.mycontact_id = CLng(lblCONTACT_ID.Text)
        mf.mypreview = True
        mf.myinvtype = myinvtype
        mf.myattachtc = IIf(chkAPPENDTIMECLOCK.Checked, lblATTACHTC.Text, "")
        mf.ShowDialog()

    End Sub


    Private Sub chkDONT_SHOW_UNIT_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkDONT_SHOW_UNIT.CheckedChanged
        Dim tmpadodc As New OleDb.OleDbDataAdapter("", "")
        Dim thisrecord As DataRow
        Dim thistable As New DataTable

        If Not changeflag Then Exit Sub

        ' The command builder generates its UPDATE from this SELECT, so the columns listed here
        ' are the ones available to the generated command.
        Dim myselect As String = "SELECT DONTSHOWUNIT,TABLE_ID,CONTACT_ID FROM CONTACTS WHERE CONTACT_ID = ?"


        thistable.Clear()
        tmpadodc.SelectCommand.Connection.ConnectionString = g_database_name
        tmpadodc.SelectCommand.CommandText = myselect
        tmpadodc.SelectCommand.Parameters.AddWithValue("@CONTACT_ID", CLng(lblCONTACT_ID.Text))
        tmpadodc.Fill(thistable)

        If thistable.Rows.Count > 0 Then
            thisrecord = thistable.Rows(0)
            If chkDONT_SHOW_UNIT.Checked Then
                thisrecord.Item("DONTSHOWUNIT") = "Y"
            Else
                thisrecord.Item("DONTSHOWUNIT") = "N"
            End If

            ' Creating the builder registers it with the adapter so that Update can generate the
            ' UPDATE statement. The variable itself is not used again.
            Dim cb As OleDbCommandBuilder = New OleDbCommandBuilder(tmpadodc)
            ' Only the single changed row is sent back to CONTACTS.
            tmpadodc.Update(thistable)
        End If


    End Sub

    Private Sub cmdENVELOPE_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdENVELOPE.Click
        Dim mf As New frmENVELOPE

        mf.ShowDialog()


    End Sub

    Private Sub chkDONT_SHOW_UNIT_GotFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkDONT_SHOW_UNIT.GotFocus
        changeflag = True
    End Sub

    Private Sub chkDONT_SHOW_UNIT_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkDONT_SHOW_UNIT.LostFocus
        changeflag = False
    End Sub

    ''' <summary>
    ''' Escape closes the form no matter which control has focus. Returning True stops the key from
    ''' being processed further, and all other keys go to the base handler.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        Dim WParam As Long

        WParam = msg.WParam.ToInt32

        If WParam = System.Windows.Forms.Keys.Escape Then
            Close()
            ProcessCmdKey = True
        Else
            ProcessCmdKey = MyBase.ProcessCmdKey(msg, keyData)
        End If
    End Function


End Class
