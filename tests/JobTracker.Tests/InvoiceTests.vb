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
    ''' Types into a box and moves on, so its LostFocus handler runs.
    ''' </summary>
    Private Shared Sub TypeInto(ByVal box As TextBox, ByVal text As String, ByVal [next] As Control)
        box.Focus()
        Application.DoEvents()
        box.Text = text
        [next].Focus()
        Application.DoEvents()
    End Sub

    Private Function NewInvoiceForm() As frmINVOICE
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
        Modal.Run(Sub() f.cmdSELECTCUST.PerformClick(), PickContact(7))
        Assert.Equal("Acme Barns", f.lblCOMPANYNAME.Text)
        Modal.Run(Sub() f.cmdADDLINEITEM.PerformClick(), LineItem("2", "Fence posts", "30"))
        Modal.Run(Sub() f.cmdADDLINEITEM.PerformClick(), LineItem("1", "Gate", "99"))
        Modal.Run(Sub() f.cmdADDLINEITEM.PerformClick(), LineItem("4", "Labour", "40", True))
        ' Click the first line's description and edit it to three posts; click the gate, remove it.
        f.DataGrid1.CurrentCell = New DataGridCell(0, 2)
        Modal.Run(Sub() f.cmdEDITLINEITEM.PerformClick(), LineItem("3", Nothing, Nothing))
        f.DataGrid1.CurrentCell = New DataGridCell(1, 2)
        f.cmdREMLINEITEM.PerformClick()
        TypeInto(f.txtTAXPCT, "5", f.txtSHIPPING)
        TypeInto(f.txtSHIPPING, "12.5", f.txtORDER_NO)
        Assert.Equal(Format(250, "Currency"), f.lblSUBTOTAL.Text)
        Assert.Equal(Format(275, "Currency"), f.lblTOTAL.Text)
        f.cboNOTESTITLE.SelectedIndex = 2
        TypeInto(f.txtNOTES, "Cheque to Acme Barns", f.txtORDER_NO)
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
        Modal.Run(Sub() f.cmdSELECTCUST.PerformClick(), PickContact(7))
        Assert.True(f.chkUSESECOND.Visible)
        f.chkUSESECOND.Checked = True
        Modal.Run(Sub() f.MENU_SAVE.PerformClick())
        Assert.Equal("Invoice #601 Saved", Modal.Messages.Single())
        f.Close()
    End Sub
End Class
