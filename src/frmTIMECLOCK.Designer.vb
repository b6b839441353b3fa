Partial Class frmTIMECLOCK
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub
    Public WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents lblcap_summ_phase As System.Windows.Forms.Label
    Friend WithEvents lblSUMM_PHASE_RATE As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Public WithEvents mnuTC_PROJECTS As System.Windows.Forms.MenuItem
    Friend WithEvents lblCOMPANY As System.Windows.Forms.Label
    Public WithEvents mnuTC_SETTINGS As System.Windows.Forms.MenuItem
    Public WithEvents mnuEXIT As System.Windows.Forms.MenuItem
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents lblcapSUMM_PHASE_HOURS As System.Windows.Forms.Label
    Friend WithEvents txtPROJECT_COST As System.Windows.Forms.Label
    Friend WithEvents lblcapSUMM_ACTUAL_COST As System.Windows.Forms.Label
    Friend WithEvents cboPROJECT As System.Windows.Forms.ComboBox
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Public WithEvents mnuOPTIONS As System.Windows.Forms.MenuItem
    Public WithEvents mnuABOUT As System.Windows.Forms.MenuItem
    Public WithEvents mnuHELP As System.Windows.Forms.MenuItem
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents cmdSWITCH As System.Windows.Forms.Button
    Friend WithEvents lblHRFORPROJECT As System.Windows.Forms.Label
    Friend WithEvents lblSUMM_PHASE_HOURS As System.Windows.Forms.Label
    Friend WithEvents cmdUPDATE As System.Windows.Forms.Button
    Friend WithEvents lblDASH As System.Windows.Forms.Label
    Friend WithEvents chkFILTERBYPROJECT As System.Windows.Forms.CheckBox
    Friend WithEvents cmdREMLINE As System.Windows.Forms.Button
    Friend WithEvents cmdCLOSE As System.Windows.Forms.Button
    Public MainMenu1 As System.Windows.Forms.MainMenu
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents txtDATETO As System.Windows.Forms.TextBox
    Friend WithEvents txtDATEFROM As System.Windows.Forms.TextBox
    Friend WithEvents lblHRFOR As System.Windows.Forms.Label
    Friend WithEvents optWEEK As System.Windows.Forms.RadioButton
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents _Line1_1 As System.Windows.Forms.Label
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents optALL As System.Windows.Forms.RadioButton
    Friend WithEvents DataGrid1 As System.Windows.Forms.DataGrid
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmdGET As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lblcapDAY As System.Windows.Forms.Label
    Friend WithEvents cmdSELECTCUST As System.Windows.Forms.Button
    Friend WithEvents optDATERANGE As System.Windows.Forms.RadioButton
    Friend WithEvents mnuTRANSFER As System.Windows.Forms.MenuItem
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblTOTAL_TODAY As System.Windows.Forms.Label
    Friend WithEvents cboPROJECT_PHASE As System.Windows.Forms.ComboBox
    Friend WithEvents lblcurCURRENTWEEK As System.Windows.Forms.Label
    Friend WithEvents lblcapSUMM_PHASE_RATE As System.Windows.Forms.Label
    Friend WithEvents Line3 As System.Windows.Forms.Label
    Friend WithEvents lblCONTACT_ID As System.Windows.Forms.Label
    Friend WithEvents txtDATE_WORKED As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtTIME_END As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cmdCLOCKIN As System.Windows.Forms.Button
    Friend WithEvents cboSELWEEK As System.Windows.Forms.ComboBox
    Friend WithEvents cmdCLOCKOUT As System.Windows.Forms.Button
    Friend WithEvents txtWORK_COMPLETED As System.Windows.Forms.TextBox
    Friend WithEvents txtTIME_START As System.Windows.Forms.ComboBox
    Friend WithEvents lblSUMM_PROJECT As System.Windows.Forms.Label
    Friend WithEvents lblSUMM_PHASE_ACTUAL_COST As System.Windows.Forms.Label
    Friend WithEvents lblSUMM_PHASE_QUOTED_COST As System.Windows.Forms.Label
    Friend WithEvents Line2 As System.Windows.Forms.Label
    Friend WithEvents lblSUMM_PHASE As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblWORK_ID As System.Windows.Forms.Label
    Friend WithEvents cmdPRINT As System.Windows.Forms.Button
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents lblTOTALAMOUNT As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents lblTOTAL_HOURS As System.Windows.Forms.Label
    Friend WithEvents lblcapSUMM_QUOTED_COST As System.Windows.Forms.Label

    Private beginform As Boolean
    Private default_outbutton As String
    Private p_weekgot As Boolean
    Private p_project_keydown As Boolean
    Private da As New System.Data.OleDb.OleDbDataAdapter("", "")
    Private dt As New System.Data.DataTable()
    Private data1 As New System.Data.DataTable()
    Private data2 As New System.Data.DataTable()
    Private dtTIMECLOCK As New System.Data.DataTable()
    Private dtPROJECT As New System.Data.DataTable()
    Private dtPROJECT_PHASES As New System.Data.DataTable()
    Private dr As System.Data.DataRow
    Private gf_df As String
    Private gf_dt As String
    Private f_sql As String
    Private skip_refresh As Boolean
    Private l_option As Boolean
End Class
