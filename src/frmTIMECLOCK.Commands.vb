' Runs the time clock screen. Load sets today's date range and builds a read-only grid style for
' the TIMECLOCK columns. The buttons and F2 to F4 clock in, clock out, switch, delete and update
' entries through OleDb adapters on g_database_name. Selecting a grid row copies it into the edit
' fields, and cmdUPDATE writes them back by WORK_ID. The grid is bound to dtTIMECLOCK, and the
' shared adapter da is re-pointed at new SQL before each use. cmdGET saves the filter mode to the
' contact's TCSETTINGS, and LOAD_CONTACT reads back only the all-entries mode.
Imports System.Data.OleDb

Partial Friend Class frmTIMECLOCK
#Region "Declarations"
	Inherits System.Windows.Forms.Form
#End Region

#Region "FORM_LOAD/INIT PROCEDURES"
	
    ''' <summary>
    ''' Fills both range boxes with today's date, with no leading zero on the month and two digits
    ''' for the day, then swaps in a grid style that shows only the listed columns.
    ''' </summary>
    Private Sub frmTIMECLOCK_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        beginform = False
        l_option = False

        ' Any failure here, including in LOAD_TIMEAMPM, is swallowed so the grid style below is
        ' still built.
        Try
            txtDATEFROM.Text = Format(Now, "M/dd/yyyy")
            txtDATETO.Text = Format(Now, "M/dd/yyyy")

            Call LOAD_TIMEAMPM(txtTIME_START, txtTIME_END)
        Catch
        End Try

        Dim myTable As DataGridTableStyle = New DataGridTableStyle
        myTable.MappingName = ""
        myTable.RowHeadersVisible = True
        myTable.RowHeaderWidth = 15
        myTable.ReadOnly = True
        myTable.AllowSorting = False
        Dim textCol As DataGridTextBoxColumn
        Dim tbx As DataGridTextBox

        '//////////////////////////////
        textCol = New DataGridTextBoxColumn
        textCol.MappingName = "PROJECT_PHASE"
        textCol.HeaderText = "Project Phase"
        textCol.Width = 115
        tbx = textCol.TextBox
        ' The double-click goes to each column's embedded edit box, because that box rather than
        ' the grid receives clicks on a cell, so every column needs the same handler.
        AddHandler tbx.DoubleClick, AddressOf datagrid_mydoubleclick
        myTable.GridColumnStyles.Add(textCol)
        '//////////////////////////////

        '//////////////////////////////
        textCol = New DataGridTextBoxColumn
        textCol.MappingName = "DATE_WORKED"
        textCol.HeaderText = "Date"
        textCol.Width = 60
        tbx = textCol.TextBox
        AddHandler tbx.DoubleClick, AddressOf datagrid_mydoubleclick
        myTable.GridColumnStyles.Add(textCol)

        '//////////////////////////////
        textCol = New DataGridTextBoxColumn
        textCol.MappingName = "DATE_DOW"
        textCol.HeaderText = "Dow"
        textCol.Width = 35
        tbx = textCol.TextBox
        AddHandler tbx.DoubleClick, AddressOf datagrid_mydoubleclick
        myTable.GridColumnStyles.Add(textCol)
        '//////////////////////////////

        '//////////////////////////////
        textCol = New DataGridTextBoxColumn
        textCol.MappingName = "TIME_START"
        textCol.HeaderText = "Time Start"
        textCol.Width = 60
        tbx = textCol.TextBox
        AddHandler tbx.DoubleClick, AddressOf datagrid_mydoubleclick
        myTable.GridColumnStyles.Add(textCol)

        '////////////////////
        textCol = New DataGridTextBoxColumn
        textCol.MappingName = "TIME_END"
        textCol.HeaderText = "End Time"
        textCol.Width = 60
        ' A blank NullText shows an entry with no end time as empty instead of the grid's default
        ' null marker.
        textCol.NullText = ""
        tbx = textCol.TextBox
        AddHandler tbx.DoubleClick, AddressOf datagrid_mydoubleclick
        myTable.GridColumnStyles.Add(textCol)
        '//////////////////////////////

        '//////////////////////////////
        textCol = New DataGridTextBoxColumn
        textCol.MappingName = "WORK_COMPLETED"
        textCol.HeaderText = "Work Completed"
        textCol.Width = 310
        textCol.NullText = ""
        tbx = textCol.TextBox
        AddHandler tbx.DoubleClick, AddressOf datagrid_mydoubleclick
        myTable.GridColumnStyles.Add(textCol)
        '//////////////////////////////

        '//////////////////////////////
        textCol = New DataGridTextBoxColumn
        textCol.MappingName = "HOURS"
        textCol.HeaderText = "Hours"
        textCol.Width = 43
        ' With ###0.00 a value of 7.5 shows as 7.50 and 0.25 as 0.25, because the last digit
        ' before the point is mandatory.
        textCol.Format = "###0.00"
        tbx = textCol.TextBox
        AddHandler tbx.DoubleClick, AddressOf datagrid_mydoubleclick
        myTable.GridColumnStyles.Add(textCol)
        '//////////////////////////////
        DataGrid1.AllowSorting = False

        ' Clearing first leaves this style as the only one on the grid.
        DataGrid1.TableStyles.Clear()
        DataGrid1.TableStyles.Add(myTable)

        cboSELWEEK.Items.Clear()
        Call ADJUST_WEEK("Sat - Fri", cboSELWEEK)


    End Sub
