' Edits one invoice: its header fields, a customer read from CONTACTS, and line items held in the
' shared table g_myarray and shown in DataGrid1. MENU_NEW_Click runs on load and resets
' everything, building an empty g_myarray from the INVDETAILS schema; MENU_GET_Click fills it from
' a stored invoice instead. The add, edit and remove dialogs change g_myarray, and
' CALCULATE_TOTALS recomputes the money fields after each change. MENU_SAVE_Click writes the
' INVOICE row and replaces that invoice's INVDETAILS rows. lblINVNO (-1 while unsaved) and
' lblBOOKMARK (the grid's current row) carry state as text that the other handlers read back.
Option Strict Off
Option Explicit On
Friend Class frmINVOICE
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Form-level adapter used only by MENU_GET_Click, for both the header fill and the line-item
    ''' fill; its connection string and command text are set again before each Fill.
    ''' </summary>
    Dim da As New OleDb.OleDbDataAdapter("", "")
	Dim dr As DataRow
    ''' <summary>
    ''' Set in the GotFocus handler of the matching checkbox and cleared in its LostFocus handler;
    ''' the CheckedChanged handlers write to the database only while the flag is set.
    ''' </summary>
    Dim bool_paid As Boolean
    Dim bool_hideinvoice As Boolean

    ''' <summary>
    ''' Reset to False on Load and set to True by the first Activated event.
    ''' </summary>
    Private beginform As Boolean

    ''' <summary>
    ''' Sums TOTALPRICE over the lines, then sets tax to TAXPCT percent of the subtotal and total to
    ''' subtotal plus shipping plus tax. For example, lines of 10 and 15.50 with 8% tax and 5
    ''' shipping give subtotal 25.5, tax 2.04 and total 32.54. All arithmetic happens on plain CStr
    ''' text before the Currency formatting, because Val stops at the first non-numeric character
    ''' and would read a currency symbol as 0.
    ''' </summary>
    Private Sub CALCULATE_TOTALS()
        Dim rw As DataRow
        Dim T_Tot As Double
        T_Tot = 0.0
        For Each rw In g_myarray.Rows
            ' Reading Item on a Deleted row throws, so such rows are skipped. Rows taken out with
            ' RemoveAt are gone from the table and never reach this loop.
            If rw.RowState <> DataRowState.Deleted Then
                T_Tot = T_Tot + rw.Item("TOTALPRICE")
            End If
        Next rw
        lblSUBTOTAL.Text = CStr(T_Tot)
        ' Val turns a blank or non-numeric tax percent into 0, so bad input gives zero tax rather
        ' than an error.
        lblTAX.Text = CStr(Val(txtTAXPCT.Text) / 100 * Val(lblSUBTOTAL.Text))
        ' txtSHIPPING may already hold Currency text from an earlier call and is read with CDbl; a
        ' blank box counts as no shipping.
        lblTOTAL.Text = CStr(Val(lblSUBTOTAL.Text) + If(Trim(txtSHIPPING.Text) = "", 0, CDbl(txtSHIPPING.Text)) + Val(lblTAX.Text))
        txtSHIPPING.Text = Format(txtSHIPPING.Text, "Currency")
        ' MENU_SAVE_Click later reads these formatted labels back with CDbl.
        lblSUBTOTAL.Text = Format(lblSUBTOTAL.Text, "Currency")
        lblTAX.Text = Format(lblTAX.Text, "Currency")
        lblTOTAL.Text = Format(lblTOTAL.Text, "Currency")
        ' Mono's read-only DataGrid throws when it takes the focus with no rows, so it is only
        ' enabled while there are lines.
        DataGrid1.Enabled = g_myarray.Rows.Count > 0
    End Sub
	''' <summary>
	''' Keeps the notes box hidden while the title is "(No Notes)". SelectedIndexChanged does the
	''' same and also loads the stored text.
	''' </summary>
	Private Sub cboNOTESTITLE_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboNOTESTITLE.TextChanged
        If cboNOTESTITLE.Text = "(No Notes)" Then
            txtNOTES.Visible = False
        Else
            txtNOTES.Visible = True
        End If
    End Sub

	''' <summary>
	''' Opens the line-item dialog modally for this contact. The totals and the grid are refreshed
	''' from whatever g_myarray holds once the dialog closes.
	''' </summary>
	Private Sub cmdADDLINEITEM_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdADDLINEITEM.Click
        Dim frm As New frmADDLINEITEM

        frm.Text = "Add Line Item"
        frm.lblCONTACT_ID.Text = lblCONTACT_ID.Text
        ' Mono's read-only DataGrid breaks for good when a row is added to its empty bound table,
        ' so the grid lets go of the table until it is bound again below.
        DataGrid1.DataSource = Nothing

        frm.ShowDialog()

        CALCULATE_TOTALS()

        DataGrid1.DataSource = g_myarray
        DataGrid1.Refresh()


    End Sub
    ''' <summary>
    ''' Prefills the line-item dialog from the row at lblBOOKMARK and passes that index in
    ''' lblLINEITEM, so the dialog works on that row of g_myarray.
    ''' </summary>
    Private Sub cmdEDITLINEITEM_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdEDITLINEITEM.Click

        Dim frm As New frmADDLINEITEM

        ' lblBOOKMARK is -1 after MENU_NEW_Click or when the grid has no current row; in that case
        ' nothing opens.
        If CDbl(lblBOOKMARK.Text) < 0 Then Exit Sub

        frm.lblCONTACT_ID.Text = lblCONTACT_ID.Text
        frm.lblLINEITEM.Text = lblBOOKMARK.Text
        frm.Text = "Edit Line Item"
        frm.txtQTY.Text = g_myarray.Rows(CInt(lblBOOKMARK.Text)).Item("QTY")
        ' The hours box is checked only when UNIT is exactly "Hrs".
        frm.chkHOURS.Checked = IIf(FN(g_myarray.Rows(CInt(lblBOOKMARK.Text)).Item("UNIT")) = "Hrs", True, False)
        frm.txtDESCRIPTION.Text = FN(g_myarray.Rows(CInt(lblBOOKMARK.Text)).Item("DESCRIPTION"))
        ' The custom format drops a leading zero: 12.5 shows as "12.50" and 0.5 as ".50".
        frm.txtUNITPRICE.Text = Format(g_myarray.Rows(CInt(lblBOOKMARK.Text)).Item("UNITPRICE"), "#####.00")

        frm.ShowDialog()

        DataGrid1.DataSource = g_myarray
        DataGrid1.Refresh()

        CALCULATE_TOTALS()


    End Sub
    ''' <summary>
    ''' RemoveAt takes the row out of g_myarray entirely instead of marking it Deleted, so both
    ''' CALCULATE_TOTALS and a later save no longer see it.
    ''' </summary>
    Private Sub cmdREMLINEITEM_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdREMLINEITEM.Click

        If CDbl(lblBOOKMARK.Text) < 0 Then Exit Sub

        ' An out-of-range bookmark makes RemoveAt throw; the exception is swallowed and the grid
        ' and totals are refreshed anyway.
        Try
            g_myarray.Rows.RemoveAt(CInt(lblBOOKMARK.Text))
        Catch ex As Exception
        End Try

        DataGrid1.DataSource = g_myarray
        DataGrid1.Refresh()

        CALCULATE_TOTALS()

    End Sub

    ''' <summary>
    ''' Reads the contact whose id is in g_contact_id (not lblCONTACT_ID) and fills the name,
    ''' address and phone labels. Callers must set g_contact_id first: MENU_GET_Click assigns it,
    ''' and cmdSELECTCUST_Click relies on frmSELECTCONTACT.
    ''' </summary>
    Private Sub LOAD_CONTACT()
        Dim da_maint As New OleDb.OleDbDataAdapter("", ""), dr As DataRow
        Dim dt_contact As New DataTable
        Dim COMPANY As String, CITY As String, FIRSTNAME As String, LASTNAME As String

        Dim PHONE, TEMPTYPE As String

        Dim CONTACTSTR As String = "SELECT * FROM CONTACTS WHERE CONTACT_ID=" & g_contact_id

        dt_contact.Clear()
        da_maint.SelectCommand.Connection.ConnectionString = g_database_name
        da_maint.SelectCommand.CommandText = CONTACTSTR
        da_maint.Fill(dt_contact)

        ' When no contact matches, the labels keep their previous text.
        If dt_contact.Rows.Count = 0 Then Exit Sub

        dr = dt_contact.Rows(0)

        LASTNAME = FN(dr("LASTNAME"))
        FIRSTNAME = FN(dr("FIRSTNAME"))
        COMPANY = FN(dr("COMPANY"))
        TEMPTYPE = FN(dr("TYPE"))

        ' Type "A" is resolved from the company field: a blank company makes it a person and
        ' anything else a business. For example, type "A" with company "  " becomes "P", showing
        ' "Last, First" and the home phone.
        If TEMPTYPE = "A" Then
            If Trim(COMPANY) = "" Then TEMPTYPE = "P" 'IF NO COMPANY THEN MAKE A PERSON
            If Trim(COMPANY) <> "" Then TEMPTYPE = "B" 'IF A COMPANY THEN MAKE A BUSINESS
        End If

        ' A business shows the company on the first line and the contact on its own line, with the
        ' phone shifted right. Every other type puts "Last, First" in the company slot, blanks the
        ' contact line and moves the phone back left.
        If TEMPTYPE = "B" Then
            lblCOMPANYNAME.Text = COMPANY
            lblCAP_CONTACT.Text = "Contact:"
            lblCONTACT.Text = LASTNAME & ", " & FIRSTNAME
            lblCAP_PHONE.Left = 200
            lblPHONE.Left = 250

            lblCAP_CONTACT.Left = 30
            lblCAP_CONTACT.Top = 114
            lblCONTACT.Left = 81
            lblCONTACT.Top = 114

            PHONE = FN(dr("WORKPHONE"))

        Else
            lblCOMPANYNAME.Text = LASTNAME & ", " & FIRSTNAME
            lblCAP_CONTACT.Text = ""
            lblCONTACT.Text = ""
            lblCAP_PHONE.Left = 30
            lblPHONE.Left = 81
            PHONE = FN(dr("HOMEPHONE"))
        End If

        lblADDRESS1.Text = FN(dr("ADDRESS1"))
        lblADDRESS2.Text = FN(dr("ADDRESS2"))
        ' Builds the city line as CITY, ", ", STATE, a space, then ZIP.
        CITY = FN(dr("CITY"))
        CITY = CITY & ", " & FN(dr("STATE"))
        CITY = CITY & " " & FN(dr("ZIP"))
        lblADDRESS3.Text = CITY


        ' When TLEN of the second address line is 0, the city line moves up into it, so no blank
        ' line is left between the address and the city.
        If TLEN(lblADDRESS2.Text) = 0 Then
            lblADDRESS2.Text = lblADDRESS3.Text
            lblADDRESS3.Text = ""
        End If

        lblPHONE.Text = PHONE

    End Sub


	''' <summary>
	''' Sets up the timeclock print dialog for this contact, with the all-dates option and both
	''' dates set to today. It passes the attachment and notes through g_attachtc and g_addtnotes
	''' and reads them back after the dialog closes.
	''' </summary>
	Private Sub cmdTIMECLOCK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdTIMECLOCK.Click
		Dim frm As New frmTIMECLOCK_PRINT
		frm.cboSELWEEK.Items.Clear()
		ADJUST_WEEK("Sat - Fri", frm.cboSELWEEK)
		
		frm.lblPROJECT.Text = ""
		frm.cboProject.Visible = True
		
		LOAD_PROJECTS(frm.cboProject, CLng(lblCONTACT_ID.Text)) 'load cboPROJECT
		
		LOAD_PROJECT_PHASES(frm.cboPROJECT_PHASE, CLng(lblCONTACT_ID.Text), "~")
		
		frm.cboPROJECT_PHASE.Text = ""
		frm.optALL.Checked = True
		frm.optDATERANGE.Checked = False
		frm.optWEEK.Checked = False
		
		frm.lblPREVFORM.Text = "I"
		frm.txtDATEFROM.Text = Format(Now, "MM/dd/yyyy")
		
		frm.txtDATETO.Text = Format(Now, "MM/dd/yyyy")
		frm.lblCONTACT_ID.Text = lblCONTACT_ID.Text
		
		g_attachtc = lblATTACHTC.Text
		g_addtnotes = txtNOTES.Text
		
		' Imported lines come into g_myarray: the grid lets go of it meanwhile (see cmdADDLINEITEM_Click).
		DataGrid1.DataSource = Nothing
		frm.ShowDialog()
		DataGrid1.DataSource = g_myarray
		
		' A blank g_attachtc after the dialog leaves the current attachment in place.
		If g_attachtc.Trim() <> "" Then
			lblATTACHTC.Text = g_attachtc
		End If
		
		' Changed notes switch the title to index 1, "Additional Notes" in MENU_NEW_Click's list.
		' That change runs SelectedIndexChanged, which loads that title's stored text into
		' txtNOTES, so the returned notes are written after it and win.
		If g_addtnotes <> txtNOTES.Text Then
			cboNOTESTITLE.SelectedIndex = 1
			Application.DoEvents()
			txtNOTES.Text = g_addtnotes
		End If
		
		CALCULATE_TOTALS()
		
	End Sub
	
	''' <summary>
	''' The second-range checkbox appears only when CONFIG/SECONDRANGE in the INI file is "Y".
	''' MENU_NEW_Click then builds the grid styles and a blank invoice, so the form always opens on
	''' a new invoice.
	''' </summary>
	Private Sub frmINVOICE_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        beginform = False
        chkUSESECOND.Visible = IIf(INI_GET(g_inifile, "CONFIG", "SECONDRANGE") = "Y", True, False)
        MENU_NEW_Click(eventSender, eventArgs)

    End Sub
    ''' <summary>
    ''' frmSELECTCONTACT leaves its choice in g_contact_id and g_type. The contact is read again,
    ''' and lblCONTACT_ID and the address block change only when it exists.
    ''' </summary>
    Private Sub cmdSELECTCUST_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSELECTCUST.Click
        Dim da_maint As New OleDb.OleDbDataAdapter("", "")
        Dim dt_contact As New DataTable
        Dim SQLSTR As String
        Dim frm As New frmSELECTCONTACT

        frm.ShowDialog()

        lblCONTACT_TYPE.Text = g_type

        SQLSTR = "SELECT * FROM CONTACTS WHERE CONTACT_ID=" & g_contact_id

        dt_contact.Clear()
        da_maint.SelectCommand.Connection.ConnectionString = g_database_name
        da_maint.SelectCommand.CommandText = SQLSTR
        da_maint.Fill(dt_contact)

        If dt_contact.Rows.Count = 0 Then Exit Sub

        lblCONTACT_ID.Text = dt_contact.Rows(0)("CONTACT_ID")
        LOAD_CONTACT()

    End Sub
    Private Sub MENU_EXIT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MENU_EXIT.Click
        Me.Close()

    End Sub

    ''' <summary>
    ''' Saves the notes text into MISC_INFO under the current title as key. The row is updated if it
    ''' exists and inserted otherwise, so each title keeps one stored text that
    ''' cboNOTESTITLE_SelectedIndexChanged loads again.
    ''' </summary>
    Private Sub txtNOTES_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNOTES.LostFocus

        Dim da As New OleDb.OleDbDataAdapter("", ""), dr As DataRow
        Dim dt As New DataTable
        Dim cmdBLD As OleDb.OleDbCommandBuilder
        Dim CommandStr As String

        CommandStr = "SELECT * FROM MISC_INFO WHERE MISC_KEY = ?"

        dt.Clear()
        da.SelectCommand.Connection.ConnectionString = g_database_name
        da.SelectCommand.CommandText = CommandStr
        ' OleDb matches "?" placeholders by position, so this single parameter fills the one
        ' placeholder whatever its name.
        da.SelectCommand.Parameters.AddWithValue("MISC_KEY", cboNOTESTITLE.Text)
        da.Fill(dt)

        If dt.Rows.Count > 0 Then
            dr = dt.Rows(0)
        Else
            dr = dt.NewRow
        End If

        dr("MISC_KEY") = cboNOTESTITLE.Text
        dr("MISC_INFO") = txtNOTES.Text

        If dt.Rows.Count = 0 Then dt.Rows.Add(dr)
        ' The command builder derives the INSERT or UPDATE from the SELECT above, and Update runs
        ' whichever one the row's state needs.
        cmdBLD = New OleDb.OleDbCommandBuilder(da)
        da.Update(dt)

    End Sub
    ''' <summary>
    ''' Leaving the shipping box recomputes the totals and reformats the box as Currency.
    ''' </summary>
    Private Sub txtSHIPPING_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSHIPPING.LostFocus

        CALCULATE_TOTALS()

    End Sub

    Private Sub txtTAXPCT_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTAXPCT.LostFocus
        CALCULATE_TOTALS()
    End Sub

    Private Sub mnuABOUT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuABOUT.Click
        Dim frm As New frmABOUT
        frm.ShowDialog()
    End Sub

    Private Sub mnuSETTINGS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSETTINGS.Click
        Dim frm As New frmIC_SETTINGS
        frm.ShowDialog()

    End Sub

    ''' <summary>
    ''' g_invno is reset to 0 first, so nothing loads unless frmSELECTINVOICE sets a positive
    ''' number.
    ''' </summary>
    Private Sub MENU_GET_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MENU_GET.Click

        Dim CounterStr As String
        Dim rsINV As DataTable = New DataTable

        g_invno = 0

        Dim frm As New frmSELECTINVOICE
        frm.ShowDialog()

        If g_invno <= 0 Then Exit Sub

        lblINVNO.Text = CStr(g_invno)

        CounterStr = "SELECT * FROM INVOICE WHERE INVNO = " & lblINVNO.Text

        rsINV.Clear()
        da.SelectCommand.Connection.ConnectionString = g_database_name
        da.SelectCommand.CommandText = CounterStr
        da.Fill(rsINV)

        ' When the number is not found, the form is marked as an unsaved invoice (-1) and the
        ' current fields stay as they are.
        If rsINV.Rows.Count = 0 Then
            MsgBox("Invoice Not Found")
            lblINVNO.Text = CStr(-1)
            Exit Sub
        End If

        Dim SHOWSIGNED As String
        dr = rsINV.Rows(0)

        lblINVNO.Visible = True
        lblCAPNEWINV.Visible = False

        lblCONTACT_ID.Text = dr("CONTACT_ID")
        lblCONTACT_TYPE.Text = dr("CONTACT_TYPE")
        lblINVNO.Text = dr("INVNO")
        txtINVDATE.Text = dr("INVDATE")
        cboSALESMAN.Text = dr("SALESCODE")
        ' The stored money values are shown first, but CALCULATE_TOTALS at the end recomputes
        ' subtotal, tax and total from the loaded lines.
        lblSUBTOTAL.Text = dr("SUBTOTAL")
        txtSHIPPING.Text = dr("SHIPPING")
        txtTAXPCT.Text = dr("TAXPCT")
        lblTAX.Text = dr("TAX")
        lblTOTAL.Text = dr("TOTALAMOUNT")
        cboPAYTERMS.Text = FN(dr("PAYTERMS"))
        ' The title is set before NOTES because changing the title can run SelectedIndexChanged,
        ' which loads the shared MISC_INFO text; the invoice's own notes then overwrite it.
        cboNOTESTITLE.Text = dr("NOTESTITLE")
        txtNOTES.Text = dr("NOTES")
        lblATTACHTC.Text = FN(dr("ATTACHTC"))

        SHOWSIGNED = dr("SIGNED")
        chkSHOWSIGNED.CheckState = IIf(SHOWSIGNED = "Y", CheckState.Checked, CheckState.Unchecked)

        txtORDER_NO.Text = dr("WORKORDER")

        chkPAID.CheckState = IIf(dr("PAID") = "Y", CheckState.Checked, CheckState.Unchecked)

        chkHIDEINVOICE.Checked = IIf(FN(dr("HIDEINVOICE")) = "Y", True, False)

        ' Sets the globals so that LOAD_CONTACT reads this invoice's contact.
        g_type = lblCONTACT_TYPE.Text
        g_contact_id = CInt(lblCONTACT_ID.Text)

        LOAD_CONTACT()

        CounterStr = "SELECT * FROM INVDETAILS WHERE INVNO=" & lblINVNO.Text & " ORDER BY LIPOSITION"

        ' Columns are cleared so Fill rebuilds the schema from INVDETAILS instead of merging into
        ' the old one. The grid lets go of the table meanwhile (see cmdADDLINEITEM_Click).
        DataGrid1.DataSource = Nothing
        g_myarray.Columns.Clear()
        g_myarray.Clear()
        da.SelectCommand.Connection.ConnectionString = g_database_name
        da.SelectCommand.CommandText = CounterStr
        da.Fill(g_myarray)

        DataGrid1.DataSource = g_myarray
        DataGrid1.Refresh()

        CALCULATE_TOTALS()

    End Sub

    ''' <summary>
    ''' Saves in order: check for a customer, apply the demo cap, then insert or update the INVOICE
    ''' row. For an edit it then marks the old detail rows with LIPOSITION -2, inserts the current
    ''' lines and only then deletes the marked rows, so the old lines are removed only after the new
    ''' ones are written.
    ''' </summary>
    Private Sub MENU_SAVE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MENU_SAVE.Click

        Dim da_count As New OleDb.OleDbDataAdapter("", "")
        Dim rsINV As New DataTable

        Dim CounterStr As String
        Dim i As Long, cmdbuilder As OleDb.OleDbCommandBuilder
        Dim ADD_EDIT As String

        Dim rowINV As DataRow

        Dim da As OleDb.OleDbDataAdapter
        da = New OleDb.OleDbDataAdapter("", "")
        Dim dt As DataTable
        dt = New DataTable

        Dim cmdbuilder4 As OleDb.OleDbCommandBuilder

        ' -1 is the no-customer value set by MENU_NEW_Click.
        If CDbl(lblCONTACT_ID.Text) = -1 Then
            MsgBox("Please select a customer", MsgBoxStyle.OkOnly, "Msg")
            Exit Sub
        End If

        'ENFORCE DEMO LIMITS
        If g_demo = True Then
            ' The count covers every stored invoice, and a count of 5 or more stops the save here.
            CounterStr = "SELECT COUNT(*) AS CNT FROM INVOICE"

            rsINV.Clear()
            da_count.SelectCommand.Connection.ConnectionString = g_database_name
            da_count.SelectCommand.CommandText = CounterStr
            da_count.Fill(rsINV)

            If rsINV.Rows(0).Item("CNT") >= 5 Then
                MsgBox("You have reached the maximum amount of entries allowed for this demo!", MsgBoxStyle.OkOnly, "Max 5 Entries")
                Exit Sub
            End If
        End If

        CounterStr = "SELECT * FROM INVOICE WHERE INVNO = " & lblINVNO.Text
        rsINV.Clear()
        da_count.SelectCommand.Connection.ConnectionString = g_database_name
        da_count.SelectCommand.CommandText = CounterStr
        da_count.Fill(rsINV)

        ' A new number is MAX+1. Without the second range only numbers below 500 count: with 1..12
        ' and 600 stored, the next is 13, and with the second range it is 601. No qualifying rows
        ' gives DBNull and therefore 1.
        If rsINV.Rows.Count = 0 Then
            'NEW INVOICE #
            If chkUSESECOND.CheckState = CheckState.Checked Then
                'IF WE ARE USING THE SECOND RANGE OF INVOICE NUMBERS THEN PICK THE MAX OVER ALL INVOICES
                CounterStr = "SELECT MAX(INVNO) AS NEWINVNO FROM INVOICE"
            Else
                CounterStr = "SELECT MAX(INVNO) AS NEWINVNO FROM INVOICE WHERE INVNO<500"
            End If

            rsINV.Clear()
            da_count.SelectCommand.Connection.ConnectionString = g_database_name
            da_count.SelectCommand.CommandText = CounterStr
            da_count.Fill(rsINV)

            rowINV = rsINV.Rows(0)

            lblINVNO.Text = "1"

            If IsDBNull(rowINV("NEWINVNO")) Then
                lblINVNO.Text = "1"
            Else
                lblINVNO.Text = rowINV("NEWINVNO") + 1
            End If

            ADD_EDIT = "ADD"

            'ENFORCE DEMO LIMITS part 2
            If g_demo = True Then
                CounterStr = "SELECT COUNT(*) AS CNT FROM INVOICE"

                dt.Clear()
                da.SelectCommand.Connection.ConnectionString = g_database_name
                da.SelectCommand.CommandText = CounterStr
                da.Fill(dt)

                If dt.Rows(0).Item("CNT") >= 5 Then
                    MsgBox("You have reached the maximum amount of invoices allowed for this demo!", MsgBoxStyle.OkOnly, "5 Invoices Maximum")
                    Exit Sub
                End If
            End If

            ' This select is used only for its schema: it returns an empty INVOICE table from
            ' which NewRow builds the row to insert, as long as no invoice is numbered -1.
            CounterStr = "SELECT * FROM INVOICE WHERE INVNO=-1"
        Else
            ADD_EDIT = "EDIT"
            CounterStr = "SELECT * FROM INVOICE WHERE INVNO=" & lblINVNO.Text
        End If

        rsINV.Clear()
        da_count.SelectCommand.Connection.ConnectionString = g_database_name
        da_count.SelectCommand.CommandText = CounterStr
        da_count.Fill(rsINV)

        If ADD_EDIT = "ADD" Then rowINV = rsINV.NewRow Else rowINV = rsINV.Rows(0)

        rowINV("INVNO") = lblINVNO.Text
        rowINV("CONTACT_ID") = lblCONTACT_ID.Text
        rowINV("CONTACT_TYPE") = lblCONTACT_TYPE.Text


        rowINV("INVDATE") = txtINVDATE.Text
        rowINV("INVNAME") = ""
        rowINV("PAYTERMS") = cboPAYTERMS.Text
        rowINV("SALESCODE") = cboSALESMAN.Text
        rowINV("SALESCOMM") = 0
        ' CDbl reads the Currency text that CALCULATE_TOTALS left in these labels.
        rowINV("SUBTOTAL") = CDbl(lblSUBTOTAL.Text)
        rowINV("SHIPPING") = If(Trim(txtSHIPPING.Text) = "", 0, CDbl(txtSHIPPING.Text))
        ' Read with Val, as CALCULATE_TOTALS reads it for the tax, so a blank box is 0.
        rowINV("TAXPCT") = Val(txtTAXPCT.Text)
        rowINV("TAX") = CDbl(lblTAX.Text)
        rowINV("TOTALAMOUNT") = CDbl(lblTOTAL.Text)
        rowINV("NOTESTITLE") = cboNOTESTITLE.Text
        rowINV("NOTES") = txtNOTES.Text
        rowINV("SIGNED") = IIf(chkSHOWSIGNED.CheckState = CheckState.Checked, "Y", "N")
        rowINV("WORKORDER") = txtORDER_NO.Text
        ' LEAVETOTALBLANK and PRINTED are reset to "N" on every save, edits included.
        rowINV("LEAVETOTALBLANK") = "N"
        rowINV("PRINTED") = "N"
        rowINV("PAID") = IIf(chkPAID.CheckState = CheckState.Checked, "Y", "N")
        ' Hidden is stored as "Y" or an empty string, matching chkHIDEINVOICE_CheckedChanged,
        ' while PAID uses "Y" and "N".
        rowINV("HIDEINVOICE") = IIf(chkHIDEINVOICE.Checked, "Y", "")
        rowINV("ATTACHTC") = lblATTACHTC.Text.Trim()

        If ADD_EDIT = "ADD" Then
            rsINV.Rows.Add(rowINV)
        End If

        cmdbuilder = New OleDb.OleDbCommandBuilder(da_count)
        da_count.Update(rsINV)

        'WIPE PREVIOUS RECORDS
        If ADD_EDIT = "EDIT" Then

            ' Old lines are marked instead of deleted, so they are still stored until the new
            ' lines have been written.
            CounterStr = "SELECT TABLE_ID,LIPOSITION FROM INVDETAILS WHERE INVNO =" & lblINVNO.Text
            rsINV.Columns.Clear()
            rsINV.Clear()
            da_count.SelectCommand.Connection.ConnectionString = g_database_name
            da_count.SelectCommand.CommandText = CounterStr
            da_count.Fill(rsINV)

            For Each rowINV In rsINV.Rows
                rowINV("LIPOSITION") = -2
            Next rowINV

            Dim cmdBLD As OleDb.OleDbCommandBuilder
            cmdBLD = New OleDb.OleDbCommandBuilder(da_count)
            da_count.Update(rsINV)
        End If

        ' Empty INVDETAILS-schema table that collects the new line rows.
        CounterStr = "SELECT * FROM INVDETAILS WHERE INVNO = -1"
        rsINV.Columns.Clear()
        rsINV.Clear()
        da_count.SelectCommand.Connection.ConnectionString = g_database_name
        da_count.SelectCommand.CommandText = CounterStr
        da_count.Fill(rsINV)

        If g_myarray.Rows.Count > 0 Then

            ' Lines are written in g_myarray order with positions i+1, so three lines get 1, 2 and
            ' 3.
            For i = 0 To g_myarray.Rows.Count - 1
                rowINV = rsINV.NewRow
                rowINV("INVNO") = lblINVNO.Text
                rowINV("QTY") = g_myarray.Rows(i).Item("QTY")
                rowINV("UNIT") = g_myarray.Rows(i).Item("UNIT")
                rowINV("DESCRIPTION") = g_myarray.Rows(i).Item("DESCRIPTION")
                rowINV("UNITPRICE") = g_myarray.Rows(i).Item("UNITPRICE")
                rowINV("TOTALPRICE") = g_myarray.Rows(i).Item("TOTALPRICE")
                rowINV("LIPOSITION") = i + 1
                rsINV.Rows.Add(rowINV)
            Next i

        End If

        cmdbuilder4 = New OleDb.OleDbCommandBuilder(da_count)
        da_count.Update(rsINV)

        If ADD_EDIT = "EDIT" Then

            'DELETE MARKED ITEMS
            CounterStr = "DELETE FROM INVDETAILS WHERE INVNO = " & lblINVNO.Text & " AND LIPOSITION=-2"
            rsINV.Columns.Clear()
            rsINV.Clear()
            da_count.SelectCommand.Connection.ConnectionString = g_database_name
            da_count.SelectCommand.CommandText = CounterStr
            da_count.Fill(rsINV)

        End If

        ' The saved number stays in lblINVNO, so saving again takes the EDIT path for the same
        ' invoice.
        lblINVNO.Visible = True
        lblCAPNEWINV.Visible = False
        MsgBox("Invoice #" & lblINVNO.Text & " Saved", MsgBoxStyle.OkOnly, "Msg")

    End Sub

    ''' <summary>
    ''' Resets the form to a blank unsaved invoice (number -1, no customer) and reloads the salesman
    ''' list. It also rebuilds the empty g_myarray and the grid's column styles.
    ''' </summary>
    Private Sub MENU_NEW_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MENU_NEW.Click

        Dim da_maint As New OleDb.OleDbDataAdapter("", ""), dr As DataRow
        Dim dt_salesman As New DataTable
        Dim CounterStr As String

        lblINVNO.Visible = False
        lblCAPNEWINV.Visible = True
        lblINVNO.Text = CStr(-1)

        cboNOTESTITLE.Items.Clear()
        cboNOTESTITLE.Items.Add(("(No Notes)"))
        cboNOTESTITLE.Items.Add(("Additional Notes"))
        cboNOTESTITLE.Items.Add(("Payment Details"))
        cboNOTESTITLE.Items.Add(("Security Information"))

        cboNOTESTITLE.Text = cboNOTESTITLE.Text

        cboPAYTERMS.Items.Clear()
        cboPAYTERMS.Items.Add(("COD"))
        cboPAYTERMS.Items.Add(("Net30"))
        cboPAYTERMS.Items.Add(("Net60"))
        cboPAYTERMS.Items.Add(("Net90"))

        cboSALESMAN.Items.Clear()

        'LOAD SALESMAN

        CounterStr = "SELECT * FROM SALESMAN"
        dt_salesman.Clear()
        da_maint.SelectCommand.Connection.ConnectionString = g_database_name
        da_maint.SelectCommand.CommandText = CounterStr
        da_maint.Fill(dt_salesman)

        cboSALESMAN.Items.Clear()

        For Each dr In dt_salesman.Rows
            cboSALESMAN.Items.Add(FN(dr.Item("SALESCODE")))
        Next dr

        ' "--" is not in the salesman list and is saved as typed if left unchanged.
        cboSALESMAN.Text = "--"

        ' No customer is chosen yet: save asks for one.
        lblCONTACT_ID.Text = CStr(-1)
        lblCONTACT_TYPE.Text = "P"
        lblCOMPANYNAME.Text = ""

        lblADDRESS1.Text = ""
        lblADDRESS2.Text = ""

        lblADDRESS3.Text = ""
        lblPHONE.Text = ""
        lblCONTACT.Text = ""

        txtORDER_NO.Text = "1"
        cboPAYTERMS.Text = "COD"

        txtINVDATE.Text = Format(Now, "M/dd/yyyy")
        txtNOTES.Text = ""

        txtTAXPCT.Text = "0"
        txtORDER_NO.Text = "0"


        txtSHIPPING.Text = "0"
        lblTOTAL.Text = "0"

        chkPAID.CheckState = CheckState.Unchecked
        chkHIDEINVOICE.Checked = False
        chkSHOWSIGNED.CheckState = CheckState.Unchecked

        lblBOOKMARK.Text = CStr(-1)

        lblATTACHTC.Text = ""

        g_attachtc = ""

        ' The columns are cleared so the Fill below takes the INVDETAILS schema afresh; INVNO=-1
        ' is meant to return no rows.
        g_myarray.Columns.Clear()
        g_myarray.Clear()

        da_maint.SelectCommand.Connection.ConnectionString = g_database_name
        da_maint.SelectCommand.CommandText = "SELECT * FROM INVDETAILS WHERE INVNO=-1"
        da_maint.Fill(g_myarray)

        'ADD COLUMNSTYLES TO DATGRID

        Dim TextCol, TextCol2, textColUnit As DataGridTextBoxColumn
        Dim DataGridTextBoxes1, DataGridTextBoxes2, dtg3 As DataGridTextBox

        ' Create a new DataGridTableStyle.
        Dim ts1 As New DataGridTableStyle()
        ts1.MappingName = ""

        ts1.RowHeadersVisible = False
        ts1.AllowSorting = False
        ' The grid is read-only, so lines change only through the dialogs. Double-clicking any
        ' column's text box opens the edit dialog.
        ts1.ReadOnly = True

        TextCol = New DataGridTextBoxColumn()
        TextCol.MappingName = "QTY"
        TextCol.HeaderText = "Qty"
        TextCol.Width = 35
        TextCol.NullText = "0"
        DataGridTextBoxes1 = TextCol.TextBox
        AddHandler DataGridTextBoxes1.DoubleClick, AddressOf datagrid_mydoubleclick
        ts1.GridColumnStyles.Add(TextCol)

        textColUnit = New DataGridTextBoxColumn()
        textColUnit.MappingName = "UNIT"
        textColUnit.HeaderText = ""
        textColUnit.Width = 30
        textColUnit.NullText = ""
        dtg3 = textColUnit.TextBox
        AddHandler dtg3.DoubleClick, AddressOf datagrid_mydoubleclick
        ts1.GridColumnStyles.Add(textColUnit)

        TextCol2 = New DataGridTextBoxColumn()
        TextCol2.MappingName = "DESCRIPTION"
        TextCol2.HeaderText = "Description"
        TextCol2.Width = 400
        TextCol2.NullText = ""
        DataGridTextBoxes2 = TextCol2.TextBox
        AddHandler DataGridTextBoxes2.DoubleClick, AddressOf datagrid_mydoubleclick
        ts1.GridColumnStyles.Add(TextCol2)

        Dim TextCol3, textCol4 As DataGridTextBoxColumn
        Dim DataGridTextBoxes3, dtg4 As DataGridTextBox

        TextCol3 = New DataGridTextBoxColumn()
        TextCol3.MappingName = "UNITPRICE"
        TextCol3.HeaderText = "Unit Price"
        TextCol3.Width = 60
        TextCol3.NullText = "0.00"
        ' Unit and total prices display with the same "#####.00" format used in
        ' cmdEDITLINEITEM_Click.
        TextCol3.Format = "#####.00"
        DataGridTextBoxes3 = TextCol3.TextBox
        AddHandler DataGridTextBoxes3.DoubleClick, AddressOf datagrid_mydoubleclick
        ts1.GridColumnStyles.Add(TextCol3)

        textCol4 = New DataGridTextBoxColumn()
        textCol4.MappingName = "TOTALPRICE"
        textCol4.HeaderText = "Total Price"
        textCol4.Width = 60
        textCol4.NullText = "0.00"

        textCol4.Format = "#####.00"

        dtg4 = textCol4.TextBox
        AddHandler dtg4.DoubleClick, AddressOf datagrid_mydoubleclick


        ts1.GridColumnStyles.Add(textCol4)

        ' The styles are cleared before adding, so running MENU_NEW_Click repeatedly does not
        ' stack duplicate table styles.
        DataGrid1.TableStyles.Clear()
        DataGrid1.TableStyles.Add(ts1)

        DataGrid1.DataSource = g_myarray
        DataGrid1.Refresh()

        CALCULATE_TOTALS()

    End Sub
    ''' <summary>
    ''' Edits the row in lblBOOKMARK, which the CurrentCellChanged handler has already set to the
    ''' clicked row.
    ''' </summary>
    Private Sub datagrid_mydoubleclick(ByVal sender As Object, ByVal e As EventArgs)
        cmdEDITLINEITEM_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Only a saved invoice (number above 0) can be printed. Timeclock appending is pre-checked
    ''' when an attachment is set.
    ''' </summary>
    Private Sub MENU_PRINT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MENU_PRINT.Click

        Dim frm As New frmPRINTINV

        If CDbl(lblINVNO.Text) <= 0 Then
            MsgBox("Please select an invoice to print.", MsgBoxStyle.OkOnly, "Msg")
            Exit Sub
        End If


        frm.chkAPPENDTIMECLOCK.Checked = IIf(lblATTACHTC.Text.Trim() = "", False, True)

        frm.lblCONTACT_ID.Text = lblCONTACT_ID.Text
        frm.lblINVNO.Text = lblINVNO.Text
        frm.lblATTACHTC.Text = lblATTACHTC.Text
        frm.ShowDialog()

    End Sub
    Private Sub cboNOTESTITLE_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboNOTESTITLE.SelectedIndexChanged
        Dim da As New OleDb.OleDbDataAdapter("", "")
        Dim dt As New DataTable

        ' Loads the stored MISC_INFO text for the chosen title into the notes box, or clears the
        ' box when the title has none, replacing whatever the box held.
        If cboNOTESTITLE.Text = "(No Notes)" Then
            txtNOTES.Visible = False
        Else
            txtNOTES.Visible = True
        End If


        Dim CommandStr As String = "SELECT * FROM MISC_INFO WHERE MISC_KEY = ?"

        dt.Clear()
        da.SelectCommand.Connection.ConnectionString = g_database_name
        da.SelectCommand.CommandText = CommandStr
        da.SelectCommand.Parameters.AddWithValue("MISC_KEY", cboNOTESTITLE.Text)
        da.Fill(dt)

        If dt.Rows.Count > 0 Then
            txtNOTES.Text = FN(dt.Rows(0).Item("MISC_INFO"))
        Else
            txtNOTES.Text = ""
        End If

    End Sub

    Private Sub DataGrid1_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGrid1.CurrentCellChanged
        ' CurrentRowIndex is kept as text here for the edit and remove buttons; it is -1 when the
        ' grid has no current row.
        lblBOOKMARK.Text = CStr(DataGrid1.CurrentRowIndex)
    End Sub

    ''' <summary>
    ''' Writes PAID to the stored invoice as soon as the user toggles the box, without a full save;
    ''' checking it on an unsaved invoice is undone.
    ''' </summary>
    Private Sub chkPAID_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPAID.CheckedChanged
        Dim da As OleDb.OleDbDataAdapter
        da = New OleDb.OleDbDataAdapter("", "")
        Dim dt As DataTable
        dt = New DataTable
        Dim CounterStr As String, dr As DataRow

        If bool_paid Then
            If CDbl(lblINVNO.Text) = -1 And chkPAID.CheckState = CheckState.Checked Then
                ' Unchecking from code runs this handler again while bool_paid is still set. The
                ' box is now unchecked, so the -1 test fails, the SELECT for INVNO -1 finds no row
                ' (unless an invoice with that number exists) and nothing is written.
                chkPAID.CheckState = CheckState.Unchecked
                MsgBox("Cannot mark this field on a new invoice!", MsgBoxStyle.OkOnly, "Msg")
                Exit Sub
            End If

            CounterStr = "SELECT PAID,TABLE_ID FROM INVOICE WHERE INVNO = " & lblINVNO.Text
            dt.Clear()
            da.SelectCommand.Connection.ConnectionString = g_database_name
            da.SelectCommand.CommandText = CounterStr
            da.Fill(dt)

            If dt.Rows.Count > 0 Then
                dr = dt.Rows(0)
                dr("PAID") = IIf(chkPAID.Checked, "Y", "N")
                Dim BLD As OleDb.OleDbCommandBuilder
                BLD = New OleDb.OleDbCommandBuilder(da)
                da.Update(dt)
            End If

        End If
    End Sub


    Private Sub chkPAID_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPAID.GotFocus
        bool_paid = True
    End Sub

    Private Sub chkPAID_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPAID.LostFocus
        bool_paid = False
    End Sub

    ''' <summary>
    ''' For a key-down message, WParam carries the virtual-key code without modifier bits, so Escape
    ''' closes the form; all other keys keep their normal handling.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        Dim WParam As Int64

        WParam = msg.WParam.ToInt32

        If WParam = Keys.Escape Then
            Me.Close()
            Return True
        Else
            Return MyBase.ProcessCmdKey(msg, keyData)
        End If
    End Function

    Private Sub frmINVOICE_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        If beginform = True Then Exit Sub
        beginform = True
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' A set flag is cleared before the form comes to the front, so each request raises the
        ' form once.
        If g_form_invoice_btf = True Then
            g_form_invoice_btf = False
            Me.BringToFront()
        End If
    End Sub

    Private Sub frmINVOICE_HandleCreated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.HandleCreated
        ' g_form_invoice stays True from handle creation until the form is disposed.
        g_form_invoice = True
    End Sub

    Private Sub frmINVOICE_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Disposed
        g_form_invoice = False
    End Sub

    ''' <summary>
    ''' Works like chkPAID_CheckedChanged but stores "Y" or an empty string in HIDEINVOICE.
    ''' </summary>
    Private Sub chkHIDEINVOICE_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkHIDEINVOICE.CheckedChanged
        Dim da As OleDb.OleDbDataAdapter
        da = New OleDb.OleDbDataAdapter("", "")
        Dim dt As DataTable
        dt = New DataTable
        Dim CounterStr As String, dr As DataRow

        ' bool_hideinvoice is true only while the box has focus, so only a change made by the user is
        ' written.
        If bool_hideinvoice Then
            If CDbl(lblINVNO.Text) = -1 And chkHIDEINVOICE.CheckState = CheckState.Checked Then
                ' As with chkPAID, unchecking re-enters this handler and then looks up INVNO -1,
                ' which finds no row (unless an invoice with that number exists), so nothing is
                ' written.
                chkHIDEINVOICE.CheckState = CheckState.Unchecked
                MsgBox("Cannot mark this field on a new invoice!", MsgBoxStyle.OkOnly, "Msg")
                Exit Sub
            End If


            CounterStr = "SELECT HIDEINVOICE,TABLE_ID FROM INVOICE WHERE INVNO = " & lblINVNO.Text
            dt.Clear()
            da.SelectCommand.Connection.ConnectionString = g_database_name
            da.SelectCommand.CommandText = CounterStr
            da.Fill(dt)

            If dt.Rows.Count > 0 Then
                dr = dt.Rows(0)
                dr("HIDEINVOICE") = IIf(chkHIDEINVOICE.Checked, "Y", "")
                Dim BLD As OleDb.OleDbCommandBuilder
                BLD = New OleDb.OleDbCommandBuilder(da)
                da.Update(dt)
            End If

        End If
    End Sub

    Private Sub chkHIDEINVOICE_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkHIDEINVOICE.GotFocus
        bool_hideinvoice = True
    End Sub

    Private Sub chkHIDEINVOICE_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkHIDEINVOICE.LostFocus
        bool_hideinvoice = False
    End Sub

    Private Sub cmdSALESREP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
End Class
