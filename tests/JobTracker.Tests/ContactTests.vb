''' <summary>
''' The contact jobs through frmCONTACTS and the dialogs it opens: add, edit, load and make
''' inactive; groups; special dates; the contact picker; import; the contact sheet.
''' </summary>
Public Class ContactTests
    Inherits JobTest

    ''' <summary>
    ''' Types text into a box and leaves it for the next one, as a user tabbing through does.
    ''' </summary>
    Private Shared Sub TypeAndLeave(ByVal box As TextBox, ByVal text As String, ByVal nextbox As Control)
        box.Focus()
        Application.DoEvents()
        box.Text = text
        nextbox.Focus()
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Opens frmCONTACTS as the Contacts button does, on g_contact_id (new when 0 or less).
    ''' </summary>
    Private Shared Function OpenContacts(ByVal id As Integer) As frmCONTACTS
        basMAIN.g_contact_id = id
        Dim f As New frmCONTACTS
        f.Show()
        ' The user's click on the window: under the test runner the new window is not made active
        ' by itself, and the form loads in Activated.
        f.Activate()
        Application.DoEvents()
        Return f
    End Function

    <Fact>
    Public Sub ContactIsAddedFormattedEditedLoadedAndMadeInactive()
        INI_SAVE(basMAIN.g_inifile, "CONFIG", "AUTO_FORMAT_CONTACT_FIELDS", "Y")
        Dim f As frmCONTACTS = OpenContacts(0)
        Modal.Run(Sub() f.MENU_SAVE.PerformClick())
        Assert.Equal({"Last Name, First Name, or Company field must have something entered."}, Modal.Messages)
        Assert.Equal(0, Rows("SELECT * FROM CONTACTS").Rows.Count)

        TypeAndLeave(f.txtLASTNAME, "o'brien", f.txtFIRSTNAME)
        TypeAndLeave(f.txtFIRSTNAME, "jane", f.txtHOMEPHONE)
        TypeAndLeave(f.txtHOMEPHONE, "217.555.0100", f.txtCELLPHONE)
        TypeAndLeave(f.txtCELLPHONE, "1 309 555 0199", f.txtADDRESS1)
        TypeAndLeave(f.txtADDRESS1, "12 mill road", f.txtSTATE)
        TypeAndLeave(f.txtSTATE, "il", f.txtZIP)
        Modal.Run(Sub() f.MENU_SAVE.PerformClick())
        Assert.Equal({"Contact Saved."}, Modal.Messages)
        Dim row As DataRow = Rows("SELECT * FROM CONTACTS").Rows(0)
        Assert.Equal("1 O'Brien Jane (217) 555-0100 (309) 555-0199 12 Mill Road IL P N",
                     String.Join(" ", {row("CONTACT_ID"), row("LASTNAME"), row("FIRSTNAME"), row("HOMEPHONE"), row("CELLPHONE"), row("ADDRESS1"), row("STATE"), row("TYPE"), row("INACTIVE")}))

        ' A second contact gets MAX + 1; a business-only one keeps dashes for its names.
        Modal.Run(Sub() f.MENU_NEW.PerformClick())
        f.MENU_BUSINESS.PerformClick()
        TypeAndLeave(f.txtCOMPANY, "acme barns", f.txtWORKPHONE)
        Modal.Run(Sub() f.MENU_SAVE.PerformClick())
        f.Close()
        Assert.Equal("1 O'Brien|2 -------- Acme Barns B", String.Join("|", Rows("SELECT * FROM CONTACTS ORDER BY CONTACT_ID").Rows.Cast(Of DataRow).Select(Function(r) r("CONTACT_ID") & " " & r("LASTNAME") & If(r("TYPE") = "B", " " & r("COMPANY") & " B", ""))))

        ' Loading the first again, editing and saving updates its row.
        f = OpenContacts(1)
        Assert.Equal("O'Brien", f.txtLASTNAME.Text)
        Assert.Equal("(309) 555-0199", f.txtCELLPHONE.Text)
        f.txtNOTES.Text = "Gate code 4411"
        Modal.Run(Sub() f.MENU_SAVE.PerformClick())
        Assert.Equal(2, Rows("SELECT * FROM CONTACTS").Rows.Count)
        Assert.Equal("Gate code 4411", Rows("SELECT * FROM CONTACTS WHERE CONTACT_ID=1").Rows(0)("NOTES"))

        Modal.Run(Sub() f.MENU_DELETE.PerformClick())
        Assert.Equal({"Make Contact Inactive?"}, Modal.Messages)
        Assert.Equal("Y", Rows("SELECT * FROM CONTACTS WHERE CONTACT_ID=1").Rows(0)("INACTIVE"))
        Assert.Equal("", f.txtLASTNAME.Text)
        f.Close()
    End Sub
End Class
