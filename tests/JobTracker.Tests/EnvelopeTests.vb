''' <summary>
''' The envelope and label job: frmENVELOPE's Print through frmPRINT to the PDF printer.
''' </summary>
Public Class EnvelopeTests
    Inherits JobTest

    <Fact>
    Public Sub EnvelopeHoldsTheTypedAddressAndTheReturnAddress()
        basMAIN.g_my_company = "Acme Barns"
        basMAIN.g_my_address = "12 Mill Road"
        basMAIN.g_my_city = "Springfield" : basMAIN.g_my_state = "IL" : basMAIN.g_my_zip = "62701"
        Dim f As New frmENVELOPE
        f.Show()
        Application.DoEvents()
        f.optENVELOPE.Checked = True
        f.txtNAME.Text = "Jane Doe"
        f.txtADDRESS1.Text = "4 Elm Street"
        f.txtADDRESS2.Text = ""
        f.txtCSZ.Text = "Peoria IL 61602"
        f.txtATTENTION.Text = "ATT: Billing"
        f.chkSHOWATT.CheckState = CheckState.Checked
        Dim text As String = PrintedText(Sub() f.cmdPRINT.PerformClick())
        For Each line As String In {"Acme Barns", "12 Mill Road", "Springfield IL 62701", "Jane Doe", "ATT: Billing", "4 Elm Street", "Peoria IL 61602"}
            Assert.Contains(line, text)
        Next
        f.Close()
        Assert.Equal("Jane Doe", INI_GET(basMAIN.g_inifile, "ENVELOPE", "NAME"))
    End Sub
End Class
