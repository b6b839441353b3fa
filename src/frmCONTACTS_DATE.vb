' Records and removes a contact's special dates, such as birthdays and anniversaries, in the
' CONTACTS_DATE table through OleDb. Load fills the occasion, month, day and year pickers and
' lists the contact's rows. Adding a row saves it, then relists and resets the pickers. The dtdate
' field holds the listed rows in the same order as ListBox1, so a list index finds its row, and
' that row's Table_Id is kept in lblTable_Id for removal. A stored year of 1800 means no year was
' chosen.
Option Strict Off
Option Explicit On
Imports System.Data.OleDb
Public Class frmCONTACTS_DATE
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' LIST_DATES refills this table, and its row order matches the ListBox1 items by index.
    ''' </summary>
    Dim dtdate As New DataTable
    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub
    Private Sub frmCONTACTS_DATE_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim iCount As Object
        cboSPECIAL_OCCASION.Items.Clear()
        cboSPECIAL_OCCASION.Items.Add("Birthday")
        cboSPECIAL_OCCASION.Items.Add("Wedding Aniversary")
        cboSPECIAL_OCCASION.Items.Add("Spouse Birthday")
        cboSPECIAL_OCCASION.Items.Add("Childrens Birthday")
        cboMonth.Items.Clear()
        cboMonth.Items.Add("Jan")
        cboMonth.Items.Add("Feb")
        cboMonth.Items.Add("Mar")
        cboMonth.Items.Add("Apr")
        cboMonth.Items.Add("May")
        cboMonth.Items.Add("June")
        cboMonth.Items.Add("July")
        cboMonth.Items.Add("Aug")
        cboMonth.Items.Add("Sept")
        cboMonth.Items.Add("Oct")
        cboMonth.Items.Add("Nov")
        cboMonth.Items.Add("Dec")
        cboMonth.SelectedIndex = 0
        cboDay.Items.Clear()
        For iCount = 1 To 31
            cboDay.Items.Add(iCount)
        Next
        cboDay.SelectedIndex = 0
        cboYear.Items.Clear()
        cboYear.Items.Add("<N/A>")
        ' The years follow the "<N/A>" entry at index 0, running from the current year down 100
        ' years.
        For iCount = Now.Year To Now.Year - 100 Step -1
            cboYear.Items.Add(iCount)
        Next
        cboYear.SelectedIndex = 0
        LIST_DATES()
    End Sub
    Private Sub cmdAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAdd.Click
        Dim da As New OleDbDataAdapter("", "")
        Dim cb As OleDbCommandBuilder
        Dim dr As DataRow
        Dim dt As New DataTable
        Dim strSQL As String
        Dim iYear As Long
        If txtSPECIAL_NAME.Text.Trim = "" Then
            MsgBox("Please enter a persons name")
            txtSPECIAL_NAME.Focus()
            Exit Sub
        End If
        ' Filling from this select gives dt the table's columns, which NewRow and the command
        ' builder need.
        strSQL = "SELECT * FROM CONTACTS_DATE WHERE CONTACT_ID=?"
        dt.Clear()
        da.SelectCommand.Connection.ConnectionString = g_database_name
        da.SelectCommand.CommandText = strSQL
        da.SelectCommand.Parameters.AddWithValue("?", g_contact_id)
        da.Fill(dt)
        'FILL NEW RECORD
        dr = dt.NewRow
        dr("Contact_Id") = lblContact_Id.Text
        dr("Special_Occasion") = cboSPECIAL_OCCASION.Text
        dr("Special_Name") = txtSPECIAL_NAME.Text
        ' The pickers start at Jan and day 1, so index 0 is stored as 1; picking Mar, index 2,
        ' stores 3.
        dr("Special_Month") = cboMonth.SelectedIndex + 1
        dr("Special_Day") = cboDay.SelectedIndex + 1
        ' Val gives 0 for "<N/A>", which selects the 1800 year; a listed year such as "1990"
        ' parses to 1990.
        iYear = Val(cboYear.Items(cboYear.SelectedIndex))
        If iYear <> 0 Then
            dr("Special_Year") = iYear
        Else
            dr("Special_Year") = 1800
        End If
        Dim wDate As Date
        Try
            If iYear <> 0 Then
                ' The date is built from its numbers, whatever the regional date format. An
                ' impossible day such as 2/31 throws here, and the row is then saved without
                ' Special_Date.
                wDate = New Date(iYear, cboMonth.SelectedIndex + 1, cboDay.SelectedIndex + 1)
                dr("Special_Date") = wDate
            Else
                wDate = New Date(1800, cboMonth.SelectedIndex + 1, cboDay.SelectedIndex + 1)
                dr("Special_Date") = wDate
            End If
        Catch ex As Exception
        End Try
        dt.Rows.Add(dr)
        ' The builder supplies the INSERT that Update runs for the single added row, since the
        ' filled rows are unchanged.
        cb = New OleDbCommandBuilder(da)
        da.Update(dt)
        LIST_DATES()
        NEW_DATES()
    End Sub
    Private Sub NEW_DATES()
        cboSPECIAL_OCCASION.SelectedIndex = 0
        txtSPECIAL_NAME.Text = ""
        cboDay.SelectedIndex = 0
        cboMonth.SelectedIndex = 0
        cboYear.SelectedIndex = 0
    End Sub
    Private Sub LIST_DATES()
        Dim da As New OleDbDataAdapter("", "")
        Dim dr As DataRow
        Dim strSQL As String
        Dim iSpecial_Month As Long
        Dim sHolding As String
        Dim sMonth As String
        strSQL = "SELECT * FROM CONTACTS_DATE WHERE CONTACT_ID=?"
        ' Clearing before the refill keeps rows from being appended twice, which would break the
        ' match between list index and row.
        dtdate.Clear()
        da.SelectCommand.Connection.ConnectionString = g_database_name
        da.SelectCommand.CommandText = strSQL
        ' CLng throws if the label text is not a number.
        da.SelectCommand.Parameters.AddWithValue("?", CLng(lblContact_Id.Text))
        da.Fill(dtdate)
        'LIST THEM NOW
        ListBox1.Items.Clear()
        For Each dr In dtdate.Rows
            sHolding = FN(dr("Special_Occasion")) & " - " & FN(dr("Special_Name")) & " - "
            iSpecial_Month = dr("Special_Month")
            ' Month number 3 becomes "Mar".
            Select Case iSpecial_Month
                Case 1 : sMonth = "Jan"
                Case 2 : sMonth = "Feb"
                Case 3 : sMonth = "Mar"
                Case 4 : sMonth = "Apr"
                Case 5 : sMonth = "May"
                Case 6 : sMonth = "June"
                Case 7 : sMonth = "July"
                Case 8 : sMonth = "Aug"
                Case 9 : sMonth = "Sep"
                Case 10 : sMonth = "Oct"
                Case 11 : sMonth = "Nov"
                Case 12 : sMonth = "Dec"
            End Select
            '1800 means no yr
            If dr("Special_Year") = 1800 Then
                sHolding = sHolding & sMonth & " " & dr("Special_Day")
            Else
                ' For example, month 3, day 14 and year 1990 give "Birthday - name - Mar 14,
                ' 1990".
                sHolding = sHolding & sMonth & " " & dr("Special_Day") & ", " & dr("Special_Year")
            End If
            ListBox1.Items.Add(sHolding)
        Next
    End Sub
    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        Dim iSelected As Integer
        iSelected = ListBox1.SelectedIndex
        ' Clearing ListBox1 can raise this event with index -1, and this check stops the lookup in
        ' that case.
        If iSelected < 0 Or iSelected >= dtdate.Rows.Count Then Exit Sub
        lblTable_Id.Text = dtdate.Rows(iSelected).Item("Table_Id")
    End Sub

    Private Sub cmdRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRemove.Click
        Dim da As New OleDbDataAdapter("", "")
        Dim dt As New DataTable
        Dim strSQL As String
        strSQL = "DELETE FROM CONTACTS_DATE WHERE TABLE_ID=?"
        dt.Clear()
        da.SelectCommand.Connection.ConnectionString = g_database_name
        da.SelectCommand.CommandText = strSQL
        da.SelectCommand.Parameters.AddWithValue("?", CLng(Val(lblTable_Id.Text)))
        ' Fill runs the DELETE. No rows come back, so dt stays empty, and LIST_DATES then shows
        ' the remaining rows.
        da.Fill(dt)
        LIST_DATES()
    End Sub
End Class
