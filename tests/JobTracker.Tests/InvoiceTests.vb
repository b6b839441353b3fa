''' <summary>
''' The invoice jobs through frmINVOICE and the dialogs it opens: enter and save, open and mark,
''' the summary report, print, and time billing.
''' </summary>
Public Class InvoiceTests
    Inherits JobTest

    Public Sub New()
        Rows("INSERT INTO CONTACTS (CONTACT_ID, TYPE, COMPANY, LASTNAME, FIRSTNAME, ADDRESS1, CITY, STATE, ZIP, WORKPHONE, INACTIVE) " &
             "VALUES (7, 'B', 'Acme Barns', 'Doe', 'Jane', '4 Elm Street', 'Peoria', 'IL', '61602', '309-555-0100', 'N')")
        ' The contact picker opens on business contacts, as last chosen there.
        INI_SAVE(basMAIN.g_inifile, "CONFIG", "ALL_GROUPS", "B")
        ' No logo, as MAIN reads an unset one from JTCONFIG.INI.
        basMAIN.g_my_companylogo = ""
    End Sub

    ''' <summary>
    ''' Answers frmSELECTCONTACT as its pick does: g_contact_id set, the form closed.
    ''' </summary>
    Private Shared Function PickContact(ByVal id As Integer) As Func(Of Form, Boolean)
        Return Function(f As Form)
                   If Not TypeOf f Is frmSELECTCONTACT Then Return False
                   basMAIN.g_contact_id = id
                   f.Close()
                   Return True
               End Function
    End Function

    ''' <summary>
    ''' Fills frmADDLINEITEM's boxes (Nothing leaves a box as it is) and clicks OK.
    ''' </summary>
    Private Shared Function LineItem(ByVal qty As String, ByVal description As String, ByVal price As String, Optional ByVal hours As Boolean = False) As Func(Of Form, Boolean)
        Return Function(f As Form)
                   Dim li As frmADDLINEITEM = TryCast(f, frmADDLINEITEM)
                   If li Is Nothing Then Return False
                   If qty IsNot Nothing Then li.txtQTY.Text = qty
                   If description IsNot Nothing Then li.txtDESCRIPTION.Text = description
                   If price IsNot Nothing Then li.txtUNITPRICE.Text = price
                   li.chkHOURS.Checked = hours
                   li.cmdOK.PerformClick()
                   Return True
               End Function
    End Function

    ''' <summary>
    ''' An invoice row with every column the invoice form's save writes, and its lines.
    ''' </summary>
    Private Shared Sub AddInvoice(ByVal invno As Integer, ByVal contact As Integer, ByVal invdate As Date, ByVal paid As String, ByVal hidden As String, ByVal ParamArray lines() As Double)
        Dim total As Double = 0
        For i As Integer = 0 To lines.Length - 1
            Rows(String.Format("INSERT INTO INVDETAILS (INVNO, QTY, UNIT, DESCRIPTION, UNITPRICE, TOTALPRICE, LIPOSITION) VALUES ({0}, 1, '', 'Item {1}', {2}, {2}, {1})", invno, i + 1, lines(i)))
            total += lines(i)
        Next
        Rows(String.Format("INSERT INTO INVOICE (INVNO, CONTACT_ID, CONTACT_TYPE, INVDATE, INVNAME, PAYTERMS, SALESCODE, SALESCOMM, SUBTOTAL, SHIPPING, TAXPCT, TAX, TOTALAMOUNT, " &
                           "NOTESTITLE, NOTES, SIGNED, WORKORDER, LEAVETOTALBLANK, PRINTED, PAID, HIDEINVOICE, ATTACHTC) VALUES ({0}, {1}, 'B', '{2:yyyy-MM-dd} 00:00:00', '', 'COD', '--', 0, {3}, 0, 0, 0, {3}, " &
                           "'(No Notes)', '', 'N', '0', 'N', 'N', '{4}', '{5}', '')", invno, contact, invdate, total, paid, hidden))
    End Sub

    Private Shared Function NewInvoiceForm() As frmINVOICE
        Dim f As New frmINVOICE
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    <Fact>
    Public Sub EnteredInvoiceIsSavedWithTheNextNumberItsLinesTotalsAndNotes()
        Rows("INSERT INTO INVOICE (INVNO, CONTACT_ID, INVDATE, TOTALAMOUNT, PAID) VALUES (41, 7, '2026-01-05 00:00:00', 10, 'N')")
        Rows("INSERT INTO INVOICE (INVNO, CONTACT_ID, INVDATE, TOTALAMOUNT, PAID) VALUES (600, 7, '2026-01-06 00:00:00', 10, 'N')")
        INI_SAVE(basMAIN.g_inifile, "CONFIG", "SECONDRANGE", "Y")
        Dim f As frmINVOICE = NewInvoiceForm()
        ' A click into the empty line grid does no harm.
        f.DataGrid1.Focus()
        Modal.Run(Sub() f.cmdSELECTCUST.PerformClick(), PickContact(7))
        Assert.Equal("Acme Barns", f.lblCOMPANYNAME.Text)
        Modal.Run(Sub() f.cmdADDLINEITEM.PerformClick(), LineItem("2", "Fence posts", "30"))
        Modal.Run(Sub() f.cmdADDLINEITEM.PerformClick(), LineItem("1", "Gate", "99"))
        Modal.Run(Sub() f.cmdADDLINEITEM.PerformClick(), LineItem("4", "Labour", "40", True))
        ' Click the first line's description and edit it to three posts; click the gate, remove it.
        f.DataGrid1.CurrentCell = New DataGridCell(0, 2)
        Modal.Run(Sub() f.cmdEDITLINEITEM.PerformClick(), LineItem("3", Nothing, Nothing))
        ' An edit with a price that is no number is refused and leaves the line as it was.
        Modal.Run(Sub() f.cmdEDITLINEITEM.PerformClick(),
                  Function(d As Form)
                      Dim li As frmADDLINEITEM = TryCast(d, frmADDLINEITEM)
                      If li Is Nothing Then Return False
                      li.txtQTY.Text = "5"
                      li.txtDESCRIPTION.Text = "Posts"
                      li.txtUNITPRICE.Text = "thirty"
                      ' The error shows; the user closes the dialog.
                      Try
                          li.cmdOK.PerformClick()
                      Catch ex As Exception
                      End Try
                      li.cmdCLOSE.PerformClick()
                      Return True
                  End Function)
        f.DataGrid1.CurrentCell = New DataGridCell(1, 2)
        f.cmdREMLINEITEM.PerformClick()
        ' A cleared shipping box counts as none.
        TypeAndLeave(f.txtSHIPPING, "", f.txtORDER_NO)
        Assert.Equal(Format(250, "Currency"), f.lblTOTAL.Text)
        TypeAndLeave(f.txtTAXPCT, "5", f.txtSHIPPING)
        TypeAndLeave(f.txtSHIPPING, "12.5", f.txtORDER_NO)
        Assert.Equal(Format(250, "Currency"), f.lblSUBTOTAL.Text)
        Assert.Equal(Format(275, "Currency"), f.lblTOTAL.Text)
        f.cboNOTESTITLE.SelectedIndex = 2
        TypeAndLeave(f.txtNOTES, "Cheque to Acme Barns", f.txtORDER_NO)
        ' An unsaved invoice cannot be hidden.
        f.chkHIDEINVOICE.Focus()
        Application.DoEvents()
        Modal.Run(Sub() f.chkHIDEINVOICE.Checked = True)
        Assert.Equal("Cannot mark this field on a new invoice!", Modal.Messages.Single())
        Assert.False(f.chkHIDEINVOICE.Checked)
        Modal.Run(Sub() f.MENU_SAVE.PerformClick())
        Assert.Equal("Invoice #42 Saved", Modal.Messages.Single())

        Dim inv As DataRow = Rows("SELECT * FROM INVOICE WHERE INVNO = 42").Rows(0)
        Assert.Equal(7, CInt(inv("CONTACT_ID")))
        Assert.Equal({250.0, 12.5, 12.5, 275.0}, {CDbl(inv("SUBTOTAL")), CDbl(inv("SHIPPING")), CDbl(inv("TAX")), CDbl(inv("TOTALAMOUNT"))})
        Assert.Equal("Cheque to Acme Barns", inv("NOTES"))
        Dim lines As DataTable = Rows("SELECT QTY, UNIT, DESCRIPTION, TOTALPRICE FROM INVDETAILS WHERE INVNO = 42 ORDER BY LIPOSITION")
        Assert.Equal({"3||Fence posts|90", "4|Hrs|Labour|160"}, lines.Rows.Cast(Of DataRow).Select(Function(r) String.Join("|", r.ItemArray)).ToArray())
        Assert.Equal("Cheque to Acme Barns", Rows("SELECT MISC_INFO FROM MISC_INFO WHERE MISC_KEY = 'Payment Details'").Rows(0)(0))

        ' A new invoice in the second range is numbered over all invoices; its notes title brings
        ' back the kept text.
        f.MENU_NEW.PerformClick()
        f.cboNOTESTITLE.SelectedIndex = 1
        Assert.Equal("", f.txtNOTES.Text)
        f.cboNOTESTITLE.SelectedIndex = 2
        Assert.Equal("Cheque to Acme Barns", f.txtNOTES.Text)
        ' The new invoice has no customer until one is picked.
        Modal.Run(Sub() f.MENU_SAVE.PerformClick())
        Assert.Equal("Please select a customer", Modal.Messages.Single())
        Modal.Run(Sub() f.cmdSELECTCUST.PerformClick(), PickContact(7))
        ' A blank tax box is no tax.
        f.txtTAXPCT.Text = ""
        Assert.True(f.chkUSESECOND.Visible)
        f.chkUSESECOND.Checked = True
        Modal.Run(Sub() f.MENU_SAVE.PerformClick())
        Assert.Equal("Invoice #601 Saved", Modal.Messages.Single())
        Assert.Equal(0.0, CDbl(Rows("SELECT TAXPCT FROM INVOICE WHERE INVNO = 601").Rows(0)(0)))
        f.Close()
    End Sub

    ''' <summary>
    ''' The invoice numbers frmSELECTINVOICE lists, top to bottom.
    ''' </summary>
    Private Shared Function Listed(ByVal s As frmSELECTINVOICE) As String
        Return String.Join(",", CType(s.DataGrid1.DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) r("InvoiceNum").ToString()))
    End Function

    <Fact>
    Public Sub InvoiceListIsFilteredTheOnePickedIsLoadedAndPaidAndHideAreWritten()
        Rows("INSERT INTO CONTACTS (CONTACT_ID, TYPE, COMPANY, LASTNAME, FIRSTNAME, ZIP, INACTIVE) VALUES (8, 'B', 'Bolt Mills', 'Roe', 'Ann', '61603', 'N')")
        Dim y As Integer = Year(Today)
        AddInvoice(10, 7, New Date(y, 3, 2), "N", "", 60, 40)
        AddInvoice(11, 8, New Date(y, 4, 5), "Y", "", 50)
        AddInvoice(12, 7, New Date(y - 1, 6, 1), "N", "", 70)
        AddInvoice(13, 7, New Date(y, 5, 1), "N", "Y", 30)
        Dim f As frmINVOICE = NewInvoiceForm()
        Dim seen As New List(Of String)
        Modal.Run(Sub() f.MENU_GET.PerformClick(),
                  Function(form As Form)
                      Dim s As frmSELECTINVOICE = TryCast(form, frmSELECTINVOICE)
                      If s Is Nothing Then Return False
                      WhenListed(s, Sub()
                          ' This year's invoices, then with the hidden ones, then all dates, paid,
                          ' unpaid, one customer, a range of dates.
                          seen.Add(Listed(s) & " " & s.lblTOTALGROSS.Text)
                          s.chkHideFlagged.Checked = True
                          seen.Add(Listed(s))
                          s.chkHideFlagged.Checked = False
                          s.cboDATE.SelectedIndex = 0
                          seen.Add(Listed(s))
                          s.optSHOWPAID.Checked = True
                          seen.Add(Listed(s))
                          s.optSHOWUNPAID.Checked = True
                          seen.Add(Listed(s) & " " & s.lblTOTALGROSS.Text)
                          s.optSHOWALL.Checked = True
                          s.cboCUSTOMER.SelectedIndex = s.cboCUSTOMER.Items.IndexOf("Acme Barns/Jane Doe")
                          seen.Add(Listed(s))
                          s.cboCUSTOMER.SelectedIndex = 0
                          s.chkSPECDATE.Checked = True
                          ' A start that is no date filters no dates.
                          s.txtDATEFROM.Text = "the first"
                          s.cmdSPECDATE.PerformClick()
                          seen.Add(Listed(s))
                          ' A range with no invoices; a click into the empty list does no harm.
                          s.txtDATEFROM.Text = "1/1/" & y
                          s.txtDATETO.Text = "1/2/" & y
                          s.cmdSPECDATE.PerformClick()
                          s.DataGrid1.Focus()
                          seen.Add(Listed(s))
                          s.txtDATEFROM.Text = "3/1/" & y
                          s.txtDATETO.Text = "4/30/" & y
                          s.cmdSPECDATE.PerformClick()
                          seen.Add(Listed(s))
                          ' The second row, invoice 10, is clicked and selected.
                          s.DataGrid1.CurrentCell = New DataGridCell(1, 2)
                          s.cmdSELECT.PerformClick()
                      End Sub)
                      Return True
                  End Function)
        Assert.Equal({"11,10 Total Receivables: $150.00", "13,11,10", "11,10,12", "11", "10,12 Uncollected Receivables: $170.00", "10,12", "11,10,12", "", "11,10"}, seen.ToArray())
        Assert.Equal("10", f.lblINVNO.Text)
        Assert.Equal("Acme Barns", f.lblCOMPANYNAME.Text)
        Assert.Equal({"Item 1", "Item 2"}, basMAIN.g_myarray.Rows.Cast(Of DataRow).Select(Function(r) r("DESCRIPTION").ToString()).ToArray())
        Assert.Equal(Format(100, "Currency"), f.lblTOTAL.Text)

        ' Ticking Paid and Hide writes them at once.
        For Each box As CheckBox In {f.chkPAID, f.chkHIDEINVOICE}
            box.Focus()
            Application.DoEvents()
            box.Checked = True
        Next
        Dim inv As DataRow = Rows("SELECT PAID, HIDEINVOICE FROM INVOICE WHERE INVNO = 10").Rows(0)
        Assert.Equal({"Y", "Y"}, {inv("PAID"), inv("HIDEINVOICE")})

        ' With its second line removed, it is saved again under its own number.
        f.DataGrid1.CurrentCell = New DataGridCell(1, 2)
        f.cmdREMLINEITEM.PerformClick()
        Modal.Run(Sub() f.MENU_SAVE.PerformClick())
        Assert.Equal("Invoice #10 Saved", Modal.Messages.Single())
        Assert.Equal("Item 1", Rows("SELECT DESCRIPTION FROM INVDETAILS WHERE INVNO = 10").Rows.Cast(Of DataRow).Single()(0))
        Assert.Equal(1, Rows("SELECT * FROM INVOICE WHERE INVNO = 10").Rows.Count)
        f.Close()
    End Sub

    ''' <summary>
    ''' Runs action on frmSELECTINVOICE once its Activated handler has filled the lists and run the
    ''' first query. A timer polls for it, so that the handler, which calls DoEvents, is never
    ''' waited on from inside itself; after ten seconds the dialog is closed.
    ''' </summary>
    Private Shared Sub WhenListed(ByVal s As frmSELECTINVOICE, ByVal action As Action)
        Dim t As New Timer With {.Interval = 50}
        Dim ticks As Integer = 0
        AddHandler t.Tick, Sub()
                               ticks += 1
                               If s.cboDATE.SelectedIndex <> 2 AndAlso ticks < 200 Then Return
                               t.Stop()
                               ' A step that fails closes the dialog, so that the list asserted shows it.
                               Try
                                   If ticks < 200 Then action() Else s.Close()
                               Catch
                                   s.Close()
                               End Try
                           End Sub
        t.Start()
    End Sub

    <Fact>
    Public Sub SummaryReportPrintsTheListedInvoicesAndTheirTotal()
        Rows("INSERT INTO CONTACTS (CONTACT_ID, TYPE, COMPANY, LASTNAME, FIRSTNAME, ZIP, INACTIVE) VALUES (8, 'B', 'Bolt Mills', 'Roe', 'Ann', '61603', 'N')")
        Dim y As Integer = Year(Today)
        AddInvoice(301, 7, New Date(y, 3, 2), "N", "", 60, 40)
        AddInvoice(302, 8, New Date(y, 4, 5), "Y", "", 50.5)
        AddInvoice(303, 7, New Date(y, 5, 1), "N", "Y", 30)
        AddInvoice(304, 7, New Date(y - 1, 6, 1), "N", "", 70)
        Dim f As frmINVOICE = NewInvoiceForm()
        Dim text As String = PrintedText(Sub() f.MENU_GET.PerformClick(),
                                         Function(form As Form)
                                             Dim s As frmSELECTINVOICE = TryCast(form, frmSELECTINVOICE)
                                             If s Is Nothing Then Return False
                                             ' Clicked from the dialog's own loop, so that the windows
                                             ' the print opens are answered in turn.
                                             WhenListed(s, Sub()
                                                               s.cmdPRINT.PerformClick()
                                                               s.cmdCANCEL.PerformClick()
                                                           End Sub)
                                             Return True
                                         End Function)
        f.Close()
        Assert.Contains("Invoice Summary Report", text)
        For Each listed As String In {"301", "Acme Barns", "100.00", "302", "Bolt Mills", "50.50", "Invoice Totals: " & FormatCurrency(150.5)}
            Assert.Contains(listed, text)
        Next
        Assert.DoesNotContain("303", text)
        Assert.DoesNotContain("304", text)
    End Sub

    ''' <summary>
    ''' Opens an invoice in frmINVOICE through Get, as the top row of this year's list.
    ''' </summary>
    Private Shared Sub GetInvoice(ByVal f As frmINVOICE)
        Modal.Run(Sub() f.MENU_GET.PerformClick(),
                  Function(form As Form)
                      Dim s As frmSELECTINVOICE = TryCast(form, frmSELECTINVOICE)
                      If s Is Nothing Then Return False
                      WhenListed(s, Sub() s.cmdSELECT.PerformClick())
                      Return True
                  End Function)
    End Sub

    <Fact>
    Public Sub PrintedInvoiceHoldsItsNumberLinesAndTotalAsChosenAndKeepsThePrinter()
        AddInvoice(42, 7, New Date(Year(Today), 3, 2), "N", "", 60, 40)
        basMAIN.g_my_company = "Fence and Gate Co"
        basMAIN.g_my_companylogo = dir & "/logo.png"
        Using logo As New Drawing.Bitmap(40, 20)
            logo.Save(basMAIN.g_my_companylogo, Drawing.Imaging.ImageFormat.Png)
        End Using
        Dim f As frmINVOICE = NewInvoiceForm()
        GetInvoice(f)
        ' An in-house copy with unit prices (a choice kept for the customer) and a signature
        ' line, printed to the printer picked in the dialog.
        Dim text As String = PrintedText(Sub() f.MENU_PRINT.PerformClick(),
                                         Function(form As Form)
                                             Dim p As frmPRINTINV = TryCast(form, frmPRINTINV)
                                             If p Is Nothing Then Return False
                                             p.BeginInvoke(Sub()
                                                               p.RadioButton2.Checked = True
                                                               p.chkSHOWSIG.Checked = True
                                                               p.cboSELPRINTER.Text = "PDF"
                                                               p.chkDONT_SHOW_UNIT.Focus()
                                                               p.chkDONT_SHOW_UNIT.Checked = False
                                                               p.cmdPRINT.PerformClick()
                                                               p.cmdCLOSE.PerformClick()
                                                           End Sub)
                                             Return True
                                         End Function)
        f.Close()
        Assert.Empty(Modal.Messages)
        For Each printed As String In {"Fence and Gate Co", "Invoice No. 42", "Acme Barns", "Unit Price", "Item 1", "60.00", "Item 2", "40.00", "TOTAL:", "$100.00", "In-House Copy", "Signed:"}
            Assert.Contains(printed, text)
        Next
        Assert.Equal("PDF", INI_GET(basMAIN.g_inifile, "CONFIG", "DEFAULT_PRINTER"))
        Assert.Equal("N", Rows("SELECT DONTSHOWUNIT FROM CONTACTS WHERE CONTACT_ID = 7").Rows(0)(0))
    End Sub

    <Fact>
    Public Sub HoursPerPhaseOfTheRangeBecomeLinesAndPrintWithTheTimeLog()
        Dim y As Integer = Year(Today)
        Rows("INSERT INTO TIMECLOCK_PROJECTS (CONTACT_ID, PROJECT, PROJECT_COST) VALUES (7, 'Barn roof', 900)")
        Rows("INSERT INTO TIMECLOCK_PROJECT_PHASES (CONTACT_ID, PROJECT, PROJECT_PHASE, PHASE_ORDER, COST, RATE, EST_HOURS, PHASE_COMPLETE, PHASE_PAID) VALUES (7, 'Barn roof', 'Roofing', 2, 500, 55, 8, 0, 0)")
        Rows("INSERT INTO TIMECLOCK_PROJECT_PHASES (CONTACT_ID, PROJECT, PROJECT_PHASE, PHASE_ORDER, COST, RATE, EST_HOURS, PHASE_COMPLETE, PHASE_PAID) VALUES (7, 'Barn roof', 'Framing', 1, 400, 40, 10, 0, 0)")
        ' Work id, phase, day worked counted from March 1, service, hours; the last is in April.
        Dim entries()() As Object = {New Object() {1, "Framing", 2, "Set rafters", 2}, New Object() {2, "Framing", 3, "Braced walls", 1.5},
                                     New Object() {3, "Roofing", 10, "Laid shingles", 2.25}, New Object() {4, "Framing", 40, "Trimmed eaves", 2}}
        For Each e As Object() In entries
            Rows(String.Format("INSERT INTO TIMECLOCK (WORK_ID, CONTACT_ID, PROJECT, PROJECT_PHASE, WORK_TIME, DATE_WORKED, DATE_DOW, TIME_START, TIME_END, WORK_COMPLETED, RATE_PER_HOUR, HOURS) " &
                               "VALUES ({0}, 7, 'Barn roof', '{1}', '{2:yyyyMMdd}08:00', #{2:M/d/yyyy}#, '{2:ddd}', '08:00 AM', '10:00 AM', '{3}', 0, {4})",
                               e(0), e(1), New Date(y, 3, 1).AddDays(CInt(e(2)) - 1), e(3), e(4)))
        Next
        Dim f As frmINVOICE = NewInvoiceForm()
        Modal.Run(Sub() f.cmdSELECTCUST.PerformClick(), PickContact(7))
        ' March's hours of the project, all phases.
        Modal.Run(Sub() f.cmdTIMECLOCK.PerformClick(),
                  Function(form As Form)
                      Dim t As frmTIMECLOCK_PRINT = TryCast(form, frmTIMECLOCK_PRINT)
                      If t Is Nothing Then Return False
                      t.cboProject.SelectedIndex = t.cboProject.Items.IndexOf("Barn roof")
                      t.optDATERANGE.Checked = True
                      t.txtDATEFROM.Text = "3/1/" & y
                      t.txtDATETO.Text = "3/31/" & y
                      t.cmdIMPORT.PerformClick()
                      Return True
                  End Function)
        Assert.Equal({"3.5|Hrs|Framing|40|140", "2.25|Hrs|Roofing|55|123.75"},
                     basMAIN.g_myarray.Rows.Cast(Of DataRow).Select(Function(r) String.Join("|", r("QTY"), r("UNIT"), r("DESCRIPTION"), r("UNITPRICE"), r("TOTALPRICE"))).ToArray())
        Assert.Equal(Format(263.75, "Currency"), f.lblSUBTOTAL.Text)
        Assert.StartsWith("For Date Range: 3/1/" & y & " - 3/31/" & y, f.txtNOTES.Text)
        ' The imported lines can be picked like any other.
        f.DataGrid1.CurrentCell = New DataGridCell(1, 2)
        Assert.Equal("1", f.lblBOOKMARK.Text)
        Modal.Run(Sub() f.MENU_SAVE.PerformClick())

        ' The printed invoice carries the time log of the range.
        Dim text As String = PrintedText(Sub() f.MENU_PRINT.PerformClick(),
                                         Function(form As Form)
                                             Dim p As frmPRINTINV = TryCast(form, frmPRINTINV)
                                             If p Is Nothing Then Return False
                                             Assert.True(p.chkAPPENDTIMECLOCK.Checked)
                                             p.BeginInvoke(Sub()
                                                               p.cboSELPRINTER.Text = "PDF"
                                                               p.cmdPRINT.PerformClick()
                                                               p.cmdCLOSE.PerformClick()
                                                           End Sub)
                                             Return True
                                         End Function)
        f.Close()
        Assert.Empty(Modal.Messages)
        For Each printed As String In {"Invoice No. 1", "Framing", "Roofing", "$263.75", "Services Performed for Date Range:3/1/" & y, "Set rafters", "Braced walls", "Laid shingles", "Phase Summary"}
            Assert.Contains(printed, text)
        Next
        Assert.DoesNotContain("Trimmed eaves", text)
    End Sub
End Class
