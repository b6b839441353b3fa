''' <summary>
''' Edits company details and startup and timeclock options through a dialog backed by global
''' variables and an INI file. On the first activation, the controls are filled from the globals.
''' The CONFIG values are then reread from the INI file into the globals, and the database
''' connection is set again. OK copies the controls back into the globals, writes the MYCOMPANY and
''' CONFIG sections, stores the database path and reconnects before closing, while Cancel and Escape
''' close without writing. Shared flags mark whether the form is open and let other code ask a timer
''' to bring it forward.
''' </summary>
Friend Class frmIC_SETTINGS
	Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Guards Activated so the list and control values are loaded only on the first activation;
    ''' Load clears it and later activations skip the loading.
    ''' </summary>
    Dim beginform As Boolean

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Closes without writing anything, so the globals and the INI file keep their current values.
    ''' </summary>
    Private Sub cmdCANCEL_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCANCEL.Click
        Me.Close()
    End Sub

    Private Sub cmdLOGO_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdLOGO.Click
        Dim thefile As String

        OpenFileDialog1.DefaultExt = "*.*"
        ' Specify initial directory to display.
        OpenFileDialog1.InitialDirectory = txtCOMPANY_LOGO.Text
        ' Display the Open dialog; a cancel leaves the path as it is.
        If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub

        ' Retrieve file name.
        thefile = OpenFileDialog1.FileName
        ' Only a non-blank file name replaces the text, so a blank result leaves the previous logo
        ' path in place.
        If Not Trim(thefile) = "" Then
            txtCOMPANY_LOGO.Text = thefile
        End If

    End Sub

    ''' <summary>
    ''' Order matters here: the globals are set first, then each value is written with INI_SAVE, and
    ''' the database path is stored last so that SET_DATABASE_CONNECTION sees the newly chosen file.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click

        g_my_company = txtMY_COMPANY_NAME.Text
        g_my_address = txtMY_ADDRESS.Text
        g_my_city = txtMY_CITY.Text
        g_my_state = txtMY_STATE.Text
        g_my_zip = txtMY_ZIP.Text
        g_my_companylogo = txtCOMPANY_LOGO.Text
        g_my_businessphone = txtMY_BUSINESSPHONE.Text
        g_my_areacode = txtAREACODE.Text
        ' Only Checked is saved as "Y"; any other state, including Indeterminate, is saved as "N".
        g_hide_icpro_on_start = IIf(chkHIDE_ICPRO_ON_START.CheckState = CheckState.Checked, "Y", "N")
        g_autopopup_timeclock = IIf(chkAUTOMATICALLY_POPUP_TC.CheckState = CheckState.Checked, "Y", "N")
        g_exit_timeclock_when_clockout = IIf(chkEXIT_TIMECLOCK_WHEN_CLOCKOUT.CheckState = CheckState.Checked, "Y", "N")
        g_exit_icpro_when_clockout = IIf(chkEXIT_ICPRO_WHEN_CLOCKOUT.CheckState = CheckState.Checked, "Y", "N")
        g_quit_icpro_when_closingtc = IIf(chkQUIT_ICPRO_WHEN_CLOSINGTC.CheckState = CheckState.Checked, "Y", "N")
        g_formatcontactfields = IIf(chkAutoFormatContact.CheckState = CheckState.Checked, "Y", "N")

        ' Company details go under the MYCOMPANY section and the options under CONFIG, using the
        ' same keys that Activated reads back with INI_GET.
        INI_SAVE(g_inifile, "MYCOMPANY", "COMPANY_NAME", g_my_company)
        INI_SAVE(g_inifile, "MYCOMPANY", "ADDRESS", g_my_address)
        INI_SAVE(g_inifile, "MYCOMPANY", "CITY", g_my_city)
        INI_SAVE(g_inifile, "MYCOMPANY", "STATE", g_my_state)
        INI_SAVE(g_inifile, "MYCOMPANY", "ZIP", g_my_zip)
        INI_SAVE(g_inifile, "MYCOMPANY", "COMPANYLOGO", g_my_companylogo)
        INI_SAVE(g_inifile, "MYCOMPANY", "BUSINESSPHONE", g_my_businessphone)
        INI_SAVE(g_inifile, "MYCOMPANY", "AREACODE", g_my_areacode)

        INI_SAVE(g_inifile, "CONFIG", "HIDE_ICPRO_ON_START", g_hide_icpro_on_start)
        INI_SAVE(g_inifile, "CONFIG", "AUTOPOPUP_TIMECLOCK", g_autopopup_timeclock)
        INI_SAVE(g_inifile, "CONFIG", "EXIT_TIMECLOCK_WHEN_CLOCKOUT", g_exit_timeclock_when_clockout)
        INI_SAVE(g_inifile, "CONFIG", "EXIT_ICPRO_WHEN_CLOCKOUT", g_exit_icpro_when_clockout)
        INI_SAVE(g_inifile, "CONFIG", "QUIT_ICPRO_WHEN_CLOSINGTC", g_quit_icpro_when_closingtc)
        INI_SAVE(g_inifile, "CONFIG", "AUTO_FORMAT_CONTACT_FIELDS", g_formatcontactfields)
        ' The path is written to the INI file and copied into g_access_mdb before reconnecting, so
        ' the connection uses the file picked in the dialog.
        INI_SAVE(g_inifile, "CONFIG", "DATABASE_PATH", txtDATABASE_PATH.Text)
        g_access_mdb = txtDATABASE_PATH.Text

        SET_DATABASE_CONNECTION()

        Me.Close()

    End Sub

    ''' <summary>
    ''' Follows the same pattern as the logo picker, starting in the folder named by the current
    ''' database path text.
    ''' </summary>
    Private Sub cmdSELDATABASE_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSELDATABASE.Click
        Dim thefile As String

        OpenFileDialog1.DefaultExt = ".MDB"
        ' Specify initial directory to display.
        OpenFileDialog1.InitialDirectory = txtDATABASE_PATH.Text
        ' Display the Open dialog; a cancel leaves the path as it is.
        If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub

        ' Retrieve file name.
        thefile = OpenFileDialog1.FileName
        If Not Trim(thefile) = "" Then
            txtDATABASE_PATH.Text = thefile
        End If

    End Sub

    Private Sub frmIC_SETTINGS_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated

        ' Activated fires each time the form gains focus, so this flag limits the loading to the
        ' first time.
        If beginform Then Exit Sub

        beginform = True

        ' Clearing first keeps the seven week ranges from being added twice if the list already
        ' holds items.
        cboWEEK.Items.Clear()
        cboWEEK.Items.Add("Sat - Fri")
        cboWEEK.Items.Add("Sun - Sat")
        cboWEEK.Items.Add("Mon - Sun")
        cboWEEK.Items.Add("Tue - Mon")
        cboWEEK.Items.Add("Wed - Tue")
        cboWEEK.Items.Add("Thu - Wed")
        cboWEEK.Items.Add("Fri - Thu")

        ' Index 0 is the first entry added, "Sat - Fri".
        cboWEEK.SelectedIndex = 0 'default is always saturday

        txtMY_COMPANY_NAME.Text = g_my_company
        txtMY_ADDRESS.Text = g_my_address
        txtMY_CITY.Text = g_my_city
        txtMY_STATE.Text = g_my_state
        txtMY_ZIP.Text = g_my_zip
        txtCOMPANY_LOGO.Text = g_my_companylogo
        txtMY_BUSINESSPHONE.Text = g_my_businessphone
        txtAREACODE.Text = g_my_areacode
        ' Any stored value other than "Y", including an empty string, shows as unchecked.
        chkHIDE_ICPRO_ON_START.CheckState = IIf(g_hide_icpro_on_start = "Y", CheckState.Checked, CheckState.Unchecked)
        chkAUTOMATICALLY_POPUP_TC.CheckState = IIf(g_autopopup_timeclock = "Y", CheckState.Checked, CheckState.Unchecked)
        chkEXIT_ICPRO_WHEN_CLOCKOUT.CheckState = IIf(g_exit_icpro_when_clockout = "Y", CheckState.Checked, CheckState.Unchecked)
        chkEXIT_TIMECLOCK_WHEN_CLOCKOUT.CheckState = IIf(g_exit_timeclock_when_clockout = "Y", CheckState.Checked, CheckState.Unchecked)
        chkQUIT_ICPRO_WHEN_CLOSINGTC.CheckState = IIf(g_quit_icpro_when_closingtc = "Y", CheckState.Checked, CheckState.Unchecked)
        chkAutoFormatContact.CheckState = IIf(g_formatcontactfields = "Y", CheckState.Checked, CheckState.Unchecked)
        txtDATABASE_PATH.Text = g_access_mdb

        ' These reads come after the controls are filled, so the check boxes show the globals as
        ' they were before this reread, while the globals now hold what the INI file contains.
        g_hide_icpro_on_start = INI_GET(g_inifile, "CONFIG", "HIDE_ICPRO_ON_START")
        g_autopopup_timeclock = INI_GET(g_inifile, "CONFIG", "AUTOPOPUP_TIMECLOCK")
        g_exit_timeclock_when_clockout = INI_GET(g_inifile, "CONFIG", "EXIT_TIMECLOCK_WHEN_CLOCKOUT")
        g_exit_icpro_when_clockout = INI_GET(g_inifile, "CONFIG", "EXIT_ICPRO_WHEN_CLOCKOUT")
        g_quit_icpro_when_closingtc = INI_GET(g_inifile, "CONFIG", "QUIT_ICPRO_WHEN_CLOSINGTC")
        g_formatcontactfields = INI_GET(g_inifile, "CONFIG", "AUTO_FORMAT_CONTACT_FIELDS")
        g_access_mdb = INI_GET(g_inifile, "CONFIG", "DATABASE_PATH")

        ' Reconnects using the database path just read from the INI file.
        SET_DATABASE_CONNECTION()

    End Sub

    Private Sub frmIC_SETTINGS_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' Load runs before the first Activated, so clearing the flag here lets the first
        ' activation do the loading.
        beginform = False

    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' Close the form on ESCAPE
        ' Escape closes the form without saving, the same as Cancel. Returning True marks the key
        ' as handled.
        If msg.WParam.ToInt32 = System.Windows.Forms.Keys.Escape Then
            Me.Close()
            Return True
        Else
            Return MyBase.ProcessCmdKey(msg, keyData)
        End If
    End Function

    Private Sub frmIC_SETTINGS_HandleCreated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.HandleCreated
        ' Stays True while the window exists and is cleared on Disposed, so other code can test
        ' whether this dialog is open.
        g_form_settings = True
    End Sub

    Private Sub frmIC_SETTINGS_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Disposed
        g_form_settings = False
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' The request flag is reset before BringToFront, so each request brings the form forward
        ' once rather than on every tick.
        If g_form_settings_btf Then
            g_form_settings_btf = False
            Me.BringToFront()
        End If
    End Sub
End Class
