''' <summary>
''' The envelope and label job: frmENVELOPE's Print through frmPRINT to the PDF printer.
''' </summary>
Public Class EnvelopeTests
    Inherits JobTest

    <Fact>
    Public Sub EnvelopeHoldsTheTypedAddressAndTheReturnAddress()
        ' The return address is taken from these shared globals, not from the form, so they are
        ' set before the form is built.
        basMAIN.g_my_company = "Acme Barns"
        basMAIN.g_my_address = "12 Mill Road"
        basMAIN.g_my_city = "Springfield" : basMAIN.g_my_state = "IL" : basMAIN.g_my_zip = "62701"
        Dim f As New frmENVELOPE
        f.Show()
        ' DoEvents lets the shown form finish its load handling before its boxes are filled.
        Application.DoEvents()
        f.optENVELOPE.Checked = True
        f.txtNAME.Text = "Jane Doe"
        f.txtADDRESS1.Text = "4 Elm Street"
        f.txtADDRESS2.Text = ""
        f.txtCSZ.Text = "Peoria IL 61602"
        f.txtATTENTION.Text = "ATT: Billing"
        f.chkSHOWATT.CheckState = CheckState.Checked
        ' PrintedText runs the click and returns what reached the PDF printer as text; each
        ' expected line is checked only by containment, so their order is not tested.
        Dim text As String = PrintedText(Sub() f.cmdPRINT.PerformClick())
        For Each line As String In {"Acme Barns", "12 Mill Road", "Springfield IL 62701", "Jane Doe", "ATT: Billing", "4 Elm Street", "Peoria IL 61602"}
            Assert.Contains(line, text)
        Next
        f.Close()
        ' Read after Close, the ini file's ENVELOPE section must hold the typed name.
        Assert.Equal("Jane Doe", INI_GET(basMAIN.g_inifile, "ENVELOPE", "NAME"))
    End Sub

    <Fact>
    Public Sub LabelsForAllHoldEachActiveContactOnce()
        ' The three rows cover INACTIVE 'N', NULL (still printed) and 'Y' (left out).
        basMAIN.execute_sql("INSERT INTO CONTACTS (CONTACT_ID, FIRSTNAME, LASTNAME, TYPE, INACTIVE, CITY) VALUES (1, 'Ann', 'Active', 'P', 'N', 'Peoria')")
        basMAIN.execute_sql("INSERT INTO CONTACTS (CONTACT_ID, FIRSTNAME, LASTNAME, TYPE, INACTIVE, COMPANY) VALUES (2, 'Bob', 'Builder', 'B', NULL, 'Barn Co')")
        basMAIN.execute_sql("INSERT INTO CONTACTS (CONTACT_ID, FIRSTNAME, LASTNAME, TYPE, INACTIVE) VALUES (3, 'Gone', 'Away', 'P', 'Y')")
        Dim f As New frmENVELOPE
        f.Show()
        Application.DoEvents()
        f.optLABEL.Checked = True
        f.chkPRINT_LABEL_ALL.CheckState = CheckState.Checked
        Dim text As String = PrintedText(Sub() f.cmdPRINT.PerformClick())
        f.Close()
        ' Counting matches, rather than Contains, shows that each active contact prints exactly
        ' once.
        Assert.Equal(1, System.Text.RegularExpressions.Regex.Matches(text, "Ann Active").Count)
        Assert.Equal(1, System.Text.RegularExpressions.Regex.Matches(text, "Barn Co").Count)
        Assert.DoesNotContain("Gone", text)
    End Sub
End Class