#End Region

#Region "MENU PROCEDURES"

	''' <summary>
	''' The key comes from msg.WParam, so modifier keys are ignored. F2, F3 and F4 run their button
	''' handlers but do not return True, so the base class still processes those keys. Tab and
	''' Escape are consumed.
	''' </summary>
	Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean

		Dim keycode As Long = msg.WParam.ToInt32

		If keycode = System.Windows.Forms.Keys.F2 Then cmdCLOCKIN_Click(cmdCLOCKIN, New System.EventArgs())
		If keycode = System.Windows.Forms.Keys.F3 Then cmdCLOCKOUT_Click(cmdCLOCKOUT, New System.EventArgs())
		If keycode = System.Windows.Forms.Keys.F4 Then cmdSWITCH_Click(cmdSWITCH, New System.EventArgs())

		If keycode = System.Windows.Forms.Keys.Tab Then
			' DataGridTextBox is the grid's in-cell editor. Tab out of a cell jumps to the
			' work-completed box instead of moving between grid cells.
			If Me.ActiveControl.GetType().ToString = "System.Windows.Forms.DataGridTextBox" Then
				txtWORK_COMPLETED.Focus()
				Return True
			End If
		End If

		If keycode = System.Windows.Forms.Keys.Escape Then
			Me.Close()
			Return True
		End If

		Return MyBase.ProcessCmdKey(msg, keyData)
	End Function

    Private Sub mnuABOUT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuABOUT.Click
        Dim frm As frmABOUT = New frmABOUT()
        frm.ShowDialog()
    End Sub


    Private Sub mnuEXIT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEXIT.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Copies this form's filter state into the print dialog. Its week list is rebuilt with the
    ''' same "Sat - Fri" call so the copied week text can match an item.
    ''' </summary>
    Private Sub cmdPRINT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPRINT.Click
        Dim frm As New frmTIMECLOCK_PRINT

        frm.cboSELWEEK.Items.Clear()
        Call ADJUST_WEEK("Sat - Fri", frm.cboSELWEEK)

        Try
            frm.cboSELWEEK.Text = cboSELWEEK.Text
        Catch
        End Try

        frm.lblPROJECT.Text = cboPROJECT.Text

        '//////////////////////////////
        frm.cboPROJECT_PHASE.Items.Clear()
        ' "(All)" sits at index 0, and index 0 is selected when project filtering is off, so the
        ' print form starts unfiltered.
        frm.cboPROJECT_PHASE.Items.Add("(All)")

        If cboPROJECT_PHASE.Items.Count > 0 Then
            Dim I As Long
            For I = 0 To cboPROJECT_PHASE.Items.Count - 1
                frm.cboPROJECT_PHASE.Items.Add(cboPROJECT_PHASE.Items.Item(I))
            Next
        End If

        If chkFILTERBYPROJECT.Checked = True Then
            frm.cboPROJECT_PHASE.Text = cboPROJECT_PHASE.Text
        Else
            frm.cboPROJECT_PHASE.SelectedIndex = 0
        End If

        '/////////////////////////////

        frm.optALL.Checked = optALL.Checked
        frm.optDATERANGE.Checked = optDATERANGE.Checked
        frm.optWEEK.Checked = optWEEK.Checked


        frm.lblPREVFORM.Text = "T"
        frm.txtDATEFROM.Text = txtDATEFROM.Text
        frm.txtDATETO.Text = txtDATETO.Text
        frm.lblCONTACT_ID.Text = lblCONTACT_ID.Text


        frm.ShowDialog()
    End Sub


    ''' <summary>
    ''' DoEvents lets pending window messages run before the exit checks. End stops the whole
    ''' application at once, so the icpro flag wins over the form-only close.
    ''' </summary>
    Private Sub cmdCLOCKIN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCLOCKIN.Click
        CLOCK_IN()
        ' added to prevent hang
        System.Windows.Forms.Application.DoEvents()
        If g_exit_icpro_when_clockout = "Y" Then End
		If g_exit_timeclock_when_clockout = "Y" Then Me.Close()
	End Sub
    Private Sub cmdCLOCKOUT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCLOCKOUT.Click

		' Clock out needs both a phase and a real project. "<open>" counts as no project.
		If cboPROJECT_PHASE.Text = "" Then
			MsgBox("Please select a project phase!")
			Exit Sub
		End If

		If cboPROJECT.Text = "<open>" Or cboPROJECT.Text.Trim = "" Then
			MsgBox("Please select a project!", MsgBoxStyle.OKOnly, "Message")
			cboPROJECT.Focus()
			Exit Sub
		End If

		Dim result As Object = CLOCK_OUT(False)

		' The form or application closes only when CLOCK_OUT reports True, so a failed clock out
		' leaves the screen open.
		If result = True And g_exit_icpro_when_clockout = "Y" Then End
		If result = True And g_exit_timeclock_when_clockout = "Y" Then Me.Close()
	End Sub

	''' <summary>
	''' Unlike clock out, switching checks only the project. default_outbutton is set to "S" before
	''' CLOCK_OUT(True), and a new clock-in follows only a successful clock out.
	''' </summary>
	Private Sub cmdSWITCH_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSWITCH.Click
        If cboPROJECT.Text = "<open>" Or cboPROJECT.Text.Trim = "" Then
            MsgBox("Please select a project!", MsgBoxStyle.OKOnly, "Message")
            cboPROJECT.Focus()
            Exit Sub
        End If
        default_outbutton = "S"
        Dim c As Boolean = CLOCK_OUT(True)
        If c Then CLOCK_IN()
        If c And g_exit_icpro_when_clockout = "Y" Then End
		If c And g_exit_timeclock_when_clockout = "Y" Then Me.Close()
	End Sub
    Private Sub cmdREMLINE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdREMLINE.Click
        If dtTIMECLOCK.Rows.Count = 0 Then MsgBox("You have no entries to delete!") : Exit Sub

        ' The grid row index is used directly into dtTIMECLOCK. This works because sorting is
        ' disabled at load, which keeps grid order equal to table order.
        Dim l_selected As Long = Me.DataGrid1.CurrentRowIndex
        Dim dr As DataRow = dtTIMECLOCK.Rows(l_selected)
        Dim msg As String

        ' The details fill the prompt only when the row matches the work id in the label;
        ' otherwise the prompt shows "Delete?" alone. A row whose phase is "<open>" shows just
        ' "<open>".
        If dr.Item("WORK_ID") = lblWORK_ID.Text Then
            msg = dr.Item("PROJECT") & " - " & dr.Item("PROJECT_PHASE") & " - " & dr.Item("DATE_WORKED") & " - " & dr.Item("TIME_START") & " - " & dr.Item("TIME_END")
            msg = msg & vbCrLf & dr.Item("WORK_COMPLETED")
            If dr.Item("PROJECT_PHASE") = "<open>" Then
                msg = "<open>"
            End If
        End If

        Dim response As MsgBoxResult = MsgBox("Delete? " & msg, MsgBoxStyle.YesNo, "Work Id: " & lblWORK_ID.Text)
        If response <> MsgBoxResult.Yes Then Exit Sub
        ' The WORK_ID=-1 select matches no row. It gives the command builder the table schema it
        ' needs to generate the DELETE.
        Dim SQL As String = "SELECT * FROM TIMECLOCK WHERE WORK_ID=-1"

        da.SelectCommand.Connection.ConnectionString = g_database_name
        da.SelectCommand.CommandText = SQL

        ' Delete only marks the row. The DELETE reaches the database in da.Update, through the
        ' commands built from the select above.
        dtTIMECLOCK.Rows(l_selected).Delete()
        Dim Cmd As OleDbCommandBuilder = New OleDbCommandBuilder(da)
        da.Update(dtTIMECLOCK)
    End Sub

    ''' <summary>
    ''' Reloads the selected entry by WORK_ID into a private table and overwrites it from the edit
    ''' fields. CLng throws if the label is not numeric, and a missing row exits silently.
    ''' </summary>
    Private Sub cmdUPDATE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUPDATE.Click
        Dim adp As OleDbDataAdapter = New OleDbDataAdapter("", "")
        Dim dt As DataTable = New DataTable()
        '/////////////////////////////////
        Dim SQL As String = "SELECT * FROM TIMECLOCK WHERE WORK_ID = " & CLng(lblWORK_ID.Text)
        Dim dr As DataRow
        Dim Cmd As OleDbCommandBuilder

        dt.Clear()
        adp.SelectCommand.Connection.ConnectionString = g_database_name
        adp.SelectCommand.CommandText = SQL
        adp.Fill(dt)

        If dt.Rows.Count = 0 Then Exit Sub

        dr = dt.Rows(0)

        dr.Item("WORK_ID") = lblWORK_ID.Text
        dr.Item("WORK_TIME") = GET_WORK_TIME(CDate(txtDATE_WORKED.Text), txtTIME_START.Text)
        dr.Item("DATE_WORKED") = txtDATE_WORKED.Text
        dr.Item("DATE_DOW") = Format(CDate(txtDATE_WORKED.Text), "ddd")
        ' Start time is saved as ROUNDTIME(TOMIL(text)), so the stored value may differ from what
        ' was typed.
        dr.Item("TIME_START") = ROUNDTIME(TOMIL(txtTIME_START.Text))

        ' A blank end time keeps the stored TIME_END, yet hours are still zeroed below.
        If txtTIME_END.Text.Trim <> "" Then
            dr.Item("TIME_END") = ROUNDTIME(TOMIL(txtTIME_END.Text))
        End If

        dr.Item("PROJECT") = cboPROJECT.Text
        dr.Item("PROJECT_PHASE") = cboPROJECT_PHASE.Text
        dr.Item("WORK_COMPLETED") = txtWORK_COMPLETED.Text
        dr.Item("RATE_PER_HOUR") = lblSUMM_PHASE_RATE.Text

        If txtTIME_END.Text.Trim <> "" Then
            ' Hours come from the rounded values just stored, not from the raw text boxes.
            dr.Item("HOURS") = GET_HOURS_WORKED(dr.Item("TIME_START"), dr.Item("TIME_END"))
        Else
            dr.Item("HOURS") = 0
        End If
        dr.Item("COMPANY") = lblCOMPANY.Text

        Cmd = New OleDbCommandBuilder(adp)
        adp.Update(dt)

        ' Reloads the list with the updated work id, passed after the True flag.
        REFRESH_LIST(True, CLng(lblWORK_ID.Text))

    End Sub


    Private Sub cmdSELECTCUST_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSELECTCUST.Click
        ' The standalone builds take the bill-to company as free text and save it to the ini file.
        ' A blank answer or Cancel changes nothing. Other builds pick a contact, then reload the
        ' contact, projects, list and totals in that order.
        If g_exe = "TIMECLOCKDEMO" Or g_exe = "TIMECLOCK" Then
            Dim l_name As Object = InputBox("Please Enter the name of the company you are billing..", System.String.Empty, lblCOMPANY.Text)
            If l_name = "" Then Exit Sub
            lblCOMPANY.Text = l_name
            Call INI_SAVE(g_inifile, "TIMECLOCK", "BILLTOCOMPANY", lblCOMPANY.Text)
        Else

            Dim frm As frmSELECTCONTACT = New frmSELECTCONTACT
            frm.ShowDialog()

            Call LOAD_CONTACT(g_contact_id)
            Call LOAD_PROJECTS()
            Call REFRESH_LIST(False, -1)
            Call REFRESH_TOTALS("")
        End If
    End Sub
    ''' <summary>
    ''' Loads the contact into the labels. A TYPE of "P" gives "LASTNAME, FIRSTNAME", and any other
    ''' type gives COMPANY. No matching row leaves the labels unchanged.
    ''' </summary>
    Private Sub LOAD_CONTACT(ByVal p_contact_id As Long)
        Dim s_fullname As String
        Dim s_settings As String

        Dim SQL As String = "SELECT * FROM CONTACTS WHERE CONTACT_ID=" & p_contact_id

        data1.Clear()
        da.SelectCommand.Connection.ConnectionString = g_database_name
        da.SelectCommand.CommandText = SQL
        da.Fill(data1)

		If data1.Rows.Count = 0 Then Exit Sub

		lblCONTACT_ID.Text = data1.Rows(0).Item("CONTACT_ID")

        If data1.Rows(0).Item("TYPE") = "P" Then
            s_fullname = data1.Rows(0).Item("LASTNAME") & ", " & data1.Rows(0).Item("FIRSTNAME")
        Else
            s_fullname = data1.Rows(0).Item("COMPANY")
        End If

        lblCOMPANY.Text = s_fullname
		lblHRFOR.Text = s_fullname

		s_settings = FN(data1.Rows(0).Item("TCSETTINGS"))

        ' cmdGET saves settings that begin with "R:", "W:" or "A:". Only the all-entries mode is
        ' restored here.
        If INSTR_LF(s_settings, ":") = "A" Then optALL.Checked = True
    End Sub
    ''' <summary>
    ''' Copies the current row into the edit fields and refreshes the totals. Any exception, such as
    ''' an empty table or a bad index, is swallowed and leaves the fields partly filled.
    ''' </summary>
    Private Sub DataGrid1_CurrentCellChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataGrid1.CurrentCellChanged

        Try
            Dim iRow As Integer
            Dim dr As DataRow

            iRow = Me.DataGrid1.CurrentRowIndex
            dr = dtTIMECLOCK.Rows(iRow)
            lblWORK_ID.Text = dr.Item("WORK_ID")
            txtDATE_WORKED.Text = dr.Item("DATE_WORKED")
            txtTIME_START.Text = TOAMPM(FN(dr.Item("TIME_START")))
            txtTIME_END.Text = TOAMPM(FN(dr.Item("TIME_END")))
            cboPROJECT.Text = dr.Item("PROJECT")
            ' An "<open>" phase is not copied, so the previous phase selection stays in the combo.
            If FN(dr.Item("PROJECT_PHASE")) <> "<open>" Then
                cboPROJECT_PHASE.Text = FN(dr.Item("PROJECT_PHASE"))
            End If
            txtWORK_COMPLETED.Text = FN(dr.Item("WORK_COMPLETED"))
            lblSUMM_PHASE_RATE.Text = Format(dr.Item("RATE_PER_HOUR"), "###0.00")


            Call REFRESH_TOTALS("")
        Catch ex As Exception


        End Try


    End Sub

    ''' <summary>
    ''' Shows the from and to boxes and Get, and hides the week combo. Filtering waits until Get is
    ''' clicked.
    ''' </summary>
    Private Sub optDATERANGE_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optDATERANGE.CheckedChanged
        If optDATERANGE.Checked = True Then
            lblcurCURRENTWEEK.Text = "Date Range:"
            txtDATEFROM.Visible = True
            txtDATETO.Visible = True
            cmdGET.Visible = True
            cboSELWEEK.Visible = False
            lblDASH.Visible = True

            txtDATEFROM.Focus()
        End If
    End Sub

    Private Sub optWEEK_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optWEEK.CheckedChanged
        If optWEEK.Checked = True Then
            ' The week text is split at "-" into the from and to dates, so week items must hold
            ' both dates around a dash.
            txtDATEFROM.Text = INSTR_LF(cboSELWEEK.Text, "-")
            txtDATETO.Text = INSTR_RT(cboSELWEEK.Text, "-")
            txtDATEFROM.Visible = False
            txtDATETO.Visible = False
            cboSELWEEK.Visible = True
            cmdGET.Visible = False
            lblDASH.Visible = True
            lblcurCURRENTWEEK.Text = "Week:"
        End If
    End Sub

    ''' <summary>
    ''' This handler has no Handles clause. When attached, it reformats the rate to two decimals and
    ''' ignores text that is not a number.
    ''' </summary>
    Private Sub txtRATE_PER_HOUR_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            lblSUMM_PHASE_RATE.Text = Format(CDbl(lblSUMM_PHASE_RATE.Text), "#####0.00")
        Catch
        End Try
    End Sub
    Private Sub mnuTC_PROJECTS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTC_PROJECTS.Click
        Dim frm As New frmTIMECLOCK_PROJECTS

        frm.lblCONTACT_ID.Text = lblCONTACT_ID.Text
        frm.ShowDialog()

        ' LOAD_PROJECTS rebuilds the project list, so the current project and phase are saved
        ' first. Then they are restored, the project before the phases that depend on it.
        Dim sel_project As String = cboPROJECT.Text
        Dim sel_phase As String = cboPROJECT_PHASE.Text

        Call LOAD_PROJECTS()

        cboPROJECT.Text = sel_project
        Call LOAD_PROJECT_PHASES()
        cboPROJECT_PHASE.Text = sel_phase
        Call REFRESH_LIST(True, -1)
    End Sub

    Private Sub txtDATEFROM_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDATEFROM.GotFocus
        txtDATEFROM.SelectAll()
        ' Making Get the accept button lets Enter in a date box run the query.
        Me.AcceptButton = cmdGET
    End Sub

    Private Sub txtDATETO_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDATETO.Enter
        txtDATETO.SelectAll()
        Me.AcceptButton = cmdGET
    End Sub

    ''' <summary>
    ''' This handler has no Handles clause and only has an effect where it is attached elsewhere.
    ''' </summary>
    Private Sub txtTIME_END_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
        txtTIME_END.Select(0, Len(txtTIME_END.Text))
    End Sub

    Private Sub cmdGET_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGET.Click
        Dim setting As String
        Dim SQL_SETTING As String

        Try
            ' CDate normalizes the typed dates. An invalid date throws, and the Catch below skips
            ' both the refresh and the settings save.
            txtDATETO.Text = Format(CDate(txtDATETO.Text), "M/dd/yyyy")
            txtDATEFROM.Text = Format(CDate(txtDATEFROM.Text), "M/dd/yyyy")

            '/////////////////////////////////////////////////
            Call REFRESH_LIST(False, -1)
            '/////////////////////////////////////////////////


            SQL_SETTING = "SELECT TABLE_ID,TCSETTINGS FROM CONTACTS WHERE CONTACT_ID=" & CLng(lblCONTACT_ID.Text)
            ' Uses the shared dt and dr fields and the shared da adapter, so their earlier
            ' contents are cleared or replaced.
            dt.Clear()
            da.SelectCommand.Connection.ConnectionString = g_database_name
            da.SelectCommand.CommandText = SQL_SETTING
            da.Fill(dt)

            If dt.Rows.Count > 0 Then
                setting = ""
                ' Each later IIf overrides the one before, so if more than one option were
                ' checked, "A:" wins over "W:" and "W:" over "R:". Range mode saves "R:" followed
                ' by the from date, a dash, and the to date.
                setting = IIf(optDATERANGE.Checked, "R:", setting)
                setting = IIf(optWEEK.Checked, "W:", setting)
                setting = IIf(optALL.Checked, "A:", setting)
                If setting = "R:" Then setting = setting & txtDATEFROM.Text & "-" & txtDATETO.Text
                If setting = "W:" Then setting = setting & cboSELWEEK.Text

                dr = dt.Rows(0)
                dr.Item("TCSETTINGS") = setting
                ' The command builder makes the UPDATE from the two-column select, which includes
                ' TABLE_ID, so only TCSETTINGS changes on the contact row.
                Dim Cmd As OleDbCommandBuilder = New OleDbCommandBuilder(da)
                da.Update(dt)
            End If
        Catch
        End Try

    End Sub

#End Region


End Class
