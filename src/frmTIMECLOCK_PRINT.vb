' Lets the user pick a contact's project, phase, date filter and printer, then either hands those
' choices to a frmPRINT dialog for preview or printing, or imports the matching time entries into
' the shared g_myarray table. Preview and print only copy the choices into frmPRINT properties and
' show it modally. Import runs two queries, adds one item row per matching time entry, and leaves
' its filter in g_addtnotes and g_attachtc before closing. lblCONTACT_ID must hold a number before
' any button is used, and the import button only appears when lblPREVFORM reads "I" at load time.
Option Strict Off
Option Explicit On
Friend Class frmTIMECLOCK_PRINT
	Inherits System.Windows.Forms.Form
	 
    Friend dtLI As DataTable

	Public Sub New()
		MyBase.New()
		InitializeComponent()
	End Sub

	Private Sub frmTIMECLOCK_PRINT_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Dim i As Integer
		
		Me.cboSELPRINTER.Items.Clear()
		' Fills the printer list from the installed printers, so the saved default below only
		' matches if it names one of them.
		With System.Drawing.Printing.PrinterSettings.InstalledPrinters
			For i = 0 To .Count - 1
				Me.cboSELPRINTER.Items.Add(.Item(i))
			Next i
		End With
		
		' Any failure reading the INI value is swallowed and the printer box keeps its text.
		Try
			Me.cboSELPRINTER.Text = INI_GET(g_inifile, "CONFIG", "DEFAULT_PRINTER")
		Catch ex As Exception
		End Try
		
		If Me.lblPREVFORM.Text = "I" Then
			Me.cmdIMPORT.Visible = True
		End If
		
	End Sub
	
	Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
		Dim nChar As Long
		
		' The message's WParam is compared with Keys.Escape; Escape closes the form and returns
		' True so the key counts as handled, and every other key goes to the base handler.
		nChar = msg.WParam.ToInt32
		
		If nChar = System.Windows.Forms.Keys.Escape Then
			Me.Close()
			Return True
		Else
			Return MyBase.ProcessCmdKey(msg, keyData)
		End If
		
	End Function
	
	Private Sub cmdCLOSE_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCLOSE.Click
		Me.Close()
	End Sub
	
	''' <summary>
	''' The three option handlers only show or hide inputs; hidden date boxes keep their text and
	''' are still passed to the report or query.
	''' </summary>
	Private Sub optALL_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optALL.CheckedChanged
		If optALL.Checked = True Then
			cboSELWEEK.Visible = False
			txtDATEFROM.Visible = False
			txtDATETO.Visible = False
			lblBAR.Visible = False
		End If
	End Sub
	
	Private Sub optWEEK_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optWEEK.CheckedChanged
		If optWEEK.Checked = True Then
			cboSELWEEK.Visible = True
			txtDATEFROM.Visible = False
			txtDATETO.Visible = False
			lblBAR.Visible = False
		End If
	End Sub
	
	Private Sub optDATERANGE_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optDATERANGE.CheckedChanged
		If optDATERANGE.Checked = True Then
			cboSELWEEK.Visible = False
			txtDATEFROM.Visible = True
			txtDATETO.Visible = True
			lblBAR.Visible = True
		End If
	End Sub
	
	Private Sub cmdPREVIEW_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdPREVIEW.Click
		Dim frmPRINTDOC As frmPRINT
		Dim optstring As String
		
		' CDbl on the label text throws if it is not numeric; project index 0 counts as no
		' project, while -1 passes this check.
		If CDbl(lblCONTACT_ID.Text) <= 0 Then
			MsgBox("Please select a contact!", MsgBoxStyle.OKOnly, "Job Tracker")
		ElseIf cboProject.SelectedIndex = 0 Then 
			MsgBox("Please select a project!", MsgBoxStyle.OKOnly, "Job Tracker")
		Else
			frmPRINTDOC = New frmPRINT
			
			' Later checks win, so a checked week option gives "WEEK" and nothing checked gives
			' "ALL".
			optstring = "ALL"
			If optDATERANGE.Checked = True Then optstring = "DATERANGE"
			If optWEEK.Checked = True Then optstring = "WEEK"
			frmPRINTDOC.mypreview = True
			frmPRINTDOC.myreportname = "TIMECLOCK"
			frmPRINTDOC.mytc_project = lblPROJECT.Text
			frmPRINTDOC.mytc_project_phase = cboPROJECT_PHASE.Text
			frmPRINTDOC.mycontact_id = CLng(lblCONTACT_ID.Text)
			frmPRINTDOC.mytc_datefrom = txtDATEFROM.Text
			frmPRINTDOC.mytc_dateto = txtDATETO.Text
			frmPRINTDOC.mytc_opt = optstring
			frmPRINTDOC.mytc_workedon = IIf(chkOnlyShowItems.Checked = True, "Y", "N")
			' If none of the three display options is checked, mytc_opt2 keeps whatever value
			' frmPRINT starts with.
			If optSHOWNONE.Checked = True Then frmPRINTDOC.mytc_opt2 = "NONE"
			If optSHOWQUOTEDPRICE.Checked = True Then frmPRINTDOC.mytc_opt2 = "QUOTEDPRICE"
			If optSHOWHOURLYRATE.Checked = True Then frmPRINTDOC.mytc_opt2 = "HOURLYRATE"
			
			' WE DON'T WANT TO PRINT THE WHOLE MESS
            frmPRINTDOC.mytc_filtproj = IIf(Not cboPROJECT_PHASE.Text.Trim = "(All)", True, False)
			' ShowDialog waits until the report form closes; mytc_filtproj above is True for any
			' trimmed phase text other than "(All)", blank included.
			frmPRINTDOC.ShowDialog()
		End If
	End Sub
	
	Private Sub cmdPRINT_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdPRINT.Click
		Dim frmPRINTDOC As frmPRINT
		Dim optstring As String
		
		If CDbl(lblCONTACT_ID.Text) <= 0 Then
			MsgBox("Please select a contact!", MsgBoxStyle.OKOnly, "Job Tracker")
        ElseIf cboProject.SelectedIndex = 0 Then
            MsgBox("Please select a project!", MsgBoxStyle.OKOnly, "Job Tracker")
		Else
			frmPRINTDOC = New frmPRINT
			
			optstring = "ALL"
			If optDATERANGE.Checked = True Then optstring = "DATERANGE"
			If optWEEK.Checked = True Then optstring = "WEEK"
			frmPRINTDOC.mypreview = False
			' The printer name is the combo text, either the INI default from load or the user's
			' pick.
			frmPRINTDOC.myprintername = cboSELPRINTER.Text
			frmPRINTDOC.myreportname = "TIMECLOCK"
			frmPRINTDOC.mycontact_id = CLng(lblCONTACT_ID.Text)
			frmPRINTDOC.mytc_datefrom = txtDATEFROM.Text
			frmPRINTDOC.mytc_dateto = txtDATETO.Text
			frmPRINTDOC.mytc_opt = optstring
			' WE DON'T WANT TO PRINT THE WHOLE MESS
            frmPRINTDOC.mytc_filtproj = IIf(Not cboPROJECT_PHASE.Text.Trim = "(All)", True, False)
			frmPRINTDOC.mytc_project = lblPROJECT.Text
			frmPRINTDOC.mytc_project_phase = cboPROJECT_PHASE.Text
			frmPRINTDOC.mytc_workedon = IIf(chkOnlyShowItems.Checked = True, "Y", "N")
			frmPRINTDOC.ShowDialog()
		End If
		
	End Sub
	
	Private Sub cboSELWEEK_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboSELWEEK.SelectedIndexChanged
		' The selected week's text is passed with "-" to INSTR_LF for the start date and to
		' INSTR_RT for the end date, and both results are trimmed.
		txtDATEFROM.Text = INSTR_LF(cboSELWEEK.Text, "-").Trim
		txtDATETO.Text = INSTR_RT(cboSELWEEK.Text, "-").Trim
	End Sub
	
	Private Sub cboProject_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboProject.SelectedIndexChanged
        Dim myproject As String

        ' lblPROJECT mirrors the chosen project; the preview, print and import paths read it
        ' rather than the combo.
        myproject = cboProject.Items(cboProject.SelectedIndex)

        lblPROJECT.Text = myproject
        ' Refreshes the phase list for this contact and project, so a phase picked earlier can be
        ' replaced.
        LOAD_PROJECT_PHASES(cboPROJECT_PHASE, CLng(lblCONTACT_ID.Text), myproject)
		
	End Sub
	
	Private Sub cmdIMPORT_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdIMPORT.Click
        Dim daTC As OleDb.OleDbDataAdapter
		' Both adapters start with empty command text and connection string, and each gets them
		' set below before its Fill.
		daTC = New OleDb.OleDbDataAdapter("", "")
        Dim daPRJPH As OleDb.OleDbDataAdapter
        daPRJPH = New OleDb.OleDbDataAdapter("", "")
		Dim dr As DataRow
		Dim dr_item As DataRow
		Dim dr_proj_phases As DataRow
		Dim dtTC As DataTable
		dtTC = New DataTable
		Dim dtPRJPH As DataTable
		dtPRJPH = New DataTable
		Dim optstring As String
		Dim sqlstring As String
		
		If CDbl(lblCONTACT_ID.Text) <= 0 Then
			MsgBox("Please select a contact!", MsgBoxStyle.OKOnly, "Job Tracker")
        ElseIf cboProject.SelectedIndex = 0 Then
            MsgBox("Please select a project!", MsgBoxStyle.OKOnly, "Job Tracker")
		Else
			optstring = "ALL"
			If optDATERANGE.Checked = True Then optstring = "DATERANGE"
			If optWEEK.Checked = True Then optstring = "WEEK"
			' GET SQL COMMAND STRING
            sqlstring = TIMECLOCK_SQL(CLng(lblCONTACT_ID.Text), optstring, IIf(Not cboPROJECT_PHASE.Text.Trim = "(All)", True, False), lblPROJECT.Text, cboPROJECT_PHASE.Text, txtDATEFROM.Text, txtDATETO.Text, True)
			
			' Notes are set only for the date range and week options; with "ALL", g_addtnotes
			' keeps its previous value.
			If optstring = "DATERANGE" Then
				g_addtnotes = "For Date Range: " & txtDATEFROM.Text & " - " & txtDATETO.Text & vbCrLf
				g_addtnotes = g_addtnotes & "Please See Attached Time Log"
			End If
			If optstring = "WEEK" Then
				g_addtnotes = "For Week Ranging: " & txtDATEFROM.Text & " - " & txtDATETO.Text & vbCrLf
				g_addtnotes = g_addtnotes & "Please See Attached Time Log"
			End If
			
            dtPRJPH.Clear()
            daPRJPH.SelectCommand.Connection.ConnectionString = g_database_name

            ' OleDb parameters are positional, so they must be added in the order of the ? marks:
            ' contact first, then project. PHASE_ORDER sets the order in which items are appended.
            daPRJPH.SelectCommand.CommandText = "SELECT * FROM TIMECLOCK_PROJECT_PHASES WHERE CONTACT_ID=? and PROJECT=? ORDER BY PHASE_ORDER"
            daPRJPH.SelectCommand.Parameters.AddWithValue("CONTACT_ID", CLng(lblCONTACT_ID.Text))
            daPRJPH.SelectCommand.Parameters.AddWithValue("PROJECT", lblPROJECT.Text)
            daPRJPH.Fill(dtPRJPH)

            dtTC.Clear()
            ' SET CONNECTION STR
            daTC.SelectCommand.Connection.ConnectionString = g_database_name
            ' SET SQL COMMAND STR
            daTC.SelectCommand.CommandText = sqlstring
            ' EXECUTE THE SQL CMD
            daTC.Fill(dtTC)

            ' LOOP THROUGH TIMECLOCK HOURS DATA AND PLACE THEM AS ITEMS (IF ANY)
            For Each dr_proj_phases In dtPRJPH.Rows
                ' Each phase row is matched against every time row, so time rows whose phase is
                ' not in the phase table add nothing, and a phase listed twice adds its entries
                ' twice.
                For Each dr_item In dtTC.Rows
                    If dr_proj_phases("PROJECT_PHASE") = dr_item("PROJECT_PHASE") Then
                        dr = g_myarray.NewRow
                        ' Hours are rounded to two places through text, e.g. 3.456 becomes "3.46"
                        ' and then 3.46; at a rate of 50 the total is 173, and the product itself
                        ' is not rounded.
                        dr("QTY") = CDbl(Format(dr_item("HOURS"), "####0.00"))
                        dr("UNIT") = "Hrs"
                        dr("DESCRIPTION") = FN(dr_item("PROJECT_PHASE"))
                        dr("UNITPRICE") = TIMECLOCK_GETPHASERATE(CLng(lblCONTACT_ID.Text), lblPROJECT.Text, FN(dr_item("PROJECT_PHASE")))
                        dr("TOTALPRICE") = CDbl(dr("QTY")) * CDbl(dr("UNITPRICE"))
                        g_myarray.Rows.Add(dr)
                    End If
                Next
            Next
			
			' g_attachtc is a semicolon-separated list of key=value pairs holding the same filter
			' used for the query, with WORKEDON last and no trailing semicolon; values are
			' inserted as they are.
			g_attachtc = "OPT=" & optstring & ";"
			g_attachtc = g_attachtc & "PROJECT=" & lblPROJECT.Text & ";"
			g_attachtc = g_attachtc & "PROJECT_PHASE=" & cboPROJECT_PHASE.Text & ";"
			g_attachtc = g_attachtc & "CONTACT_ID=" & lblCONTACT_ID.Text & ";"
			g_attachtc = g_attachtc & "DATEFROM=" & txtDATEFROM.Text & ";"
			g_attachtc = g_attachtc & "DATETO=" & txtDATETO.Text & ";"
			g_attachtc = g_attachtc & "WORKEDON=" & IIf(chkOnlyShowItems.Checked = True, "Y", "N")
			
			' The form closes only after a successful import, leaving the new rows in g_myarray
			' for whatever code reads it next.
			Me.Close()
		End If
	End Sub
End Class
