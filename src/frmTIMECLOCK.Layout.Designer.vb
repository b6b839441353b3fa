Partial Class frmTIMECLOCK
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmTIMECLOCK))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.cmdUPDATE = New System.Windows.Forms.Button
		Me.cmdREMLINE = New System.Windows.Forms.Button
		Me.cmdPRINT = New System.Windows.Forms.Button
		Me.cmdSELECTCUST = New System.Windows.Forms.Button
		Me.cmdGET = New System.Windows.Forms.Button
		Me.txtDATETO = New System.Windows.Forms.TextBox
		Me.txtDATEFROM = New System.Windows.Forms.TextBox
		Me.chkFILTERBYPROJECT = New System.Windows.Forms.CheckBox
		Me.optWEEK = New System.Windows.Forms.RadioButton
		Me.cboSELWEEK = New System.Windows.Forms.ComboBox
		Me.optDATERANGE = New System.Windows.Forms.RadioButton
		Me.Timer1 = New System.Windows.Forms.Timer(components)
		Me.cmdSWITCH = New System.Windows.Forms.Button
		Me.cmdCLOSE = New System.Windows.Forms.Button
		Me.txtWORK_COMPLETED = New System.Windows.Forms.TextBox
		Me.cmdCLOCKOUT = New System.Windows.Forms.Button
		Me.cboPROJECT_PHASE = New System.Windows.Forms.ComboBox
		Me.cmdCLOCKIN = New System.Windows.Forms.Button
		Me.lblDASH = New System.Windows.Forms.Label
		Me.Line3 = New System.Windows.Forms.Label
		Me.lblcurCURRENTWEEK = New System.Windows.Forms.Label
		Me.Line2 = New System.Windows.Forms.Label
		Me.lblTOTAL_TODAY = New System.Windows.Forms.Label
		Me.lblcapDAY = New System.Windows.Forms.Label
		Me._Line1_1 = New System.Windows.Forms.Label
		Me.lblTOTALAMOUNT = New System.Windows.Forms.Label
		Me.Label11 = New System.Windows.Forms.Label
		Me.Label10 = New System.Windows.Forms.Label
		Me.lblTOTAL_HOURS = New System.Windows.Forms.Label
		Me.lblcapSUMM_PHASE_RATE = New System.Windows.Forms.Label
		Me.lblWORK_ID = New System.Windows.Forms.Label
		Me.Label8 = New System.Windows.Forms.Label
		Me.Label7 = New System.Windows.Forms.Label
		Me.Label6 = New System.Windows.Forms.Label
		Me.Label5 = New System.Windows.Forms.Label
		Me.lblHRFOR = New System.Windows.Forms.Label
		Me.lblCONTACT_ID = New System.Windows.Forms.Label
		Me.lblCOMPANY = New System.Windows.Forms.Label
		Me.Label3 = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me.Label1 = New System.Windows.Forms.Label
		Me.Label4 = New System.Windows.Forms.Label
		Me.MainMenu1 = New System.Windows.Forms.MainMenu
		Me.mnuOPTIONS = New System.Windows.Forms.MenuItem
		Me.mnuTC_PROJECTS = New System.Windows.Forms.MenuItem
		Me.mnuTC_SETTINGS = New System.Windows.Forms.MenuItem
		Me.mnuTRANSFER = New System.Windows.Forms.MenuItem
		Me.MenuItem1 = New System.Windows.Forms.MenuItem
		Me.mnuEXIT = New System.Windows.Forms.MenuItem
		Me.mnuHELP = New System.Windows.Forms.MenuItem
		Me.mnuABOUT = New System.Windows.Forms.MenuItem
		Me.DataGrid1 = New System.Windows.Forms.DataGrid
		Me.optALL = New System.Windows.Forms.RadioButton
		Me.Label12 = New System.Windows.Forms.Label
		Me.txtDATE_WORKED = New System.Windows.Forms.DateTimePicker
		Me.txtTIME_END = New System.Windows.Forms.ComboBox
		Me.txtTIME_START = New System.Windows.Forms.ComboBox
		Me.Label13 = New System.Windows.Forms.Label
		Me.cboPROJECT = New System.Windows.Forms.ComboBox
		Me.Label14 = New System.Windows.Forms.Label
		Me.lblHRFORPROJECT = New System.Windows.Forms.Label
		Me.lblcapSUMM_QUOTED_COST = New System.Windows.Forms.Label
		Me.lblSUMM_PHASE_QUOTED_COST = New System.Windows.Forms.Label
		Me.lblSUMM_PHASE_RATE = New System.Windows.Forms.Label
		Me.lblcapSUMM_PHASE_HOURS = New System.Windows.Forms.Label
		Me.lblSUMM_PHASE_HOURS = New System.Windows.Forms.Label
		Me.lblcapSUMM_ACTUAL_COST = New System.Windows.Forms.Label
		Me.lblSUMM_PHASE_ACTUAL_COST = New System.Windows.Forms.Label
		Me.Label17 = New System.Windows.Forms.Label
		Me.txtPROJECT_COST = New System.Windows.Forms.Label
		Me.lblcap_summ_phase = New System.Windows.Forms.Label
		Me.lblSUMM_PHASE = New System.Windows.Forms.Label
		Me.Label9 = New System.Windows.Forms.Label
		Me.lblSUMM_PROJECT = New System.Windows.Forms.Label
		CType(Me.DataGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'cmdUPDATE
		'
		Me.cmdUPDATE.BackColor = System.Drawing.SystemColors.Control
		Me.cmdUPDATE.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdUPDATE.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdUPDATE.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdUPDATE.Image = CType(resources.GetObject("cmdUPDATE.Image"), System.Drawing.Image)
		Me.cmdUPDATE.Location = New System.Drawing.Point(436, 72)
		Me.cmdUPDATE.Name = "cmdUPDATE"
		Me.cmdUPDATE.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdUPDATE.Size = New System.Drawing.Size(33, 36)
		Me.cmdUPDATE.TabIndex = 16
		Me.cmdUPDATE.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.ToolTip1.SetToolTip(Me.cmdUPDATE, "Update Line Item Information")
		'
		'cmdREMLINE
		'
		Me.cmdREMLINE.BackColor = System.Drawing.SystemColors.Control
		Me.cmdREMLINE.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdREMLINE.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdREMLINE.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdREMLINE.Image = CType(resources.GetObject("cmdREMLINE.Image"), System.Drawing.Image)
		Me.cmdREMLINE.Location = New System.Drawing.Point(710, 460)
		Me.cmdREMLINE.Name = "cmdREMLINE"
		Me.cmdREMLINE.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdREMLINE.Size = New System.Drawing.Size(33, 34)
		Me.cmdREMLINE.TabIndex = 29
		Me.ToolTip1.SetToolTip(Me.cmdREMLINE, "Remove Line Item")
		'
		'cmdPRINT
		'
		Me.cmdPRINT.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPRINT.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdPRINT.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPRINT.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPRINT.Image = CType(resources.GetObject("cmdPRINT.Image"), System.Drawing.Image)
		Me.cmdPRINT.Location = New System.Drawing.Point(708, 12)
		Me.cmdPRINT.Name = "cmdPRINT"
		Me.cmdPRINT.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdPRINT.Size = New System.Drawing.Size(37, 37)
		Me.cmdPRINT.TabIndex = 30
		Me.cmdPRINT.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.ToolTip1.SetToolTip(Me.cmdPRINT, "Print Time Clock Information")
		'
		'cmdSELECTCUST
		'
		Me.cmdSELECTCUST.BackColor = System.Drawing.SystemColors.Control
		Me.cmdSELECTCUST.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdSELECTCUST.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdSELECTCUST.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdSELECTCUST.Image = CType(resources.GetObject("cmdSELECTCUST.Image"), System.Drawing.Image)
		Me.cmdSELECTCUST.Location = New System.Drawing.Point(436, 8)
		Me.cmdSELECTCUST.Name = "cmdSELECTCUST"
		Me.cmdSELECTCUST.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdSELECTCUST.Size = New System.Drawing.Size(33, 36)
		Me.cmdSELECTCUST.TabIndex = 31
		Me.cmdSELECTCUST.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.ToolTip1.SetToolTip(Me.cmdSELECTCUST, "Select Contact from List")
		'
		'cmdGET
		'
		Me.cmdGET.Image = CType(resources.GetObject("cmdGET.Image"), System.Drawing.Image)
		Me.cmdGET.Location = New System.Drawing.Point(708, 54)
		Me.cmdGET.Name = "cmdGET"
		Me.cmdGET.Size = New System.Drawing.Size(33, 33)
		Me.cmdGET.TabIndex = 41
		Me.ToolTip1.SetToolTip(Me.cmdGET, "Display Date Range")
		Me.cmdGET.Visible = False
		'
		'txtDATETO
		'
		Me.txtDATETO.AcceptsReturn = True
		Me.txtDATETO.AutoSize = False
		Me.txtDATETO.BackColor = System.Drawing.SystemColors.Window
		Me.txtDATETO.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtDATETO.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtDATETO.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtDATETO.Location = New System.Drawing.Point(632, 60)
		Me.txtDATETO.MaxLength = 0
		Me.txtDATETO.Name = "txtDATETO"
		Me.txtDATETO.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtDATETO.Size = New System.Drawing.Size(65, 19)
		Me.txtDATETO.TabIndex = 40
		Me.txtDATETO.Text = "Text2"
		Me.txtDATETO.Visible = False
		'
		'txtDATEFROM
		'
		Me.txtDATEFROM.AcceptsReturn = True
		Me.txtDATEFROM.AutoSize = False
		Me.txtDATEFROM.BackColor = System.Drawing.SystemColors.Window
		Me.txtDATEFROM.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtDATEFROM.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtDATEFROM.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtDATEFROM.Location = New System.Drawing.Point(556, 60)
		Me.txtDATEFROM.MaxLength = 0
		Me.txtDATEFROM.Name = "txtDATEFROM"
		Me.txtDATEFROM.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtDATEFROM.Size = New System.Drawing.Size(65, 19)
		Me.txtDATEFROM.TabIndex = 38
		Me.txtDATEFROM.Text = "Text1"
		Me.txtDATEFROM.Visible = False
		'
		'chkFILTERBYPROJECT
		'
		Me.chkFILTERBYPROJECT.BackColor = System.Drawing.SystemColors.Control
		Me.chkFILTERBYPROJECT.Cursor = System.Windows.Forms.Cursors.Default
		Me.chkFILTERBYPROJECT.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chkFILTERBYPROJECT.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkFILTERBYPROJECT.Location = New System.Drawing.Point(484, 88)
		Me.chkFILTERBYPROJECT.Name = "chkFILTERBYPROJECT"
		Me.chkFILTERBYPROJECT.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chkFILTERBYPROJECT.Size = New System.Drawing.Size(184, 18)
		Me.chkFILTERBYPROJECT.TabIndex = 35
		Me.chkFILTERBYPROJECT.Text = "Filter By Project Phases"
		'
		'optWEEK
		'
		Me.optWEEK.BackColor = System.Drawing.SystemColors.Control
		Me.optWEEK.Cursor = System.Windows.Forms.Cursors.Default
		Me.optWEEK.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optWEEK.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optWEEK.Location = New System.Drawing.Point(483, 24)
		Me.optWEEK.Name = "optWEEK"
		Me.optWEEK.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.optWEEK.Size = New System.Drawing.Size(76, 19)
		Me.optWEEK.TabIndex = 33
		Me.optWEEK.Text = "By Week"
		'
		'cboSELWEEK
		'
		Me.cboSELWEEK.BackColor = System.Drawing.SystemColors.Window
		Me.cboSELWEEK.Cursor = System.Windows.Forms.Cursors.Default
		Me.cboSELWEEK.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboSELWEEK.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cboSELWEEK.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cboSELWEEK.Location = New System.Drawing.Point(528, 60)
		Me.cboSELWEEK.Name = "cboSELWEEK"
		Me.cboSELWEEK.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cboSELWEEK.Size = New System.Drawing.Size(184, 22)
		Me.cboSELWEEK.TabIndex = 37
		Me.cboSELWEEK.Visible = False
		'
		'optDATERANGE
		'
		Me.optDATERANGE.BackColor = System.Drawing.SystemColors.Control
		Me.optDATERANGE.Cursor = System.Windows.Forms.Cursors.Default
		Me.optDATERANGE.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optDATERANGE.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optDATERANGE.Location = New System.Drawing.Point(483, 41)
		Me.optDATERANGE.Name = "optDATERANGE"
		Me.optDATERANGE.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.optDATERANGE.Size = New System.Drawing.Size(92, 19)
		Me.optDATERANGE.TabIndex = 34
		Me.optDATERANGE.Text = "Date Range"
		'
		'Timer1
		'
		Me.Timer1.Enabled = True
		'
		'cmdSWITCH
		'
		Me.cmdSWITCH.BackColor = System.Drawing.SystemColors.Control
		Me.cmdSWITCH.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdSWITCH.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdSWITCH.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdSWITCH.Location = New System.Drawing.Point(375, 506)
		Me.cmdSWITCH.Name = "cmdSWITCH"
		Me.cmdSWITCH.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdSWITCH.Size = New System.Drawing.Size(130, 32)
		Me.cmdSWITCH.TabIndex = 27
		Me.cmdSWITCH.Text = "&Switch Project"
		'
		'cmdCLOSE
		'
		Me.cmdCLOSE.BackColor = System.Drawing.SystemColors.Control
		Me.cmdCLOSE.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdCLOSE.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdCLOSE.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdCLOSE.Location = New System.Drawing.Point(513, 506)
		Me.cmdCLOSE.Name = "cmdCLOSE"
		Me.cmdCLOSE.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdCLOSE.Size = New System.Drawing.Size(125, 32)
		Me.cmdCLOSE.TabIndex = 28
		Me.cmdCLOSE.Text = "&Close"
		'
		'txtWORK_COMPLETED
		'
		Me.txtWORK_COMPLETED.AcceptsReturn = True
		Me.txtWORK_COMPLETED.AutoSize = False
		Me.txtWORK_COMPLETED.BackColor = System.Drawing.SystemColors.Window
		Me.txtWORK_COMPLETED.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtWORK_COMPLETED.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtWORK_COMPLETED.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtWORK_COMPLETED.Location = New System.Drawing.Point(11, 387)
		Me.txtWORK_COMPLETED.MaxLength = 0
		Me.txtWORK_COMPLETED.Multiline = True
		Me.txtWORK_COMPLETED.Name = "txtWORK_COMPLETED"
		Me.txtWORK_COMPLETED.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtWORK_COMPLETED.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me.txtWORK_COMPLETED.Size = New System.Drawing.Size(733, 65)
		Me.txtWORK_COMPLETED.TabIndex = 24
		Me.txtWORK_COMPLETED.Text = ""
		'
		'cmdCLOCKOUT
		'
		Me.cmdCLOCKOUT.BackColor = System.Drawing.SystemColors.Control
		Me.cmdCLOCKOUT.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdCLOCKOUT.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdCLOCKOUT.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdCLOCKOUT.Location = New System.Drawing.Point(236, 506)
		Me.cmdCLOCKOUT.Name = "cmdCLOCKOUT"
		Me.cmdCLOCKOUT.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdCLOCKOUT.Size = New System.Drawing.Size(131, 32)
		Me.cmdCLOCKOUT.TabIndex = 26
		Me.cmdCLOCKOUT.Text = "Clock &Out"
		'
		'cboPROJECT_PHASE
		'
		Me.cboPROJECT_PHASE.BackColor = System.Drawing.SystemColors.Window
		Me.cboPROJECT_PHASE.Cursor = System.Windows.Forms.Cursors.Default
		Me.cboPROJECT_PHASE.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboPROJECT_PHASE.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cboPROJECT_PHASE.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cboPROJECT_PHASE.Location = New System.Drawing.Point(241, 85)
		Me.cboPROJECT_PHASE.Name = "cboPROJECT_PHASE"
		Me.cboPROJECT_PHASE.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cboPROJECT_PHASE.Size = New System.Drawing.Size(192, 23)
		Me.cboPROJECT_PHASE.TabIndex = 15
		'
		'cmdCLOCKIN
		'
		Me.cmdCLOCKIN.BackColor = System.Drawing.SystemColors.Control
		Me.cmdCLOCKIN.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdCLOCKIN.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdCLOCKIN.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdCLOCKIN.Location = New System.Drawing.Point(100, 506)
		Me.cmdCLOCKIN.Name = "cmdCLOCKIN"
		Me.cmdCLOCKIN.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdCLOCKIN.Size = New System.Drawing.Size(128, 32)
		Me.cmdCLOCKIN.TabIndex = 25
		Me.cmdCLOCKIN.Text = "Clock &In"
		'
		'lblDASH
		'
		Me.lblDASH.BackColor = System.Drawing.SystemColors.Control
		Me.lblDASH.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblDASH.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblDASH.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblDASH.Location = New System.Drawing.Point(620, 60)
		Me.lblDASH.Name = "lblDASH"
		Me.lblDASH.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblDASH.Size = New System.Drawing.Size(16, 16)
		Me.lblDASH.TabIndex = 39
		Me.lblDASH.Text = "-"
		Me.lblDASH.Visible = False
		'
		'Line3
		'
		Me.Line3.BackColor = System.Drawing.SystemColors.WindowText
		Me.Line3.Location = New System.Drawing.Point(0, 497)
		Me.Line3.Name = "Line3"
		Me.Line3.Size = New System.Drawing.Size(760, 1)
		Me.Line3.TabIndex = 45
		'
		'lblcurCURRENTWEEK
		'
		Me.lblcurCURRENTWEEK.BackColor = System.Drawing.SystemColors.Control
		Me.lblcurCURRENTWEEK.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblcurCURRENTWEEK.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblcurCURRENTWEEK.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblcurCURRENTWEEK.Location = New System.Drawing.Point(484, 64)
		Me.lblcurCURRENTWEEK.Name = "lblcurCURRENTWEEK"
		Me.lblcurCURRENTWEEK.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblcurCURRENTWEEK.Size = New System.Drawing.Size(104, 16)
		Me.lblcurCURRENTWEEK.TabIndex = 36
		'
		'Line2
		'
		Me.Line2.BackColor = System.Drawing.SystemColors.WindowText
		Me.Line2.Location = New System.Drawing.Point(0, 0)
		Me.Line2.Name = "Line2"
		Me.Line2.Size = New System.Drawing.Size(780, 1)
		Me.Line2.TabIndex = 0
		'
		'lblTOTAL_TODAY
		'
		Me.lblTOTAL_TODAY.BackColor = System.Drawing.SystemColors.Control
		Me.lblTOTAL_TODAY.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblTOTAL_TODAY.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblTOTAL_TODAY.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.lblTOTAL_TODAY.Location = New System.Drawing.Point(667, 475)
		Me.lblTOTAL_TODAY.Name = "lblTOTAL_TODAY"
		Me.lblTOTAL_TODAY.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblTOTAL_TODAY.Size = New System.Drawing.Size(47, 16)
		Me.lblTOTAL_TODAY.TabIndex = 37
		Me.lblTOTAL_TODAY.Text = "00.00"
		Me.lblTOTAL_TODAY.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'lblcapDAY
		'
		Me.lblcapDAY.BackColor = System.Drawing.SystemColors.Control
		Me.lblcapDAY.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblcapDAY.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblcapDAY.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblcapDAY.Location = New System.Drawing.Point(600, 474)
		Me.lblcapDAY.Name = "lblcapDAY"
		Me.lblcapDAY.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblcapDAY.Size = New System.Drawing.Size(68, 16)
		Me.lblcapDAY.TabIndex = 36
		Me.lblcapDAY.Text = "Today:"
		Me.lblcapDAY.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'_Line1_1
		'
		Me._Line1_1.BackColor = System.Drawing.SystemColors.WindowText
		Me._Line1_1.Location = New System.Drawing.Point(4, 120)
		Me._Line1_1.Name = "_Line1_1"
		Me._Line1_1.Size = New System.Drawing.Size(749, 1)
		Me._Line1_1.TabIndex = 17
		'
		'lblTOTALAMOUNT
		'
		Me.lblTOTALAMOUNT.BackColor = System.Drawing.SystemColors.Control
		Me.lblTOTALAMOUNT.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblTOTALAMOUNT.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblTOTALAMOUNT.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.lblTOTALAMOUNT.Location = New System.Drawing.Point(404, 474)
		Me.lblTOTALAMOUNT.Name = "lblTOTALAMOUNT"
		Me.lblTOTALAMOUNT.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblTOTALAMOUNT.Size = New System.Drawing.Size(60, 16)
		Me.lblTOTALAMOUNT.TabIndex = 34
		Me.lblTOTALAMOUNT.Text = "00000.00"
		Me.lblTOTALAMOUNT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label11
		'
		Me.Label11.BackColor = System.Drawing.SystemColors.Control
		Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label11.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label11.Location = New System.Drawing.Point(364, 474)
		Me.Label11.Name = "Label11"
		Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label11.Size = New System.Drawing.Size(44, 16)
		Me.Label11.TabIndex = 33
		Me.Label11.Text = "Cost:"
		Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label10
		'
		Me.Label10.BackColor = System.Drawing.SystemColors.Control
		Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label10.Location = New System.Drawing.Point(472, 474)
		Me.Label10.Name = "Label10"
		Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label10.Size = New System.Drawing.Size(60, 16)
		Me.Label10.TabIndex = 32
		Me.Label10.Text = "Weekly:"
		Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'lblTOTAL_HOURS
		'
		Me.lblTOTAL_HOURS.BackColor = System.Drawing.SystemColors.Control
		Me.lblTOTAL_HOURS.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblTOTAL_HOURS.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblTOTAL_HOURS.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.lblTOTAL_HOURS.Location = New System.Drawing.Point(524, 475)
		Me.lblTOTAL_HOURS.Name = "lblTOTAL_HOURS"
		Me.lblTOTAL_HOURS.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblTOTAL_HOURS.Size = New System.Drawing.Size(73, 16)
		Me.lblTOTAL_HOURS.TabIndex = 31
		Me.lblTOTAL_HOURS.Text = "0000.00 hrs"
		Me.lblTOTAL_HOURS.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'lblcapSUMM_PHASE_RATE
		'
		Me.lblcapSUMM_PHASE_RATE.BackColor = System.Drawing.SystemColors.Control
		Me.lblcapSUMM_PHASE_RATE.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblcapSUMM_PHASE_RATE.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblcapSUMM_PHASE_RATE.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblcapSUMM_PHASE_RATE.Location = New System.Drawing.Point(592, 454)
		Me.lblcapSUMM_PHASE_RATE.Name = "lblcapSUMM_PHASE_RATE"
		Me.lblcapSUMM_PHASE_RATE.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblcapSUMM_PHASE_RATE.Size = New System.Drawing.Size(76, 18)
		Me.lblcapSUMM_PHASE_RATE.TabIndex = 13
		Me.lblcapSUMM_PHASE_RATE.Text = "Phase Rate:"
		Me.lblcapSUMM_PHASE_RATE.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'lblWORK_ID
		'
		Me.lblWORK_ID.BackColor = System.Drawing.SystemColors.Control
		Me.lblWORK_ID.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblWORK_ID.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblWORK_ID.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.lblWORK_ID.Location = New System.Drawing.Point(352, 12)
		Me.lblWORK_ID.Name = "lblWORK_ID"
		Me.lblWORK_ID.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblWORK_ID.Size = New System.Drawing.Size(73, 17)
		Me.lblWORK_ID.TabIndex = 4
		Me.lblWORK_ID.Text = "-1"
		Me.lblWORK_ID.Visible = False
		'
		'Label8
		'
		Me.Label8.BackColor = System.Drawing.SystemColors.Control
		Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label8.Location = New System.Drawing.Point(292, 12)
		Me.Label8.Name = "Label8"
		Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label8.Size = New System.Drawing.Size(61, 17)
		Me.Label8.TabIndex = 3
		Me.Label8.Text = "Work Id:"
		Me.Label8.Visible = False
		'
		'Label7
		'
		Me.Label7.BackColor = System.Drawing.SystemColors.Control
		Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label7.Font = New System.Drawing.Font("Arial", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label7.Location = New System.Drawing.Point(10, 372)
		Me.Label7.Name = "Label7"
		Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label7.Size = New System.Drawing.Size(109, 17)
		Me.Label7.TabIndex = 23
		Me.Label7.Text = "Work Completed:"
		'
		'Label6
		'
		Me.Label6.BackColor = System.Drawing.SystemColors.Control
		Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label6.Location = New System.Drawing.Point(291, 40)
		Me.Label6.Name = "Label6"
		Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label6.Size = New System.Drawing.Size(69, 17)
		Me.Label6.TabIndex = 10
		Me.Label6.Text = "Time Out:"
		'
		'Label5
		'
		Me.Label5.BackColor = System.Drawing.SystemColors.Control
		Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label5.Location = New System.Drawing.Point(151, 40)
		Me.Label5.Name = "Label5"
		Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label5.Size = New System.Drawing.Size(57, 17)
		Me.Label5.TabIndex = 8
		Me.Label5.Text = "Time In:"
		'
		'lblHRFOR
		'
		Me.lblHRFOR.BackColor = System.Drawing.SystemColors.Control
		Me.lblHRFOR.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblHRFOR.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblHRFOR.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.lblHRFOR.Location = New System.Drawing.Point(156, 129)
		Me.lblHRFOR.Name = "lblHRFOR"
		Me.lblHRFOR.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblHRFOR.Size = New System.Drawing.Size(192, 16)
		Me.lblHRFOR.TabIndex = 19
		'
		'lblCONTACT_ID
		'
		Me.lblCONTACT_ID.BackColor = System.Drawing.SystemColors.Control
		Me.lblCONTACT_ID.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblCONTACT_ID.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblCONTACT_ID.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.lblCONTACT_ID.Location = New System.Drawing.Point(388, 64)
		Me.lblCONTACT_ID.Name = "lblCONTACT_ID"
		Me.lblCONTACT_ID.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblCONTACT_ID.Size = New System.Drawing.Size(28, 17)
		Me.lblCONTACT_ID.TabIndex = 5
		Me.lblCONTACT_ID.Text = "-1"
		Me.lblCONTACT_ID.Visible = False
		'
		'lblCOMPANY
		'
		Me.lblCOMPANY.BackColor = System.Drawing.SystemColors.Control
		Me.lblCOMPANY.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblCOMPANY.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblCOMPANY.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.lblCOMPANY.Location = New System.Drawing.Point(82, 12)
		Me.lblCOMPANY.Name = "lblCOMPANY"
		Me.lblCOMPANY.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblCOMPANY.Size = New System.Drawing.Size(205, 15)
		Me.lblCOMPANY.TabIndex = 2
		'
		'Label3
		'
		Me.Label3.BackColor = System.Drawing.SystemColors.Control
		Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label3.Location = New System.Drawing.Point(15, 12)
		Me.Label3.Name = "Label3"
		Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label3.Size = New System.Drawing.Size(81, 13)
		Me.Label3.TabIndex = 1
		Me.Label3.Text = "Customer:"
		'
		'Label2
		'
		Me.Label2.BackColor = System.Drawing.SystemColors.Control
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.Location = New System.Drawing.Point(241, 69)
		Me.Label2.Name = "Label2"
		Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2.Size = New System.Drawing.Size(124, 17)
		Me.Label2.TabIndex = 14
		Me.Label2.Text = "Project Phase:"
		'
		'Label1
		'
		Me.Label1.BackColor = System.Drawing.SystemColors.Control
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(15, 40)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(42, 17)
		Me.Label1.TabIndex = 6
		Me.Label1.Text = "Date:"
		'
		'Label4
		'
		Me.Label4.BackColor = System.Drawing.SystemColors.Control
		Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label4.Font = New System.Drawing.Font("Arial", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label4.Location = New System.Drawing.Point(11, 129)
		Me.Label4.Name = "Label4"
		Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label4.Size = New System.Drawing.Size(156, 16)
		Me.Label4.TabIndex = 18
		Me.Label4.Text = "Services Performed For:"
		'
		'MainMenu1
		'
		Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuOPTIONS, Me.mnuHELP})
		'
		'mnuOPTIONS
		'
		Me.mnuOPTIONS.Index = 0
		Me.mnuOPTIONS.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuTC_PROJECTS, Me.mnuTC_SETTINGS, Me.mnuTRANSFER, Me.MenuItem1, Me.mnuEXIT})
		Me.mnuOPTIONS.Text = "Options                     "
		'
		'mnuTC_PROJECTS
		'
		Me.mnuTC_PROJECTS.Index = 0
		Me.mnuTC_PROJECTS.Text = "Edit Projects"
		'
		'mnuTC_SETTINGS
		'
		Me.mnuTC_SETTINGS.Index = 1
		Me.mnuTC_SETTINGS.Text = "IC Pro Settings"
		Me.mnuTC_SETTINGS.Visible = False
		'
		'mnuTRANSFER
		'
		Me.mnuTRANSFER.Index = 2
		Me.mnuTRANSFER.Text = "Transfer to Different Contact"
		'
		'MenuItem1
		'
		Me.MenuItem1.Index = 3
		Me.MenuItem1.Text = "-"
		'
		'mnuEXIT
		'
		Me.mnuEXIT.Index = 4
		Me.mnuEXIT.Shortcut = System.Windows.Forms.Shortcut.CtrlQ
		Me.mnuEXIT.Text = "Exit Time Clock"
		'
		'mnuHELP
		'
		Me.mnuHELP.Index = 1
		Me.mnuHELP.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuABOUT})
		Me.mnuHELP.Text = "Help                 "
		'
		'mnuABOUT
		'
		Me.mnuABOUT.Index = 0
		Me.mnuABOUT.Shortcut = System.Windows.Forms.Shortcut.CtrlA
		Me.mnuABOUT.Text = "About Job Tracker"
		'
		'DataGrid1
		'
		Me.DataGrid1.AllowSorting = False
		Me.DataGrid1.CaptionVisible = False
		Me.DataGrid1.DataMember = ""
		Me.DataGrid1.HeaderForeColor = System.Drawing.SystemColors.ControlText
		Me.DataGrid1.Location = New System.Drawing.Point(12, 144)
		Me.DataGrid1.Name = "DataGrid1"
		Me.DataGrid1.ReadOnly = True
		Me.DataGrid1.RowHeaderWidth = 15
		Me.DataGrid1.Size = New System.Drawing.Size(732, 222)
		Me.DataGrid1.TabIndex = 22
		'
		'optALL
		'
		Me.optALL.Checked = True
		Me.optALL.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optALL.Location = New System.Drawing.Point(483, 8)
		Me.optALL.Name = "optALL"
		Me.optALL.Size = New System.Drawing.Size(76, 16)
		Me.optALL.TabIndex = 32
		Me.optALL.TabStop = True
		Me.optALL.Text = "All Dates"
		'
		'Label12
		'
		Me.Label12.BackColor = System.Drawing.SystemColors.WindowText
		Me.Label12.Location = New System.Drawing.Point(476, -20)
		Me.Label12.Name = "Label12"
		Me.Label12.Size = New System.Drawing.Size(1, 140)
		Me.Label12.TabIndex = 42
		'
		'txtDATE_WORKED
		'
		Me.txtDATE_WORKED.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtDATE_WORKED.Format = System.Windows.Forms.DateTimePickerFormat.Short
		Me.txtDATE_WORKED.Location = New System.Drawing.Point(53, 37)
		Me.txtDATE_WORKED.Name = "txtDATE_WORKED"
		Me.txtDATE_WORKED.Size = New System.Drawing.Size(93, 21)
		Me.txtDATE_WORKED.TabIndex = 7
		'
		'txtTIME_END
		'
		Me.txtTIME_END.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtTIME_END.Location = New System.Drawing.Point(351, 37)
		Me.txtTIME_END.Name = "txtTIME_END"
		Me.txtTIME_END.Size = New System.Drawing.Size(80, 23)
		Me.txtTIME_END.TabIndex = 11
		'
		'txtTIME_START
		'
		Me.txtTIME_START.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtTIME_START.Location = New System.Drawing.Point(199, 37)
		Me.txtTIME_START.Name = "txtTIME_START"
		Me.txtTIME_START.Size = New System.Drawing.Size(84, 23)
		Me.txtTIME_START.TabIndex = 9
		'
		'Label13
		'
		Me.Label13.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label13.Location = New System.Drawing.Point(15, 69)
		Me.Label13.Name = "Label13"
		Me.Label13.Size = New System.Drawing.Size(60, 16)
		Me.Label13.TabIndex = 12
		Me.Label13.Text = "Project:"
		'
		'cboPROJECT
		'
		Me.cboPROJECT.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboPROJECT.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cboPROJECT.Location = New System.Drawing.Point(15, 85)
		Me.cboPROJECT.Name = "cboPROJECT"
		Me.cboPROJECT.Size = New System.Drawing.Size(224, 23)
		Me.cboPROJECT.TabIndex = 13
		'
		'Label14
		'
		Me.Label14.Font = New System.Drawing.Font("Arial", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label14.Location = New System.Drawing.Point(356, 129)
		Me.Label14.Name = "Label14"
		Me.Label14.Size = New System.Drawing.Size(100, 16)
		Me.Label14.TabIndex = 20
		Me.Label14.Text = "Current Project:"
		'
		'lblHRFORPROJECT
		'
		Me.lblHRFORPROJECT.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblHRFORPROJECT.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.lblHRFORPROJECT.Location = New System.Drawing.Point(452, 129)
		Me.lblHRFORPROJECT.Name = "lblHRFORPROJECT"
		Me.lblHRFORPROJECT.Size = New System.Drawing.Size(344, 16)
		Me.lblHRFORPROJECT.TabIndex = 21
		'
		'lblcapSUMM_QUOTED_COST
		'
		Me.lblcapSUMM_QUOTED_COST.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblcapSUMM_QUOTED_COST.Location = New System.Drawing.Point(204, 454)
		Me.lblcapSUMM_QUOTED_COST.Name = "lblcapSUMM_QUOTED_COST"
		Me.lblcapSUMM_QUOTED_COST.Size = New System.Drawing.Size(84, 18)
		Me.lblcapSUMM_QUOTED_COST.TabIndex = 52
		Me.lblcapSUMM_QUOTED_COST.Text = "Quoted Cost:"
		Me.lblcapSUMM_QUOTED_COST.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'lblSUMM_PHASE_QUOTED_COST
		'
		Me.lblSUMM_PHASE_QUOTED_COST.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblSUMM_PHASE_QUOTED_COST.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.lblSUMM_PHASE_QUOTED_COST.Location = New System.Drawing.Point(281, 455)
		Me.lblSUMM_PHASE_QUOTED_COST.Name = "lblSUMM_PHASE_QUOTED_COST"
		Me.lblSUMM_PHASE_QUOTED_COST.Size = New System.Drawing.Size(68, 18)
		Me.lblSUMM_PHASE_QUOTED_COST.TabIndex = 53
		Me.lblSUMM_PHASE_QUOTED_COST.Text = "00000.00"
		Me.lblSUMM_PHASE_QUOTED_COST.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'lblSUMM_PHASE_RATE
		'
		Me.lblSUMM_PHASE_RATE.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblSUMM_PHASE_RATE.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.lblSUMM_PHASE_RATE.Location = New System.Drawing.Point(663, 454)
		Me.lblSUMM_PHASE_RATE.Name = "lblSUMM_PHASE_RATE"
		Me.lblSUMM_PHASE_RATE.Size = New System.Drawing.Size(47, 18)
		Me.lblSUMM_PHASE_RATE.TabIndex = 54
		Me.lblSUMM_PHASE_RATE.Text = "000.00"
		Me.lblSUMM_PHASE_RATE.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'lblcapSUMM_PHASE_HOURS
		'
		Me.lblcapSUMM_PHASE_HOURS.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblcapSUMM_PHASE_HOURS.Location = New System.Drawing.Point(472, 454)
		Me.lblcapSUMM_PHASE_HOURS.Name = "lblcapSUMM_PHASE_HOURS"
		Me.lblcapSUMM_PHASE_HOURS.Size = New System.Drawing.Size(41, 18)
		Me.lblcapSUMM_PHASE_HOURS.TabIndex = 55
		Me.lblcapSUMM_PHASE_HOURS.Text = "Daily:"
		Me.lblcapSUMM_PHASE_HOURS.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'lblSUMM_PHASE_HOURS
		'
		Me.lblSUMM_PHASE_HOURS.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblSUMM_PHASE_HOURS.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.lblSUMM_PHASE_HOURS.Location = New System.Drawing.Point(523, 454)
		Me.lblSUMM_PHASE_HOURS.Name = "lblSUMM_PHASE_HOURS"
		Me.lblSUMM_PHASE_HOURS.Size = New System.Drawing.Size(64, 18)
		Me.lblSUMM_PHASE_HOURS.TabIndex = 56
		Me.lblSUMM_PHASE_HOURS.Text = "0.00 hrs"
		Me.lblSUMM_PHASE_HOURS.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'lblcapSUMM_ACTUAL_COST
		'
		Me.lblcapSUMM_ACTUAL_COST.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblcapSUMM_ACTUAL_COST.Location = New System.Drawing.Point(364, 454)
		Me.lblcapSUMM_ACTUAL_COST.Name = "lblcapSUMM_ACTUAL_COST"
		Me.lblcapSUMM_ACTUAL_COST.Size = New System.Drawing.Size(41, 18)
		Me.lblcapSUMM_ACTUAL_COST.TabIndex = 57
		Me.lblcapSUMM_ACTUAL_COST.Text = "Cost:"
		Me.lblcapSUMM_ACTUAL_COST.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'lblSUMM_PHASE_ACTUAL_COST
		'
		Me.lblSUMM_PHASE_ACTUAL_COST.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblSUMM_PHASE_ACTUAL_COST.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.lblSUMM_PHASE_ACTUAL_COST.Location = New System.Drawing.Point(400, 456)
		Me.lblSUMM_PHASE_ACTUAL_COST.Name = "lblSUMM_PHASE_ACTUAL_COST"
		Me.lblSUMM_PHASE_ACTUAL_COST.Size = New System.Drawing.Size(63, 18)
		Me.lblSUMM_PHASE_ACTUAL_COST.TabIndex = 58
		Me.lblSUMM_PHASE_ACTUAL_COST.Text = "00000.00"
		Me.lblSUMM_PHASE_ACTUAL_COST.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label17
		'
		Me.Label17.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label17.Location = New System.Drawing.Point(205, 475)
		Me.Label17.Name = "Label17"
		Me.Label17.Size = New System.Drawing.Size(84, 16)
		Me.Label17.TabIndex = 59
		Me.Label17.Text = "Quoted Cost:"
		Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'txtPROJECT_COST
		'
		Me.txtPROJECT_COST.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtPROJECT_COST.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.txtPROJECT_COST.Location = New System.Drawing.Point(281, 475)
		Me.txtPROJECT_COST.Name = "txtPROJECT_COST"
		Me.txtPROJECT_COST.Size = New System.Drawing.Size(66, 16)
		Me.txtPROJECT_COST.TabIndex = 60
		Me.txtPROJECT_COST.Text = "000000.00"
		Me.txtPROJECT_COST.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'lblcap_summ_phase
		'
		Me.lblcap_summ_phase.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblcap_summ_phase.Location = New System.Drawing.Point(11, 454)
		Me.lblcap_summ_phase.Name = "lblcap_summ_phase"
		Me.lblcap_summ_phase.Size = New System.Drawing.Size(50, 18)
		Me.lblcap_summ_phase.TabIndex = 61
		Me.lblcap_summ_phase.Text = "Phase:"
		Me.lblcap_summ_phase.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'lblSUMM_PHASE
		'
		Me.lblSUMM_PHASE.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblSUMM_PHASE.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.lblSUMM_PHASE.Location = New System.Drawing.Point(60, 455)
		Me.lblSUMM_PHASE.Name = "lblSUMM_PHASE"
		Me.lblSUMM_PHASE.Size = New System.Drawing.Size(220, 18)
		Me.lblSUMM_PHASE.TabIndex = 62
		Me.lblSUMM_PHASE.Text = "Report Phase"
		Me.lblSUMM_PHASE.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label9
		'
		Me.Label9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label9.Location = New System.Drawing.Point(11, 474)
		Me.Label9.Name = "Label9"
		Me.Label9.Size = New System.Drawing.Size(72, 15)
		Me.Label9.TabIndex = 63
		Me.Label9.Text = "Project:"
		'
		'lblSUMM_PROJECT
		'
		Me.lblSUMM_PROJECT.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblSUMM_PROJECT.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.lblSUMM_PROJECT.Location = New System.Drawing.Point(60, 475)
		Me.lblSUMM_PROJECT.Name = "lblSUMM_PROJECT"
		Me.lblSUMM_PROJECT.Size = New System.Drawing.Size(195, 16)
		Me.lblSUMM_PROJECT.TabIndex = 64
		Me.lblSUMM_PROJECT.Text = "Project Program"
		'
		'frmTIMECLOCK
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(750, 547)
		Me.Controls.Add(Me.lblSUMM_PHASE_RATE)
		Me.Controls.Add(Me.lblTOTAL_TODAY)
		Me.Controls.Add(Me.lblcapSUMM_PHASE_RATE)
		Me.Controls.Add(Me.lblcapDAY)
		Me.Controls.Add(Me.cmdREMLINE)
		Me.Controls.Add(Me.lblSUMM_PHASE_HOURS)
		Me.Controls.Add(Me.lblcapSUMM_PHASE_HOURS)
		Me.Controls.Add(Me.lblSUMM_PHASE_ACTUAL_COST)
		Me.Controls.Add(Me.lblcapSUMM_ACTUAL_COST)
		Me.Controls.Add(Me.lblTOTAL_HOURS)
		Me.Controls.Add(Me.lblSUMM_PHASE_QUOTED_COST)
		Me.Controls.Add(Me.lblcapSUMM_QUOTED_COST)
		Me.Controls.Add(Me.lblSUMM_PHASE)
		Me.Controls.Add(Me.lblcap_summ_phase)
		Me.Controls.Add(Me.lblCOMPANY)
		Me.Controls.Add(Me.Label10)
		Me.Controls.Add(Me.Line3)
		Me.Controls.Add(Me.cmdUPDATE)
		Me.Controls.Add(Me.cboPROJECT)
		Me.Controls.Add(Me.Label13)
		Me.Controls.Add(Me.txtTIME_START)
		Me.Controls.Add(Me.txtTIME_END)
		Me.Controls.Add(Me.txtDATE_WORKED)
		Me.Controls.Add(Me.cmdGET)
		Me.Controls.Add(Me.DataGrid1)
		Me.Controls.Add(Me.txtDATETO)
		Me.Controls.Add(Me.txtDATEFROM)
		Me.Controls.Add(Me.txtWORK_COMPLETED)
		Me.Controls.Add(Me.chkFILTERBYPROJECT)
		Me.Controls.Add(Me.cboSELWEEK)
		Me.Controls.Add(Me.cmdPRINT)
		Me.Controls.Add(Me.cmdSELECTCUST)
		Me.Controls.Add(Me.cmdSWITCH)
		Me.Controls.Add(Me.cmdCLOSE)
		Me.Controls.Add(Me.cmdCLOCKOUT)
		Me.Controls.Add(Me.cboPROJECT_PHASE)
		Me.Controls.Add(Me.cmdCLOCKIN)
		Me.Controls.Add(Me.lblDASH)
		Me.Controls.Add(Me.lblcurCURRENTWEEK)
		Me.Controls.Add(Me.Line2)
		Me.Controls.Add(Me._Line1_1)
		Me.Controls.Add(Me.lblTOTALAMOUNT)
		Me.Controls.Add(Me.Label11)
		Me.Controls.Add(Me.lblWORK_ID)
		Me.Controls.Add(Me.Label8)
		Me.Controls.Add(Me.Label7)
		Me.Controls.Add(Me.Label6)
		Me.Controls.Add(Me.Label5)
		Me.Controls.Add(Me.lblCONTACT_ID)
		Me.Controls.Add(Me.Label3)
		Me.Controls.Add(Me.Label2)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.optALL)
		Me.Controls.Add(Me.optDATERANGE)
		Me.Controls.Add(Me.optWEEK)
		Me.Controls.Add(Me.Label12)
		Me.Controls.Add(Me.lblHRFORPROJECT)
		Me.Controls.Add(Me.lblHRFOR)
		Me.Controls.Add(Me.Label4)
		Me.Controls.Add(Me.txtPROJECT_COST)
		Me.Controls.Add(Me.Label17)
		Me.Controls.Add(Me.Label14)
		Me.Controls.Add(Me.lblSUMM_PROJECT)
		Me.Controls.Add(Me.Label9)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(138, 168)
		Me.MaximizeBox = False
		Me.Menu = Me.MainMenu1
		Me.Name = "frmTIMECLOCK"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Time Tracker"
		CType(Me.DataGrid1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
#End Region 
End Class
