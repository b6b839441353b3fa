Option Strict Off
Option Explicit On
Partial Class frmINVOICE
#Region "Windows Form Designer generated code "
	Public Sub New()
		
		MyBase.New()

		InitializeComponent()

	End Sub
	'Form overrides dispose to clean up the component list.
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents chkUSESECOND As System.Windows.Forms.CheckBox
	Public WithEvents cmdTIMECLOCK As System.Windows.Forms.Button
	Public WithEvents cmdSELECTCUST As System.Windows.Forms.Button
    Public WithEvents chkPAID As System.Windows.Forms.CheckBox
	Public WithEvents cmdEDITLINEITEM As System.Windows.Forms.Button
	Public WithEvents txtTAXPCT As System.Windows.Forms.TextBox
    Public WithEvents txtSHIPPING As System.Windows.Forms.TextBox
    Public WithEvents cboPAYTERMS As System.Windows.Forms.ComboBox
    Public WithEvents cboSALESMAN As System.Windows.Forms.ComboBox
    Public WithEvents txtORDER_NO As System.Windows.Forms.TextBox
    Public WithEvents txtINVDATE As System.Windows.Forms.TextBox
    Public WithEvents cboNOTESTITLE As System.Windows.Forms.ComboBox
	Public WithEvents cmdADDLINEITEM As System.Windows.Forms.Button
	Public WithEvents cmdREMLINEITEM As System.Windows.Forms.Button
	Public WithEvents chkSHOWSIGNED As System.Windows.Forms.CheckBox
    Public WithEvents txtNOTES As System.Windows.Forms.TextBox
    Public WithEvents lblINVNO As System.Windows.Forms.Label
    Public WithEvents lblCAPNEWINV As System.Windows.Forms.Label
	Public WithEvents lblBOOKMARK As System.Windows.Forms.Label
	Public WithEvents lblCAP_PHONE As System.Windows.Forms.Label
    Public WithEvents lblPHONE As System.Windows.Forms.Label
    Public WithEvents Line1 As System.Windows.Forms.Label
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents lblCONTACT_TYPE As System.Windows.Forms.Label
	Public WithEvents lblCONTACT As System.Windows.Forms.Label
	Public WithEvents lblCAP_CONTACT As System.Windows.Forms.Label
	Public WithEvents lblCAP_CUSTOMERINFO As System.Windows.Forms.Label
	Public WithEvents Shape3 As System.Windows.Forms.Label
	Public WithEvents Shape2 As System.Windows.Forms.Label
	Public WithEvents Label13 As System.Windows.Forms.Label
	Public WithEvents Shape1 As System.Windows.Forms.Label
	Public WithEvents Label12 As System.Windows.Forms.Label
	Public WithEvents Label11 As System.Windows.Forms.Label
	Public WithEvents _Label1_0 As System.Windows.Forms.Label
    Public WithEvents _Label2_0 As System.Windows.Forms.Label
    Public WithEvents lblCONTACT_ID As System.Windows.Forms.Label
    Public WithEvents lblCOMPANYNAME As System.Windows.Forms.Label
    Public WithEvents lblADDRESS1 As System.Windows.Forms.Label
    Public WithEvents lblADDRESS2 As System.Windows.Forms.Label
    Public WithEvents lblADDRESS3 As System.Windows.Forms.Label
	Public WithEvents Label5 As System.Windows.Forms.Label
	Public WithEvents Label7 As System.Windows.Forms.Label
	Public WithEvents Label8 As System.Windows.Forms.Label
	Public WithEvents lblSUBTOTAL As System.Windows.Forms.Label
	Public WithEvents Label9 As System.Windows.Forms.Label
	Public WithEvents Label10 As System.Windows.Forms.Label
	Public WithEvents lblTAX As System.Windows.Forms.Label
	Public WithEvents lblTOTAL As System.Windows.Forms.Label
	Public MainMenu1 As System.Windows.Forms.MainMenu
	Public WithEvents MENU_GET As System.Windows.Forms.MenuItem
	Public WithEvents MENU_SAVE As System.Windows.Forms.MenuItem
	Public WithEvents MENU_NEW As System.Windows.Forms.MenuItem
	Public WithEvents MENU_PRINT As System.Windows.Forms.MenuItem
	Public WithEvents mnuSETTINGS As System.Windows.Forms.MenuItem
	Public WithEvents mnuBAR2 As System.Windows.Forms.MenuItem
	Public WithEvents MENU_EXIT As System.Windows.Forms.MenuItem
	Public WithEvents MENU_ACTION As System.Windows.Forms.MenuItem
	Public WithEvents mnuABOUT As System.Windows.Forms.MenuItem
	Public WithEvents mnuHELP As System.Windows.Forms.MenuItem
	Friend WithEvents DataGrid1 As System.Windows.Forms.DataGrid
    Friend WithEvents lblATTACHTC As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Public WithEvents chkHIDEINVOICE As System.Windows.Forms.CheckBox
    'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmINVOICE))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmdTIMECLOCK = New System.Windows.Forms.Button
        Me.cmdSELECTCUST = New System.Windows.Forms.Button
        Me.cmdEDITLINEITEM = New System.Windows.Forms.Button
        Me.cmdADDLINEITEM = New System.Windows.Forms.Button
        Me.cmdREMLINEITEM = New System.Windows.Forms.Button
        Me.chkUSESECOND = New System.Windows.Forms.CheckBox
        Me.chkPAID = New System.Windows.Forms.CheckBox
        Me.txtTAXPCT = New System.Windows.Forms.TextBox
        Me.txtSHIPPING = New System.Windows.Forms.TextBox
        Me.cboPAYTERMS = New System.Windows.Forms.ComboBox
        Me.cboSALESMAN = New System.Windows.Forms.ComboBox
        Me.txtORDER_NO = New System.Windows.Forms.TextBox
        Me.txtINVDATE = New System.Windows.Forms.TextBox
        Me.cboNOTESTITLE = New System.Windows.Forms.ComboBox
        Me.chkSHOWSIGNED = New System.Windows.Forms.CheckBox
        Me.txtNOTES = New System.Windows.Forms.TextBox
        Me.lblINVNO = New System.Windows.Forms.Label
        Me.lblCAPNEWINV = New System.Windows.Forms.Label
        Me.lblBOOKMARK = New System.Windows.Forms.Label
        Me.lblCAP_PHONE = New System.Windows.Forms.Label
        Me.lblPHONE = New System.Windows.Forms.Label
        Me.Line1 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.lblCONTACT_TYPE = New System.Windows.Forms.Label
        Me.lblCONTACT = New System.Windows.Forms.Label
        Me.lblCAP_CONTACT = New System.Windows.Forms.Label
        Me.lblCAP_CUSTOMERINFO = New System.Windows.Forms.Label
        Me.Shape3 = New System.Windows.Forms.Label
        Me.Shape2 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Shape1 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me._Label1_0 = New System.Windows.Forms.Label
        Me._Label2_0 = New System.Windows.Forms.Label
        Me.lblCONTACT_ID = New System.Windows.Forms.Label
        Me.lblCOMPANYNAME = New System.Windows.Forms.Label
        Me.lblADDRESS1 = New System.Windows.Forms.Label
        Me.lblADDRESS2 = New System.Windows.Forms.Label
        Me.lblADDRESS3 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.lblSUBTOTAL = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.lblTAX = New System.Windows.Forms.Label
        Me.lblTOTAL = New System.Windows.Forms.Label
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.MENU_ACTION = New System.Windows.Forms.MenuItem
        Me.MENU_GET = New System.Windows.Forms.MenuItem
        Me.MENU_SAVE = New System.Windows.Forms.MenuItem
        Me.MENU_NEW = New System.Windows.Forms.MenuItem
        Me.MENU_PRINT = New System.Windows.Forms.MenuItem
        Me.mnuSETTINGS = New System.Windows.Forms.MenuItem
        Me.mnuBAR2 = New System.Windows.Forms.MenuItem
        Me.MENU_EXIT = New System.Windows.Forms.MenuItem
        Me.mnuHELP = New System.Windows.Forms.MenuItem
        Me.mnuABOUT = New System.Windows.Forms.MenuItem
        Me.DataGrid1 = New System.Windows.Forms.DataGrid
        Me.lblATTACHTC = New System.Windows.Forms.Label
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.chkHIDEINVOICE = New System.Windows.Forms.CheckBox
        CType(Me.DataGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdTIMECLOCK
        '
        Me.cmdTIMECLOCK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdTIMECLOCK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdTIMECLOCK.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTIMECLOCK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdTIMECLOCK.Image = CType(resources.GetObject("cmdTIMECLOCK.Image"), System.Drawing.Image)
        Me.cmdTIMECLOCK.Location = New System.Drawing.Point(320, 408)
        Me.cmdTIMECLOCK.Name = "cmdTIMECLOCK"
        Me.cmdTIMECLOCK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdTIMECLOCK.Size = New System.Drawing.Size(34, 34)
        Me.cmdTIMECLOCK.TabIndex = 44
        Me.cmdTIMECLOCK.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.cmdTIMECLOCK, "Print/Import Time Clock Info with/into Invoice")
        '
        'cmdSELECTCUST
        '
        Me.cmdSELECTCUST.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSELECTCUST.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSELECTCUST.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSELECTCUST.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSELECTCUST.Image = CType(resources.GetObject("cmdSELECTCUST.Image"), System.Drawing.Image)
        Me.cmdSELECTCUST.Location = New System.Drawing.Point(348, 40)
        Me.cmdSELECTCUST.Name = "cmdSELECTCUST"
        Me.cmdSELECTCUST.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSELECTCUST.Size = New System.Drawing.Size(33, 33)
        Me.cmdSELECTCUST.TabIndex = 42
        Me.cmdSELECTCUST.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.cmdSELECTCUST, "Select Contact to Invoice")
        '
        'cmdEDITLINEITEM
        '
        Me.cmdEDITLINEITEM.BackColor = System.Drawing.SystemColors.Control
        Me.cmdEDITLINEITEM.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdEDITLINEITEM.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEDITLINEITEM.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdEDITLINEITEM.Location = New System.Drawing.Point(112, 416)
        Me.cmdEDITLINEITEM.Name = "cmdEDITLINEITEM"
        Me.cmdEDITLINEITEM.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdEDITLINEITEM.Size = New System.Drawing.Size(96, 26)
        Me.cmdEDITLINEITEM.TabIndex = 38
        Me.cmdEDITLINEITEM.Text = "&Edit Line Item"
        Me.ToolTip1.SetToolTip(Me.cmdEDITLINEITEM, "Edit Line Item Detail")
        '
        'cmdADDLINEITEM
        '
        Me.cmdADDLINEITEM.BackColor = System.Drawing.SystemColors.Control
        Me.cmdADDLINEITEM.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdADDLINEITEM.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdADDLINEITEM.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdADDLINEITEM.Location = New System.Drawing.Point(10, 416)
        Me.cmdADDLINEITEM.Name = "cmdADDLINEITEM"
        Me.cmdADDLINEITEM.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdADDLINEITEM.Size = New System.Drawing.Size(98, 26)
        Me.cmdADDLINEITEM.TabIndex = 3
        Me.cmdADDLINEITEM.Text = "&Add Line Item"
        Me.ToolTip1.SetToolTip(Me.cmdADDLINEITEM, "Add Line Item to Invoice")
        '
        'cmdREMLINEITEM
        '
        Me.cmdREMLINEITEM.BackColor = System.Drawing.SystemColors.Control
        Me.cmdREMLINEITEM.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdREMLINEITEM.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdREMLINEITEM.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdREMLINEITEM.Location = New System.Drawing.Point(212, 416)
        Me.cmdREMLINEITEM.Name = "cmdREMLINEITEM"
        Me.cmdREMLINEITEM.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdREMLINEITEM.Size = New System.Drawing.Size(100, 26)
        Me.cmdREMLINEITEM.TabIndex = 2
        Me.cmdREMLINEITEM.Text = "&Remove Item"
        Me.ToolTip1.SetToolTip(Me.cmdREMLINEITEM, "Remove Line Item from Invoice")
        '
        'chkUSESECOND
        '
        Me.chkUSESECOND.BackColor = System.Drawing.SystemColors.Control
        Me.chkUSESECOND.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkUSESECOND.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkUSESECOND.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkUSESECOND.Location = New System.Drawing.Point(464, 4)
        Me.chkUSESECOND.Name = "chkUSESECOND"
        Me.chkUSESECOND.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkUSESECOND.Size = New System.Drawing.Size(149, 17)
        Me.chkUSESECOND.TabIndex = 45
        Me.chkUSESECOND.Text = "Use Second Range"
        Me.chkUSESECOND.Visible = False
        '
        'chkPAID
        '
        Me.chkPAID.BackColor = System.Drawing.SystemColors.Control
        Me.chkPAID.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkPAID.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPAID.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.chkPAID.Location = New System.Drawing.Point(428, 428)
        Me.chkPAID.Name = "chkPAID"
        Me.chkPAID.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkPAID.Size = New System.Drawing.Size(185, 16)
        Me.chkPAID.TabIndex = 41
        Me.chkPAID.Text = "Mark Invoice As Paid"
        '
        'txtTAXPCT
        '
        Me.txtTAXPCT.AcceptsReturn = True
        Me.txtTAXPCT.AutoSize = False
        Me.txtTAXPCT.BackColor = System.Drawing.SystemColors.Window
        Me.txtTAXPCT.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtTAXPCT.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTAXPCT.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTAXPCT.Location = New System.Drawing.Point(480, 354)
        Me.txtTAXPCT.MaxLength = 0
        Me.txtTAXPCT.Name = "txtTAXPCT"
        Me.txtTAXPCT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtTAXPCT.Size = New System.Drawing.Size(37, 19)
        Me.txtTAXPCT.TabIndex = 36
        Me.txtTAXPCT.Text = "0"
        '
        'txtSHIPPING
        '
        Me.txtSHIPPING.AcceptsReturn = True
        Me.txtSHIPPING.AutoSize = False
        Me.txtSHIPPING.BackColor = System.Drawing.SystemColors.Window
        Me.txtSHIPPING.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSHIPPING.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSHIPPING.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSHIPPING.Location = New System.Drawing.Point(545, 336)
        Me.txtSHIPPING.MaxLength = 0
        Me.txtSHIPPING.Name = "txtSHIPPING"
        Me.txtSHIPPING.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSHIPPING.Size = New System.Drawing.Size(66, 19)
        Me.txtSHIPPING.TabIndex = 35
        Me.txtSHIPPING.Text = "0.00"
        Me.txtSHIPPING.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cboPAYTERMS
        '
        Me.cboPAYTERMS.BackColor = System.Drawing.SystemColors.Window
        Me.cboPAYTERMS.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboPAYTERMS.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPAYTERMS.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboPAYTERMS.Location = New System.Drawing.Point(480, 108)
        Me.cboPAYTERMS.Name = "cboPAYTERMS"
        Me.cboPAYTERMS.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboPAYTERMS.Size = New System.Drawing.Size(94, 22)
        Me.cboPAYTERMS.TabIndex = 33
        Me.cboPAYTERMS.Text = "Combo1"
        '
        'cboSALESMAN
        '
        Me.cboSALESMAN.BackColor = System.Drawing.SystemColors.Window
        Me.cboSALESMAN.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboSALESMAN.DropDownStyle = System.Windows.Forms.ComboBoxStyle.Simple
        Me.cboSALESMAN.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSALESMAN.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboSALESMAN.Items.AddRange(New Object() {"--"})
        Me.cboSALESMAN.Location = New System.Drawing.Point(480, 84)
        Me.cboSALESMAN.Name = "cboSALESMAN"
        Me.cboSALESMAN.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboSALESMAN.Size = New System.Drawing.Size(94, 22)
        Me.cboSALESMAN.TabIndex = 29
        '
        'txtORDER_NO
        '
        Me.txtORDER_NO.AcceptsReturn = True
        Me.txtORDER_NO.AutoSize = False
        Me.txtORDER_NO.BackColor = System.Drawing.SystemColors.Window
        Me.txtORDER_NO.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtORDER_NO.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtORDER_NO.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtORDER_NO.Location = New System.Drawing.Point(480, 60)
        Me.txtORDER_NO.MaxLength = 0
        Me.txtORDER_NO.Name = "txtORDER_NO"
        Me.txtORDER_NO.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtORDER_NO.Size = New System.Drawing.Size(91, 19)
        Me.txtORDER_NO.TabIndex = 28
        Me.txtORDER_NO.Text = ""
        '
        'txtINVDATE
        '
        Me.txtINVDATE.AcceptsReturn = True
        Me.txtINVDATE.AutoSize = False
        Me.txtINVDATE.BackColor = System.Drawing.SystemColors.Window
        Me.txtINVDATE.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtINVDATE.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtINVDATE.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtINVDATE.Location = New System.Drawing.Point(480, 36)
        Me.txtINVDATE.MaxLength = 0
        Me.txtINVDATE.Name = "txtINVDATE"
        Me.txtINVDATE.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtINVDATE.Size = New System.Drawing.Size(91, 19)
        Me.txtINVDATE.TabIndex = 26
        Me.txtINVDATE.Text = ""
        '
        'cboNOTESTITLE
        '
        Me.cboNOTESTITLE.BackColor = System.Drawing.SystemColors.Window
        Me.cboNOTESTITLE.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboNOTESTITLE.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboNOTESTITLE.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboNOTESTITLE.Location = New System.Drawing.Point(9, 308)
        Me.cboNOTESTITLE.Name = "cboNOTESTITLE"
        Me.cboNOTESTITLE.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboNOTESTITLE.Size = New System.Drawing.Size(215, 22)
        Me.cboNOTESTITLE.TabIndex = 25
        '
        'chkSHOWSIGNED
        '
        Me.chkSHOWSIGNED.BackColor = System.Drawing.SystemColors.Control
        Me.chkSHOWSIGNED.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkSHOWSIGNED.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSHOWSIGNED.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.chkSHOWSIGNED.Location = New System.Drawing.Point(428, 404)
        Me.chkSHOWSIGNED.Name = "chkSHOWSIGNED"
        Me.chkSHOWSIGNED.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkSHOWSIGNED.Size = New System.Drawing.Size(204, 19)
        Me.chkSHOWSIGNED.TabIndex = 1
        Me.chkSHOWSIGNED.Text = "Show Signature Required"
        '
        'txtNOTES
        '
        Me.txtNOTES.AcceptsReturn = True
        Me.txtNOTES.AutoSize = False
        Me.txtNOTES.BackColor = System.Drawing.SystemColors.Window
        Me.txtNOTES.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNOTES.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNOTES.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtNOTES.Location = New System.Drawing.Point(9, 332)
        Me.txtNOTES.MaxLength = 0
        Me.txtNOTES.Multiline = True
        Me.txtNOTES.Name = "txtNOTES"
        Me.txtNOTES.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtNOTES.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtNOTES.Size = New System.Drawing.Size(303, 76)
        Me.txtNOTES.TabIndex = 0
        Me.txtNOTES.Text = ""
        Me.txtNOTES.Visible = False
        '
        'lblINVNO
        '
        Me.lblINVNO.BackColor = System.Drawing.SystemColors.Control
        Me.lblINVNO.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblINVNO.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblINVNO.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblINVNO.Location = New System.Drawing.Point(78, 6)
        Me.lblINVNO.Name = "lblINVNO"
        Me.lblINVNO.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblINVNO.Size = New System.Drawing.Size(56, 16)
        Me.lblINVNO.TabIndex = 21
        Me.lblINVNO.Text = "-1"
        Me.lblINVNO.Visible = False
        '
        'lblCAPNEWINV
        '
        Me.lblCAPNEWINV.BackColor = System.Drawing.SystemColors.Control
        Me.lblCAPNEWINV.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCAPNEWINV.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCAPNEWINV.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblCAPNEWINV.Location = New System.Drawing.Point(77, 8)
        Me.lblCAPNEWINV.Name = "lblCAPNEWINV"
        Me.lblCAPNEWINV.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCAPNEWINV.Size = New System.Drawing.Size(61, 16)
        Me.lblCAPNEWINV.TabIndex = 39
        Me.lblCAPNEWINV.Text = "*New*"
        Me.lblCAPNEWINV.Visible = False
        '
        'lblBOOKMARK
        '
        Me.lblBOOKMARK.BackColor = System.Drawing.SystemColors.Control
        Me.lblBOOKMARK.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblBOOKMARK.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBOOKMARK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBOOKMARK.Location = New System.Drawing.Point(204, 144)
        Me.lblBOOKMARK.Name = "lblBOOKMARK"
        Me.lblBOOKMARK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblBOOKMARK.Size = New System.Drawing.Size(43, 13)
        Me.lblBOOKMARK.TabIndex = 40
        Me.lblBOOKMARK.Text = "0"
        Me.lblBOOKMARK.Visible = False
        '
        'lblCAP_PHONE
        '
        Me.lblCAP_PHONE.BackColor = System.Drawing.SystemColors.Control
        Me.lblCAP_PHONE.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCAP_PHONE.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCAP_PHONE.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCAP_PHONE.Location = New System.Drawing.Point(217, 114)
        Me.lblCAP_PHONE.Name = "lblCAP_PHONE"
        Me.lblCAP_PHONE.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCAP_PHONE.Size = New System.Drawing.Size(46, 16)
        Me.lblCAP_PHONE.TabIndex = 14
        Me.lblCAP_PHONE.Text = "Phone:"
        '
        'lblPHONE
        '
        Me.lblPHONE.BackColor = System.Drawing.SystemColors.Control
        Me.lblPHONE.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPHONE.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPHONE.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPHONE.Location = New System.Drawing.Point(267, 114)
        Me.lblPHONE.Name = "lblPHONE"
        Me.lblPHONE.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPHONE.Size = New System.Drawing.Size(107, 16)
        Me.lblPHONE.TabIndex = 13
        Me.lblPHONE.Text = "1-800-555-0199"
        '
        'Line1
        '
        Me.Line1.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line1.Location = New System.Drawing.Point(3, 0)
        Me.Line1.Name = "Line1"
        Me.Line1.Size = New System.Drawing.Size(630, 1)
        Me.Line1.TabIndex = 48
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(519, 357)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(13, 13)
        Me.Label3.TabIndex = 37
        Me.Label3.Text = "%"
        '
        'lblCONTACT_TYPE
        '
        Me.lblCONTACT_TYPE.BackColor = System.Drawing.SystemColors.Control
        Me.lblCONTACT_TYPE.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCONTACT_TYPE.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCONTACT_TYPE.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCONTACT_TYPE.Location = New System.Drawing.Point(201, 6)
        Me.lblCONTACT_TYPE.Name = "lblCONTACT_TYPE"
        Me.lblCONTACT_TYPE.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCONTACT_TYPE.Size = New System.Drawing.Size(43, 16)
        Me.lblCONTACT_TYPE.TabIndex = 34
        Me.lblCONTACT_TYPE.Text = "P"
        Me.lblCONTACT_TYPE.Visible = False
        '
        'lblCONTACT
        '
        Me.lblCONTACT.BackColor = System.Drawing.SystemColors.Control
        Me.lblCONTACT.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCONTACT.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCONTACT.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCONTACT.Location = New System.Drawing.Point(81, 114)
        Me.lblCONTACT.Name = "lblCONTACT"
        Me.lblCONTACT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCONTACT.Size = New System.Drawing.Size(121, 13)
        Me.lblCONTACT.TabIndex = 32
        Me.lblCONTACT.Text = "CONTACTNAME"
        '
        'lblCAP_CONTACT
        '
        Me.lblCAP_CONTACT.BackColor = System.Drawing.SystemColors.Control
        Me.lblCAP_CONTACT.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCAP_CONTACT.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCAP_CONTACT.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCAP_CONTACT.Location = New System.Drawing.Point(30, 114)
        Me.lblCAP_CONTACT.Name = "lblCAP_CONTACT"
        Me.lblCAP_CONTACT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCAP_CONTACT.Size = New System.Drawing.Size(50, 13)
        Me.lblCAP_CONTACT.TabIndex = 31
        Me.lblCAP_CONTACT.Text = "Contact:"
        '
        'lblCAP_CUSTOMERINFO
        '
        Me.lblCAP_CUSTOMERINFO.BackColor = System.Drawing.SystemColors.Control
        Me.lblCAP_CUSTOMERINFO.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCAP_CUSTOMERINFO.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCAP_CUSTOMERINFO.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCAP_CUSTOMERINFO.Location = New System.Drawing.Point(30, 26)
        Me.lblCAP_CUSTOMERINFO.Name = "lblCAP_CUSTOMERINFO"
        Me.lblCAP_CUSTOMERINFO.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCAP_CUSTOMERINFO.Size = New System.Drawing.Size(138, 16)
        Me.lblCAP_CUSTOMERINFO.TabIndex = 20
        Me.lblCAP_CUSTOMERINFO.Text = "  Customer Information"
        '
        'Shape3
        '
        Me.Shape3.BackColor = System.Drawing.Color.Transparent
        Me.Shape3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Shape3.Location = New System.Drawing.Point(12, 33)
        Me.Shape3.Name = "Shape3"
        Me.Shape3.Size = New System.Drawing.Size(373, 106)
        Me.Shape3.TabIndex = 49
        '
        'Shape2
        '
        Me.Shape2.BackColor = System.Drawing.Color.Transparent
        Me.Shape2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Shape2.Location = New System.Drawing.Point(428, 312)
        Me.Shape2.Name = "Shape2"
        Me.Shape2.Size = New System.Drawing.Size(196, 85)
        Me.Shape2.TabIndex = 50
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.SystemColors.Control
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(411, 111)
        Me.Label13.Name = "Label13"
        Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label13.Size = New System.Drawing.Size(52, 13)
        Me.Label13.TabIndex = 30
        Me.Label13.Text = "Terms:"
        '
        'Shape1
        '
        Me.Shape1.BackColor = System.Drawing.Color.Transparent
        Me.Shape1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Shape1.Location = New System.Drawing.Point(396, 30)
        Me.Shape1.Name = "Shape1"
        Me.Shape1.Size = New System.Drawing.Size(224, 109)
        Me.Shape1.TabIndex = 51
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.SystemColors.Control
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(411, 63)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(61, 13)
        Me.Label12.TabIndex = 27
        Me.Label12.Text = "Order #:"
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.SystemColors.Control
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(453, 378)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(71, 13)
        Me.Label11.TabIndex = 24
        Me.Label11.Text = "TOTAL"
        '
        '_Label1_0
        '
        Me._Label1_0.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_0.Font = New System.Drawing.Font("Arial", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_0.Location = New System.Drawing.Point(12, 146)
        Me._Label1_0.Name = "_Label1_0"
        Me._Label1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_0.Size = New System.Drawing.Size(174, 16)
        Me._Label1_0.TabIndex = 23
        Me._Label1_0.Text = "Detailed Line Items"
        '
        '_Label2_0
        '
        Me._Label2_0.BackColor = System.Drawing.SystemColors.Control
        Me._Label2_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_0.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label2_0.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me._Label2_0.Location = New System.Drawing.Point(12, 6)
        Me._Label2_0.Name = "_Label2_0"
        Me._Label2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label2_0.Size = New System.Drawing.Size(72, 16)
        Me._Label2_0.TabIndex = 22
        Me._Label2_0.Text = "Invoice #"
        '
        'lblCONTACT_ID
        '
        Me.lblCONTACT_ID.BackColor = System.Drawing.SystemColors.Control
        Me.lblCONTACT_ID.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCONTACT_ID.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCONTACT_ID.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCONTACT_ID.Location = New System.Drawing.Point(159, 6)
        Me.lblCONTACT_ID.Name = "lblCONTACT_ID"
        Me.lblCONTACT_ID.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCONTACT_ID.Size = New System.Drawing.Size(31, 16)
        Me.lblCONTACT_ID.TabIndex = 19
        Me.lblCONTACT_ID.Text = "-1"
        Me.lblCONTACT_ID.Visible = False
        '
        'lblCOMPANYNAME
        '
        Me.lblCOMPANYNAME.BackColor = System.Drawing.SystemColors.Control
        Me.lblCOMPANYNAME.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCOMPANYNAME.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCOMPANYNAME.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCOMPANYNAME.Location = New System.Drawing.Point(30, 50)
        Me.lblCOMPANYNAME.Name = "lblCOMPANYNAME"
        Me.lblCOMPANYNAME.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCOMPANYNAME.Size = New System.Drawing.Size(296, 16)
        Me.lblCOMPANYNAME.TabIndex = 18
        Me.lblCOMPANYNAME.Text = "COMPANYXYZ"
        '
        'lblADDRESS1
        '
        Me.lblADDRESS1.BackColor = System.Drawing.SystemColors.Control
        Me.lblADDRESS1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblADDRESS1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblADDRESS1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblADDRESS1.Location = New System.Drawing.Point(30, 66)
        Me.lblADDRESS1.Name = "lblADDRESS1"
        Me.lblADDRESS1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblADDRESS1.Size = New System.Drawing.Size(296, 16)
        Me.lblADDRESS1.TabIndex = 17
        Me.lblADDRESS1.Text = "ADDRESS1"
        '
        'lblADDRESS2
        '
        Me.lblADDRESS2.BackColor = System.Drawing.SystemColors.Control
        Me.lblADDRESS2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblADDRESS2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblADDRESS2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblADDRESS2.Location = New System.Drawing.Point(30, 81)
        Me.lblADDRESS2.Name = "lblADDRESS2"
        Me.lblADDRESS2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblADDRESS2.Size = New System.Drawing.Size(296, 16)
        Me.lblADDRESS2.TabIndex = 16
        Me.lblADDRESS2.Text = "ADDRESS2"
        '
        'lblADDRESS3
        '
        Me.lblADDRESS3.BackColor = System.Drawing.SystemColors.Control
        Me.lblADDRESS3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblADDRESS3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblADDRESS3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblADDRESS3.Location = New System.Drawing.Point(30, 98)
        Me.lblADDRESS3.Name = "lblADDRESS3"
        Me.lblADDRESS3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblADDRESS3.Size = New System.Drawing.Size(296, 16)
        Me.lblADDRESS3.TabIndex = 15
        Me.lblADDRESS3.Text = "ADDRESS3"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(411, 39)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(61, 16)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "Inv Date:"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(411, 87)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(63, 16)
        Me.Label7.TabIndex = 11
        Me.Label7.Text = "Salesman:"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.SystemColors.Control
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(453, 316)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(68, 16)
        Me.Label8.TabIndex = 10
        Me.Label8.Text = "Sub Total:"
        '
        'lblSUBTOTAL
        '
        Me.lblSUBTOTAL.BackColor = System.Drawing.SystemColors.Control
        Me.lblSUBTOTAL.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSUBTOTAL.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSUBTOTAL.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSUBTOTAL.Location = New System.Drawing.Point(543, 316)
        Me.lblSUBTOTAL.Name = "lblSUBTOTAL"
        Me.lblSUBTOTAL.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSUBTOTAL.Size = New System.Drawing.Size(66, 16)
        Me.lblSUBTOTAL.TabIndex = 9
        Me.lblSUBTOTAL.Text = "0.00"
        Me.lblSUBTOTAL.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.SystemColors.Control
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(453, 337)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(83, 16)
        Me.Label9.TabIndex = 8
        Me.Label9.Text = "Shipping:"
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.SystemColors.Control
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(453, 357)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(31, 16)
        Me.Label10.TabIndex = 7
        Me.Label10.Text = "Tax:"
        '
        'lblTAX
        '
        Me.lblTAX.BackColor = System.Drawing.SystemColors.Control
        Me.lblTAX.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTAX.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTAX.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTAX.Location = New System.Drawing.Point(542, 360)
        Me.lblTAX.Name = "lblTAX"
        Me.lblTAX.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTAX.Size = New System.Drawing.Size(67, 13)
        Me.lblTAX.TabIndex = 6
        Me.lblTAX.Text = "0.00"
        Me.lblTAX.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblTOTAL
        '
        Me.lblTOTAL.BackColor = System.Drawing.SystemColors.Control
        Me.lblTOTAL.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTOTAL.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTOTAL.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTOTAL.Location = New System.Drawing.Point(539, 378)
        Me.lblTOTAL.Name = "lblTOTAL"
        Me.lblTOTAL.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTOTAL.Size = New System.Drawing.Size(70, 14)
        Me.lblTOTAL.TabIndex = 5
        Me.lblTOTAL.Text = "0.00"
        Me.lblTOTAL.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MENU_ACTION, Me.mnuHELP})
        '
        'MENU_ACTION
        '
        Me.MENU_ACTION.Index = 0
        Me.MENU_ACTION.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MENU_GET, Me.MENU_SAVE, Me.MENU_NEW, Me.MENU_PRINT, Me.mnuSETTINGS, Me.mnuBAR2, Me.MENU_EXIT})
        Me.MENU_ACTION.Text = "&Action                      "
        '
        'MENU_GET
        '
        Me.MENU_GET.Index = 0
        Me.MENU_GET.Shortcut = System.Windows.Forms.Shortcut.F2
        Me.MENU_GET.Text = "&Select Invoice"
        '
        'MENU_SAVE
        '
        Me.MENU_SAVE.Index = 1
        Me.MENU_SAVE.Shortcut = System.Windows.Forms.Shortcut.F3
        Me.MENU_SAVE.Text = "&Save Invoice"
        '
        'MENU_NEW
        '
        Me.MENU_NEW.Index = 2
        Me.MENU_NEW.Shortcut = System.Windows.Forms.Shortcut.F4
        Me.MENU_NEW.Text = "&New Invoice"
        '
        'MENU_PRINT
        '
        Me.MENU_PRINT.Index = 3
        Me.MENU_PRINT.Text = "&Print/Preview Invoice"
        '
        'mnuSETTINGS
        '
        Me.mnuSETTINGS.Index = 4
        Me.mnuSETTINGS.Text = "IC-Pro Settings"
        Me.mnuSETTINGS.Visible = False
        '
        'mnuBAR2
        '
        Me.mnuBAR2.Index = 5
        Me.mnuBAR2.Text = "-"
        '
        'MENU_EXIT
        '
        Me.MENU_EXIT.Index = 6
        Me.MENU_EXIT.Text = "&Exit Invoice"
        '
        'mnuHELP
        '
        Me.mnuHELP.Index = 1
        Me.mnuHELP.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuABOUT})
        Me.mnuHELP.Text = "Help                    "
        '
        'mnuABOUT
        '
        Me.mnuABOUT.Index = 0
        Me.mnuABOUT.Text = "About Job Tracker"
        '
        'DataGrid1
        '
        Me.DataGrid1.AllowSorting = False
        Me.DataGrid1.CaptionVisible = False
        Me.DataGrid1.DataMember = ""
        Me.DataGrid1.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.DataGrid1.Location = New System.Drawing.Point(12, 160)
        Me.DataGrid1.Name = "DataGrid1"
        Me.DataGrid1.ReadOnly = True
        Me.DataGrid1.RowHeadersVisible = False
        Me.DataGrid1.Size = New System.Drawing.Size(612, 144)
        Me.DataGrid1.TabIndex = 52
        '
        'lblATTACHTC
        '
        Me.lblATTACHTC.Location = New System.Drawing.Point(244, 312)
        Me.lblATTACHTC.Name = "lblATTACHTC"
        Me.lblATTACHTC.Size = New System.Drawing.Size(172, 16)
        Me.lblATTACHTC.TabIndex = 53
        Me.lblATTACHTC.Visible = False
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        '
        'chkHIDEINVOICE
        '
        Me.chkHIDEINVOICE.BackColor = System.Drawing.SystemColors.Control
        Me.chkHIDEINVOICE.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkHIDEINVOICE.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkHIDEINVOICE.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.chkHIDEINVOICE.Location = New System.Drawing.Point(428, 448)
        Me.chkHIDEINVOICE.Name = "chkHIDEINVOICE"
        Me.chkHIDEINVOICE.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkHIDEINVOICE.Size = New System.Drawing.Size(185, 20)
        Me.chkHIDEINVOICE.TabIndex = 54
        Me.chkHIDEINVOICE.Text = "Hide Invoice"
        '
        'frmINVOICE
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(632, 471)
        Me.Controls.Add(Me.chkHIDEINVOICE)
        Me.Controls.Add(Me.lblATTACHTC)
        Me.Controls.Add(Me.lblADDRESS1)
        Me.Controls.Add(Me.lblCOMPANYNAME)
        Me.Controls.Add(Me.DataGrid1)
        Me.Controls.Add(Me.chkUSESECOND)
        Me.Controls.Add(Me.cmdTIMECLOCK)
        Me.Controls.Add(Me.cmdSELECTCUST)
        Me.Controls.Add(Me.chkPAID)
        Me.Controls.Add(Me.cmdEDITLINEITEM)
        Me.Controls.Add(Me.txtTAXPCT)
        Me.Controls.Add(Me.txtSHIPPING)
        Me.Controls.Add(Me.cboPAYTERMS)
        Me.Controls.Add(Me.cboSALESMAN)
        Me.Controls.Add(Me.txtORDER_NO)
        Me.Controls.Add(Me.txtINVDATE)
        Me.Controls.Add(Me.cboNOTESTITLE)
        Me.Controls.Add(Me.cmdADDLINEITEM)
        Me.Controls.Add(Me.cmdREMLINEITEM)
        Me.Controls.Add(Me.chkSHOWSIGNED)
        Me.Controls.Add(Me.txtNOTES)
        Me.Controls.Add(Me.lblINVNO)
        Me.Controls.Add(Me.lblCAPNEWINV)
        Me.Controls.Add(Me.lblBOOKMARK)
        Me.Controls.Add(Me.lblCAP_PHONE)
        Me.Controls.Add(Me.lblPHONE)
        Me.Controls.Add(Me.Line1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lblCONTACT_TYPE)
        Me.Controls.Add(Me.lblCONTACT)
        Me.Controls.Add(Me.lblCAP_CONTACT)
        Me.Controls.Add(Me.lblCAP_CUSTOMERINFO)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me._Label1_0)
        Me.Controls.Add(Me._Label2_0)
        Me.Controls.Add(Me.lblCONTACT_ID)
        Me.Controls.Add(Me.lblADDRESS2)
        Me.Controls.Add(Me.lblADDRESS3)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.lblSUBTOTAL)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.lblTAX)
        Me.Controls.Add(Me.lblTOTAL)
        Me.Controls.Add(Me.Shape3)
        Me.Controls.Add(Me.Shape1)
        Me.Controls.Add(Me.Shape2)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(172, 174)
        Me.MaximizeBox = False
        Me.Menu = Me.MainMenu1
        Me.Name = "frmINVOICE"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Create/Edit Invoice"
        CType(Me.DataGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
#End Region 
End Class
