' Lets the user pick one invoice from a filtered list and hands its number back through g_invno,
' or print that list as a summary report. Activated fills the date and customer combos once, and
' every filter control then funnels into DOQUERY. DOQUERY rebuilds the SQL, refills datINVOICE,
' totals the amounts and rebinds DataGrid1 with a fresh column style. datCONTACT is shared between
' the customer combo and DOQUERY, where the combo index minus two picks the matching row. skipflag
' keeps DOQUERY idle while the combos are being filled, and actwin limits that setup to the first
' activation.
Option Strict Off
Option Explicit On
Friend Class frmSELECTINVOICE
	Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Activated fires each time the form regains focus, so this flag, reset in Load, lets the
    ''' one-time setup in Activated run only once per form instance.
    ''' </summary>
    Dim actwin As Boolean
    ''' <summary>
    ''' While True, DOQUERY returns at once; it is True from Load until Activated has filled both
    ''' combos, so the SelectedIndexChanged events raised during filling run no queries.
    ''' </summary>
    Dim skipflag As Boolean

	''' <summary>
	''' Rows currently shown in DataGrid1, in the same order; the select, double-click and print
	''' paths all read from this table.
	''' </summary>
	Dim datINVOICE As New DataTable
    ''' <summary>
    ''' Customers that have at least one invoice, in the same order as cboCUSTOMER from index 2
    ''' onward.
    ''' </summary>
    Dim datCONTACT As New DataTable
	Private Sub cboCUSTOMER_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboCUSTOMER.SelectedIndexChanged
		DOQUERY()
	End Sub
	Private Sub cboDATE_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboDATE.SelectedIndexChanged
        Dim mydatetext As Object
        mydatetext = Trim(cboDATE.Text)
        ' Each real item has the form "label:   from - to", built in Activated; the "----"
        ' separators change nothing, so the previous range and results stay.
        Select Case mydatetext
            Case "----"
            ' Both boxes get today's date, and DOQUERY adds a date filter in combo mode only when
            ' from is strictly before to, so equal dates mean no date filter and all invoices
            ' show.
            Case "All"
                txtDATEFROM.Text = Format(Now, "M/dd/yy")
                txtDATETO.Text = Format(Now, "M/dd/yy")
                DOQUERY()
            Case Else
                ' The range follows the colon, and the dash between the two dates splits it into
                ' the from and to boxes.
                mydatetext = INSTR_RT(mydatetext, ":")
                txtDATEFROM.Text = Trim(INSTR_LF(mydatetext, "-"))
                txtDATETO.Text = Trim(INSTR_RT(mydatetext, "-"))
                DOQUERY()
        End Select
	End Sub
	Private Sub cmdCANCEL_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCANCEL.Click
		Me.Close()
	End Sub
	Private Sub cmdPRINT_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdPRINT.Click
		' The report gets datINVOICE itself, so it prints exactly the rows currently shown.
		Dim f As New frmPRINT()
        f.mypreview = False
        f.myreportname = "MULTIINVOICE"
        f.mytitle = "Invoice Summary Report"
        ' The title stays plain when "show all" is chosen; only one of the paid or unpaid options
        ' can change it.
        If optSHOWPAID.Checked = True Then
            f.mytitle = "Invoice Summary Report (Paid)"
        End If
        If optSHOWUNPAID.Checked = True Then
            f.mytitle = "Invoice Summary Report (Unpaid)"
        End If
        f.mycriteria = "Date Range: " & txtDATEFROM.Text & " - " & txtDATETO.Text & " /  Customer: " & cboCUSTOMER.Text

        f.dtpass = datINVOICE
        f.ShowDialog()
        ' A form shown with ShowDialog is not disposed when it closes, so it is released here.
        f.Dispose()
	End Sub
	Private Sub cmdSELECT_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSELECT.Click
        Try
            If datINVOICE.Rows.Count > 0 Then
                ' CurrentRowIndex indexes datINVOICE.Rows directly. This holds only because grid
                ' sorting is disabled, which keeps grid order equal to table order.
                g_invno = datINVOICE.Rows(DataGrid1.CurrentRowIndex).Item("InvoiceNum")
                ' g_invno now holds the chosen number; closing without a selection leaves the 0
                ' that Activated stored.
                Me.Close()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

	End Sub
	Private Sub frmSELECTINVOICE_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated
		Dim mycnt, myrow As Long
		Dim myquery As String
		Dim ldatefrom, ldateto As Object

        Dim datTEMP As New OleDb.OleDbDataAdapter("", "")

        ' Later activations, for example after a dialog closes, must not rebuild the combos or
        ' reset the filters.
        If actwin = True Then Exit Sub

        actwin = True
        skipflag = True

        ' Lets pending paint and layout finish before the slower combo loading and database query.
        System.Windows.Forms.Application.DoEvents()

        txtDATEFROM.Text = Today
        txtDATETO.Text = Today

        cboDATE.Items.Clear()
        cboDATE.Items.Add("All")
        cboDATE.Items.Add("----")
        ' Adds the current year and the two before it, each from its first to its last day.
        For mycnt = 0 To -2 Step -1
            ldatefrom = CDate("01/01/" & Year(Today) + mycnt)
            ' One year after the start, minus one day in OA date units, gives the last day of the
            ' same year, so a range starting on the first of a year ends on the 31st of its
            ' December.
            ldateto = Date.FromOADate(DateAdd(DateInterval.Year, 1, CDate(ldatefrom)).ToOADate - 1)
            cboDATE.Items.Add("Year-" & Format(ldatefrom, "yy") & ":   " & ldatefrom & " - " & ldateto)
            ldatefrom = ldateto
        Next mycnt
        cboDATE.Items.Add("----")

        'load date combobox - 2 years, 1 month at a time
        For mycnt = 0 To -24 Step -1
            ' Starting from the first of the current month and stepping back up to 24 months gives
            ' 25 month entries; the end is the first of the next month minus one day, so a
            ' February range ends on the 28th or 29th.
            ldatefrom = CDate(Month(Today) & "/01/" & Year(Today))
            ldatefrom = DateAdd(DateInterval.Month, mycnt, CDate(ldatefrom))
            ldateto = Date.FromOADate(DateAdd(DateInterval.Month, 1, CDate(ldatefrom)).ToOADate - 1)
            cboDATE.Items.Add(Format(ldatefrom, "MMM-yy") & ":   " & ldatefrom & " - " & ldateto)
            ldatefrom = ldateto
        Next mycnt

        ' With skipflag still True the "All" handler fills the date boxes but runs no query.
        cboDATE.SelectedIndex = 0

        'load customer combobox
        cboCUSTOMER.Items.Clear()
        cboCUSTOMER.Items.Add("All")
        cboCUSTOMER.Items.Add("----")
        ' Only contacts that appear on an invoice are listed, sorted by company; DOQUERY relies on
        ' this row order matching the combo order.
        myquery = "SELECT DISTINCT(INVOICE.CONTACT_ID),LASTNAME,FIRSTNAME,COMPANY FROM INVOICE, CONTACTS WHERE INVOICE.CONTACT_ID = CONTACTS.CONTACT_ID ORDER BY COMPANY"
        datCONTACT.Columns.Clear()
        datCONTACT.Clear()
        datTEMP.SelectCommand.Connection.ConnectionString = g_database_name
        datTEMP.SelectCommand.CommandText = myquery
        datTEMP.Fill(datCONTACT)

        mycnt = 2
        If datCONTACT.Rows.Count > 0 Then
            For myrow = 0 To datCONTACT.Rows.Count - 1
                ' Shown as "company/first last"; the text is only for display, because DOQUERY
                ' finds the contact by position, not by text.
                cboCUSTOMER.Items.Add(FN(datCONTACT.Rows(myrow).Item("COMPANY")) & "/" & FN(datCONTACT.Rows(myrow).Item("FIRSTNAME") & " " & FN(datCONTACT.Rows(myrow).Item("LASTNAME"))))
                mycnt = mycnt + 1
            Next myrow
        End If
        cboCUSTOMER.SelectedIndex = 0
        ' The caller reads g_invno after the form closes, so it starts at 0 and stays 0 unless a
        ' row is selected.
        g_invno = 0

        ' Any queued change events run here while skipflag is still True, so they do not trigger
        ' queries before setup is done.
        System.Windows.Forms.Application.DoEvents()
        skipflag = False

        'In demo mode all invoices are loaded into the datagrid
        If g_demo = True Then
            ' The index is already 0, so no change event fires; DOQUERY is called directly to load
            ' everything.
            cboDATE.SelectedIndex = 0
            DOQUERY()
        Else
            ' Index 2 is the current-year item, and the change event fills the date boxes and runs
            ' the first query.
            cboDATE.SelectedIndex = 2
        End If

	End Sub
	''' <summary>
	''' Rebuilds the invoice query from every filter control, refills datINVOICE, updates the total
	''' label and rebinds the grid; each filter adds one more AND clause to the fixed join.
	''' </summary>
	Private Sub DOQUERY()
        Dim datTEMP As New OleDb.OleDbDataAdapter("", "")
        Dim datRow As DataRow

		Dim myquery, lpara As String
		Dim lcontact_id As Long
		Dim dblamt As Double
		Dim cboind As Long

        Dim gridCol2 As System.Windows.Forms.DataGridTextBoxColumn
        Dim gridTextBox2 As System.Windows.Forms.DataGridTextBox

        Dim gridCol3 As System.Windows.Forms.DataGridTextBoxColumn
        Dim gridTextBox3 As System.Windows.Forms.DataGridTextBox

        Dim gridCol4 As System.Windows.Forms.DataGridTextBoxColumn
        Dim gridTextBox4 As System.Windows.Forms.DataGridTextBox

        Dim gridCol5 As System.Windows.Forms.DataGridTextBoxColumn
        Dim gridTextBox5 As System.Windows.Forms.DataGridTextBox

        Dim gridCol6 As System.Windows.Forms.DataGridTextBoxColumn
        Dim gridTextBox6 As System.Windows.Forms.DataGridTextBox

        Dim gridCol7 As System.Windows.Forms.DataGridTextBoxColumn
        Dim gridTextBox7 As System.Windows.Forms.DataGridTextBox

        Dim dataGridTS As DataGridTableStyle


        If skipflag Then Exit Sub

		myquery = "SELECT A.INVNO as InvoiceNum, A.INVDATE as InvoiceDate, B.COMPANY As Company,B.LASTNAME as LastName,"
		myquery = myquery & "B.FIRSTNAME as FirstName, A.TOTALAMOUNT AS TotalforInv, PAID FROM INVOICE A, CONTACTS B "
		myquery = myquery & "WHERE A.CONTACT_ID=B.CONTACT_ID "

		'check for date; a blank box or text that is no date leaves the dates unfiltered
        If IsDate(txtDATEFROM.Text) And IsDate(txtDATETO.Text) Then
            If chkSPECDATE.Checked = False Then
                ' Combo mode needs from strictly before to, so "All", with equal dates, drops the
                ' date filter; specific-date mode below also accepts equal dates, which selects a
                ' single day.
                If CDate(txtDATEFROM.Text) < CDate(txtDATETO.Text) Then
                    lpara = " INVDATE >= ? AND INVDATE <= ?"
                    myquery = myquery & " AND " & lpara
                    ' OleDb binds "?" placeholders by position, so the from parameter must be
                    ' added before the to parameter.
                    datTEMP.SelectCommand.Parameters.Add("INVDATEFROM", OleDb.OleDbType.Date).Value = CDate(txtDATEFROM.Text)
                    datTEMP.SelectCommand.Parameters.Add("INVDATETO", OleDb.OleDbType.Date).Value = CDate(txtDATETO.Text)
                End If
            Else
                If CDate(txtDATEFROM.Text) <= CDate(txtDATETO.Text) Then
                    lpara = " INVDATE >= ? AND INVDATE <= ?"
                    myquery = myquery & " AND " & lpara
                    datTEMP.SelectCommand.Parameters.Add("INVDATEFROM", OleDb.OleDbType.Date).Value = CDate(txtDATEFROM.Text)
                    datTEMP.SelectCommand.Parameters.Add("INVDATETO", OleDb.OleDbType.Date).Value = CDate(txtDATETO.Text)
                End If
            End If
        End If

        'check combo
        cboind = cboCUSTOMER.SelectedIndex
        ' Indexes 0 ("All") and 1 ("----") add no customer filter; index 5, for example, reads
        ' datCONTACT row 3.
        If cboind >= 2 Then
            lcontact_id = datCONTACT.Rows(cboCUSTOMER.SelectedIndex - 2).Item("CONTACT_ID")
            myquery = myquery & " AND A.CONTACT_ID = " & lcontact_id
        End If

		If optSHOWUNPAID.Checked = True Then myquery = myquery & " AND A.PAID<>'Y'"
        If optSHOWPAID.Checked = True Then myquery = myquery & " AND A.PAID='Y'"
        ' With the box unchecked, invoices flagged 'Y' in HIDEINVOICE are left out, while a NULL
        ' flag still counts as not hidden; checking it shows them all.
        If chkHideFlagged.Checked = False Then
            myquery = myquery & " AND (A.HIDEINVOICE<>'Y' OR A.HIDEINVOICE IS NULL)"
        End If
        ' Newest invoices come first, and invoices on the same date are listed by descending
        ' number.
        myquery = myquery & " ORDER BY A.INVDATE DESC,A.INVNO DESC"

        ' Clear keeps the columns from the previous Fill. Load removes them so the first Fill
        ' builds them from this query's aliases. The grid lets go of datINVOICE while it is refilled:
        ' Mono's read-only DataGrid stops selecting rows once rows come into its emptied table.
        DataGrid1.DataSource = Nothing
        datINVOICE.Clear()
        datTEMP.SelectCommand.Connection.ConnectionString = g_database_name
        datTEMP.SelectCommand.CommandText = myquery
        datTEMP.Fill(datINVOICE)
        ' Mono's read-only DataGrid throws when it takes the focus with no rows.
        DataGrid1.Enabled = datINVOICE.Rows.Count > 0

		' The total covers exactly the rows returned, so it follows every filter, including the
		' paid or unpaid choice.
		dblamt = 0

        For Each datRow In datINVOICE.Rows
            dblamt = dblamt + datRow.Item("TotalforInv")
        Next

        ' Only the unpaid view shows the sum in red, labelled as uncollected.
        If optSHOWUNPAID.Checked = False Then
            lblTOTALGROSS.ForeColor = Color.Black
            lblTOTALGROSS.Text = "Total Receivables: " & Format(dblamt, "$##,###,##0.00")
        Else
            lblTOTALGROSS.ForeColor = Color.Red
            lblTOTALGROSS.Text = "Uncollected Receivables: " & Format(dblamt, "$##,###,##0.00")
        End If

        '###################### define new style based on dtable
        dataGridTS = New DataGridTableStyle
        ' An empty MappingName matches datINVOICE, which was created without a table name.
        dataGridTS.MappingName = ""
        dataGridTS.RowHeadersVisible = False
        ' Sorting stays off so that CurrentRowIndex keeps matching datINVOICE row positions in the
        ' select and double-click handlers.
        dataGridTS.AllowSorting = False

        'define column objects
        gridCol2 = New System.Windows.Forms.DataGridTextBoxColumn()
        ' Each mapping name must match a column alias in the query; every column's edit box gets
        ' the double-click handler, so double-clicking any cell selects that invoice.
        gridCol2.MappingName = "InvoiceNum"
        gridCol2.HeaderText = "Invoice #"
        gridCol2.Width = 53
        gridTextBox2 = gridCol2.TextBox
        'add handler
        AddHandler gridTextBox2.DoubleClick, AddressOf datagrid_mydoubleclick
        'add col1 to columns of datagridtablestyle
        dataGridTS.GridColumnStyles.Add(gridCol2)

        gridCol3 = New System.Windows.Forms.DataGridTextBoxColumn()
        gridCol3.MappingName = "InvoiceDate"
        gridCol3.HeaderText = "Invoice Date"
        gridCol3.Width = 68
        gridTextBox3 = gridCol3.TextBox
        'add handler
        AddHandler gridTextBox3.DoubleClick, AddressOf datagrid_mydoubleclick
        'add col1 to columns of datagridtablestyle
        dataGridTS.GridColumnStyles.Add(gridCol3)


        gridCol4 = New System.Windows.Forms.DataGridTextBoxColumn()
        gridCol4.MappingName = "Company"
        gridCol4.HeaderText = "Company"
        gridCol4.Width = 220
        gridTextBox4 = gridCol4.TextBox
        'add handler
        AddHandler gridTextBox4.DoubleClick, AddressOf datagrid_mydoubleclick
        'add col1 to columns of datagridtablestyle
        dataGridTS.GridColumnStyles.Add(gridCol4)

        gridCol5 = New System.Windows.Forms.DataGridTextBoxColumn()
        gridCol5.MappingName = "Lastname"
        gridCol5.HeaderText = "LastName"
        gridCol5.Width = 93
        gridTextBox5 = gridCol5.TextBox
        'add handler
        AddHandler gridTextBox5.DoubleClick, AddressOf datagrid_mydoubleclick
        'add col1 to columns of datagridtablestyle
        dataGridTS.GridColumnStyles.Add(gridCol5)

        gridCol6 = New System.Windows.Forms.DataGridTextBoxColumn()
        gridCol6.MappingName = "Firstname"
        gridCol6.HeaderText = "FirstName"
        gridCol6.Width = 93
        gridTextBox6 = gridCol6.TextBox
        'add handler
        AddHandler gridTextBox6.DoubleClick, AddressOf datagrid_mydoubleclick
        'add col1 to columns of datagridtablestyle
        dataGridTS.GridColumnStyles.Add(gridCol6)

        gridCol7 = New System.Windows.Forms.DataGridTextBoxColumn()
        gridCol7.MappingName = "TotalforInv"
        gridCol7.HeaderText = "Amount "
        gridCol7.Width = 65
        gridCol7.Alignment = HorizontalAlignment.Right
        gridCol7.Format = "#,###,##0.00"
        gridTextBox7 = gridCol7.TextBox
        'add handler
        AddHandler gridTextBox7.DoubleClick, AddressOf datagrid_mydoubleclick
        'add col1 to columns of datagridtablestyle
        dataGridTS.GridColumnStyles.Add(gridCol7)

        ' set the datagrid tablestyle property to your new style
        DataGrid1.TableStyles.Clear()
        ' New style and column objects are built on every query, and clearing first leaves only
        ' this style applied to the grid.
        DataGrid1.TableStyles.Add(dataGridTS)
        ' set the datagrid datasource
        DataGrid1.DataSource = datINVOICE
        DataGrid1.Refresh()

	End Sub
    ''' <summary>
    ''' Does the same as the Select button, for a double-click inside any grid cell's edit box.
    ''' </summary>
    Private Sub datagrid_mydoubleclick(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            If datINVOICE.Rows.Count > 0 Then
                g_invno = datINVOICE.Rows(DataGrid1.CurrentRowIndex).Item("InvoiceNum")
                Me.Close()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Runs before the focused control handles the key, so Escape closes the form from any field.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' WParam carries the virtual-key code.
        Dim KeyCode As Long = msg.WParam.ToInt32()

        If KeyCode >= Keys.A And KeyCode <= Keys.Z Then

        End If
        If KeyCode = Keys.Space Or KeyCode = Keys.Back Then 'space or backspace

        End If
        If KeyCode = Keys.Enter Then 'return

        End If
        ' Returning True marks the key as handled so no control processes it further.
        If KeyCode = Keys.Escape Then
            'escape
            Me.Close()
            Return True
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)

    End Function

	''' <summary>
	''' skipflag starts True so that no query runs before Activated has filled the combos.
	''' </summary>
	Private Sub frmSELECTINVOICE_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		actwin = False
		skipflag = True

        ' Removing the columns as well as the rows lets the first Fill create columns from the
        ' query aliases.
        datINVOICE.Clear()
        datINVOICE.Columns.Clear()
	End Sub
	''' <summary>
	''' Selecting the whole text on entry lets a typed date replace the old one.
	''' </summary>
	Private Sub txtDATEFROM_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtDATEFROM.Enter
		txtDATEFROM.SelectionStart = 0
		txtDATEFROM.SelectionLength = Len(txtDATEFROM.Text)
	End Sub
	Private Sub txtDATETO_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtDATETO.Enter
		txtDATETO.SelectionStart = 0
		txtDATETO.SelectionLength = Len(txtDATETO.Text)
	End Sub
	Private Sub optSHOWALL_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optSHOWALL.CheckedChanged
        ' CheckedChanged fires for the option losing the check as well, so querying only on the
        ' checked one runs DOQUERY once per change.
        If optSHOWALL.Checked = True Then DOQUERY()
	End Sub
	Private Sub optSHOWUNPAID_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optSHOWUNPAID.CheckedChanged
        If optSHOWUNPAID.Checked = True Then DOQUERY()
	End Sub
	Private Sub optSHOWPAID_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optSHOWPAID.CheckedChanged
        If optSHOWPAID.Checked = True Then DOQUERY()
	End Sub
    ''' <summary>
    ''' Toggles between the preset combo and the free date boxes without querying; the boxes keep
    ''' the range last filled from the combo, and cmdSPECDATE runs the query.
    ''' </summary>
    Private Sub chkSPECDATE_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSPECDATE.CheckedChanged
        If chkSPECDATE.CheckState = CheckState.Checked Then
            cboDATE.Visible = False
            txtDATEFROM.Visible = True
            txtDATETO.Visible = True
            lblDASH.Visible = True
            cmdSPECDATE.Visible = True
            txtDATEFROM.Focus()
        Else
            cboDATE.Visible = True
            txtDATEFROM.Visible = False
            txtDATETO.Visible = False
            lblDASH.Visible = False
            cmdSPECDATE.Visible = False
            cboDATE.Focus()
        End If
    End Sub
    ''' <summary>
    ''' DOQUERY uses the typed dates only when both parse as dates; otherwise no date filter is
    ''' applied.
    ''' </summary>
    Private Sub cmdSPECDATE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSPECDATE.Click
        DOQUERY()
    End Sub
    ''' <summary>
    ''' Runs for both checking and unchecking, since each state gives a different HIDEINVOICE
    ''' filter.
    ''' </summary>
    Private Sub chkHideFlagged_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkHideFlagged.CheckedChanged
        DOQUERY()
    End Sub

End Class
