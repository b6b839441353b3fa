''' <summary>
''' The settings job (JTCONFIG.INI written by the settings dialog and read back at start) and the
''' INI rules that INI_GET, INI_SAVE and INIDelete rest on, each on an INI file of its own.
''' </summary>
Public Class SettingsTests
    ' A path in a new temp folder, built with "\" as the program builds g_inifile.
    Private Shared Function NewIni() As String
        Dim folder As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
        IO.Directory.CreateDirectory(folder)
        Return folder & "\JTCONFIG.INI"
    End Function

    <Fact>
    Public Sub SettingsDialogSavesWhatTheNextStartReads()
        basMAIN.g_inifile = NewIni()
        ' The logo and the database sit in the settings' own folder, where the file dialog opens.
        Dim folder As String = IO.Path.GetDirectoryName(basMAIN.g_inifile.Replace("\", "/"))
        Using f As New frmIC_SETTINGS
            f.Show()
            Application.DoEvents()
            f.txtMY_COMPANY_NAME.Text = "Acme Barns"
            f.txtMY_ADDRESS.Text = "12 Mill Road"
            f.txtMY_CITY.Text = "Springfield"
            f.txtMY_STATE.Text = "IL"
            f.txtMY_ZIP.Text = "62701"
            f.txtMY_BUSINESSPHONE.Text = "(217) 555-0100"
            f.txtAREACODE.Text = "217"
            f.txtCOMPANY_LOGO.Text = folder & "/logo.bmp"
            f.txtDATABASE_PATH.Text = folder & "/acme.mdb"
            f.chkHIDE_ICPRO_ON_START.CheckState = CheckState.Checked
            f.chkAutoFormatContact.CheckState = CheckState.Checked
            f.chkAUTOMATICALLY_POPUP_TC.CheckState = CheckState.Unchecked
            ' Both pickers cancelled after an earlier pick in their shared file dialog.
            f.OpenFileDialog1.FileName = folder & "/other.bmp"
            Modal.Run(Sub() f.cmdLOGO.PerformClick())
            Modal.Run(Sub() f.cmdSELDATABASE.PerformClick())
            f.cmdOK.PerformClick()
        End Using

        ' Read back the way basMAIN.MAIN reads them at the next start.
        Dim ini As String = basMAIN.g_inifile
        Assert.Equal("Acme Barns", INI_GET(ini, "MYCOMPANY", "COMPANY_NAME"))
        Assert.Equal("12 Mill Road", INI_GET(ini, "MYCOMPANY", "ADDRESS"))
        Assert.Equal("Springfield", INI_GET(ini, "MYCOMPANY", "CITY"))
        Assert.Equal("IL", INI_GET(ini, "MYCOMPANY", "STATE"))
        Assert.Equal("62701", INI_GET(ini, "MYCOMPANY", "ZIP"))
        Assert.Equal("(217) 555-0100", INI_GET(ini, "MYCOMPANY", "BUSINESSPHONE"))
        Assert.Equal("217", INI_GET(ini, "MYCOMPANY", "AREACODE"))
        Assert.Equal(folder & "/logo.bmp", INI_GET(ini, "MYCOMPANY", "COMPANYLOGO"))
        Assert.Equal(folder & "/acme.mdb", INI_GET(ini, "CONFIG", "DATABASE_PATH"))
        Assert.Equal("Y", INI_GET(ini, "CONFIG", "HIDE_ICPRO_ON_START"))
        Assert.Equal("Y", INI_GET(ini, "CONFIG", "AUTO_FORMAT_CONTACT_FIELDS"))
        Assert.Equal("N", INI_GET(ini, "CONFIG", "AUTOPOPUP_TIMECLOCK"))
        Assert.Equal(basMAIN.g_access_cnx & folder & "/acme.mdb", basMAIN.g_database_name)

        ' Reopened, the window shows the ticks as saved, and OK keeps them.
        Using f As New frmIC_SETTINGS
            f.Show()
            Application.DoEvents()
            Assert.Equal(CheckState.Checked, f.chkAutoFormatContact.CheckState)
            f.cmdOK.PerformClick()
        End Using
        Assert.Equal("Y", INI_GET(ini, "CONFIG", "AUTO_FORMAT_CONTACT_FIELDS"))
    End Sub

    <Fact>
    Public Sub KeysAreFoundWithoutCaseListedAndDeleted()
        Dim ini As String = NewIni()
        Assert.Equal("P", INI_GET(ini, "CONFIG", "G_TYPE", "P"))
        IO.File.WriteAllText(ini.Replace("\", "/"), "[Envelope]" & vbCrLf & " name = Jane Doe " & vbCrLf)
        INI_SAVE(ini, "CONFIG", "G_TYPE", "C")
        INI_SAVE(ini, "envelope", "CSZ", "Springfield, IL")
        INI_SAVE(ini, "config", "g_type", "A")
        INI_SAVE(ini, "ENVELOPE", "ATTENTION", New String("x"c, 1500))

        Assert.Equal("Jane Doe", INI_GET(ini, "ENVELOPE", "NAME"))
        Assert.Equal("A", INI_GET(ini, "Config", "G_Type"))
        Assert.Equal("none", INI_GET(ini, "CONFIG", "DEFAULTGROUP", "none"))
        Assert.Equal("none", INI_GET(ini, "MYCOMPANY", "ZIP", "none"))
        Assert.Equal(1023, INI_GET(ini, "ENVELOPE", "ATTENTION").Length)
        Assert.Equal("name" & vbNullChar & "CSZ" & vbNullChar & "ATTENTION" & vbNullChar, INI_GET(ini, "ENVELOPE"))
        Assert.Equal("Envelope" & vbNullChar & "CONFIG" & vbNullChar, INI_GET(ini))

        INIDelete(ini, "ENVELOPE", "csz")
        Assert.Equal("", INI_GET(ini, "ENVELOPE", "CSZ"))
        Assert.Equal("Jane Doe", INI_GET(ini, "ENVELOPE", "NAME"))
        INIDelete(ini, "envelope")
        Assert.Equal("CONFIG" & vbNullChar, INI_GET(ini))
        Assert.Equal("A", INI_GET(ini, "CONFIG", "G_TYPE"))
    End Sub
End Class
