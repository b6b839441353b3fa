<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTIMECLOCK_PRINT
#Region "Windows Form Designer generated code "
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub

	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip

	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmTIMECLOCK_PRINT))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.cboSELWEEK = New System.Windows.Forms.ComboBox
		Me.cboPROJECT_PHASE = New System.Windows.Forms.ComboBox
		Me.cboSELPRINTER = New System.Windows.Forms.ComboBox
		Me.chkCSV = New System.Windows.Forms.CheckBox
		Me.cmdIMPORT = New System.Windows.Forms.Button
		Me.optDATERANGE = New System.Windows.Forms.RadioButton
		Me.optWEEK = New System.Windows.Forms.RadioButton
		Me.txtDATETO = New System.Windows.Forms.TextBox
		Me.txtDATEFROM = New System.Windows.Forms.TextBox
		Me.cmdCLOSE = New System.Windows.Forms.Button
		Me.cmdPRINT = New System.Windows.Forms.Button
		Me.cmdPREVIEW = New System.Windows.Forms.Button
		Me.Label4 = New System.Windows.Forms.Label
		Me.Label3 = New System.Windows.Forms.Label
		Me.lblPREVFORM = New System.Windows.Forms.Label
		Me.lblCONTACT_ID = New System.Windows.Forms.Label
		Me.Line1 = New System.Windows.Forms.Label
		Me.lblBAR = New System.Windows.Forms.Label
		Me.optALL = New System.Windows.Forms.RadioButton
		Me.Label1 = New System.Windows.Forms.Label
		Me.lblPROJECT = New System.Windows.Forms.Label
		Me.Panel1 = New System.Windows.Forms.Panel
		Me.optSHOWHOURLYRATE = New System.Windows.Forms.RadioButton
		Me.optSHOWQUOTEDPRICE = New System.Windows.Forms.RadioButton
		Me.optSHOWNONE = New System.Windows.Forms.RadioButton
		Me.Label2 = New System.Windows.Forms.Label
		Me.chkOnlyShowItems = New System.Windows.Forms.CheckBox
		Me.cboProject = New System.Windows.Forms.ComboBox
		Me.Panel1.SuspendLayout()
		Me.SuspendLayout()
		Me.cboSELWEEK.BackColor = System.Drawing.SystemColors.Window
		Me.cboSELWEEK.Cursor = System.Windows.Forms.Cursors.Default
		Me.cboSELWEEK.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboSELWEEK.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cboSELWEEK.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cboSELWEEK.Location = New System.Drawing.Point(87, 64)
		Me.cboSELWEEK.Name = "cboSELWEEK"
		Me.cboSELWEEK.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cboSELWEEK.Size = New System.Drawing.Size(176, 22)
		Me.cboSELWEEK.TabIndex = 6
		Me.cboPROJECT_PHASE.BackColor = System.Drawing.SystemColors.Window
		Me.cboPROJECT_PHASE.Cursor = System.Windows.Forms.Cursors.Default
		Me.cboPROJECT_PHASE.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboPROJECT_PHASE.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cboPROJECT_PHASE.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cboPROJECT_PHASE.Location = New System.Drawing.Point(146, 173)
		Me.cboPROJECT_PHASE.Name = "cboPROJECT_PHASE"
		Me.cboPROJECT_PHASE.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cboPROJECT_PHASE.Size = New System.Drawing.Size(201, 22)
		Me.cboPROJECT_PHASE.TabIndex = 18
		Me.cboSELPRINTER.BackColor = System.Drawing.SystemColors.Window
		Me.cboSELPRINTER.Cursor = System.Windows.Forms.Cursors.Default
		Me.cboSELPRINTER.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboSELPRINTER.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cboSELPRINTER.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cboSELPRINTER.Location = New System.Drawing.Point(95, 5)
		Me.cboSELPRINTER.Name = "cboSELPRINTER"
		Me.cboSELPRINTER.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cboSELPRINTER.Size = New System.Drawing.Size(241, 22)
		Me.cboSELPRINTER.Sorted = True
		Me.cboSELPRINTER.TabIndex = 1
		Me.chkCSV.BackColor = System.Drawing.SystemColors.Control
		Me.chkCSV.Cursor = System.Windows.Forms.Cursors.Default
		Me.chkCSV.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chkCSV.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkCSV.Location = New System.Drawing.Point(256, 205)
		Me.chkCSV.Name = "chkCSV"
		Me.chkCSV.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chkCSV.Size = New System.Drawing.Size(121, 17)
		Me.chkCSV.TabIndex = 21
		Me.chkCSV.Text = "Output to CSV"
		Me.chkCSV.Visible = False
		Me.cmdIMPORT.BackColor = System.Drawing.SystemColors.Control
		Me.cmdIMPORT.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdIMPORT.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdIMPORT.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdIMPORT.Location = New System.Drawing.Point(268, 59)
		Me.cmdIMPORT.Name = "cmdIMPORT"
		Me.cmdIMPORT.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdIMPORT.Size = New System.Drawing.Size(120, 30)
		Me.cmdIMPORT.TabIndex = 1
		Me.cmdIMPORT.Text = "Import to Invoice"
		Me.cmdIMPORT.Visible = False
		Me.optDATERANGE.BackColor = System.Drawing.SystemColors.Control
		Me.optDATERANGE.Cursor = System.Windows.Forms.Cursors.Default
		Me.optDATERANGE.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optDATERANGE.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optDATERANGE.Location = New System.Drawing.Point(8, 88)
		Me.optDATERANGE.Name = "optDATERANGE"
		Me.optDATERANGE.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.optDATERANGE.Size = New System.Drawing.Size(96, 17)
		Me.optDATERANGE.TabIndex = 7
		Me.optDATERANGE.Text = "Date Range:"
		Me.optWEEK.BackColor = System.Drawing.SystemColors.Control
		Me.optWEEK.Cursor = System.Windows.Forms.Cursors.Default
		Me.optWEEK.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optWEEK.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optWEEK.Location = New System.Drawing.Point(8, 65)
		Me.optWEEK.Name = "optWEEK"
		Me.optWEEK.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.optWEEK.Size = New System.Drawing.Size(80, 18)
		Me.optWEEK.TabIndex = 5
		Me.optWEEK.Text = "By Week:"
		Me.txtDATETO.AcceptsReturn = True
		Me.txtDATETO.AutoSize = False
		Me.txtDATETO.BackColor = System.Drawing.SystemColors.Window
		Me.txtDATETO.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtDATETO.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtDATETO.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtDATETO.Location = New System.Drawing.Point(180, 88)
		Me.txtDATETO.MaxLength = 0
		Me.txtDATETO.Name = "txtDATETO"
		Me.txtDATETO.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtDATETO.Size = New System.Drawing.Size(69, 19)
		Me.txtDATETO.TabIndex = 9
		Me.txtDATETO.Text = ""
		Me.txtDATEFROM.AcceptsReturn = True
		Me.txtDATEFROM.AutoSize = False
		Me.txtDATEFROM.BackColor = System.Drawing.SystemColors.Window
		Me.txtDATEFROM.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtDATEFROM.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtDATEFROM.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtDATEFROM.Location = New System.Drawing.Point(96, 88)
		Me.txtDATEFROM.MaxLength = 0
		Me.txtDATEFROM.Name = "txtDATEFROM"
		Me.txtDATEFROM.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtDATEFROM.Size = New System.Drawing.Size(69, 19)
		Me.txtDATEFROM.TabIndex = 8
		Me.txtDATEFROM.Text = ""
		Me.cmdCLOSE.BackColor = System.Drawing.SystemColors.Control
		Me.cmdCLOSE.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdCLOSE.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdCLOSE.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdCLOSE.Location = New System.Drawing.Point(264, 229)
		Me.cmdCLOSE.Name = "cmdCLOSE"
		Me.cmdCLOSE.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdCLOSE.Size = New System.Drawing.Size(120, 30)
		Me.cmdCLOSE.TabIndex = 0
		Me.cmdCLOSE.Text = "&Close"
		Me.cmdPRINT.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPRINT.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdPRINT.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPRINT.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPRINT.Location = New System.Drawing.Point(140, 229)
		Me.cmdPRINT.Name = "cmdPRINT"
		Me.cmdPRINT.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdPRINT.Size = New System.Drawing.Size(116, 30)
		Me.cmdPRINT.TabIndex = 23
		Me.cmdPRINT.Text = "&Print"
		Me.cmdPREVIEW.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPREVIEW.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdPREVIEW.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPREVIEW.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPREVIEW.Location = New System.Drawing.Point(8, 229)
		Me.cmdPREVIEW.Name = "cmdPREVIEW"
		Me.cmdPREVIEW.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdPREVIEW.Size = New System.Drawing.Size(124, 30)
		Me.cmdPREVIEW.TabIndex = 22
		Me.cmdPREVIEW.Text = "&Preview"
		Me.Label4.BackColor = System.Drawing.SystemColors.Control
		Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label4.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label4.Location = New System.Drawing.Point(8, 176)
		Me.Label4.Name = "Label4"
		Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label4.Size = New System.Drawing.Size(152, 17)
		Me.Label4.TabIndex = 17
		Me.Label4.Text = "Filter by Project Phase:"
		Me.Label3.BackColor = System.Drawing.SystemColors.Control
		Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label3.Location = New System.Drawing.Point(7, 9)
		Me.Label3.Name = "Label3"
		Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label3.Size = New System.Drawing.Size(113, 13)
		Me.Label3.TabIndex = 0
		Me.Label3.Text = "Select Printer:"
		Me.lblPREVFORM.BackColor = System.Drawing.SystemColors.Control
		Me.lblPREVFORM.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblPREVFORM.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblPREVFORM.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblPREVFORM.Location = New System.Drawing.Point(356, 172)
		Me.lblPREVFORM.Name = "lblPREVFORM"
		Me.lblPREVFORM.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblPREVFORM.Size = New System.Drawing.Size(29, 20)
		Me.lblPREVFORM.TabIndex = 19
		Me.lblPREVFORM.Text = "I"
		Me.lblPREVFORM.Visible = False
		Me.lblCONTACT_ID.BackColor = System.Drawing.SystemColors.Control
		Me.lblCONTACT_ID.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblCONTACT_ID.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblCONTACT_ID.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.lblCONTACT_ID.Location = New System.Drawing.Point(344, 8)
		Me.lblCONTACT_ID.Name = "lblCONTACT_ID"
		Me.lblCONTACT_ID.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblCONTACT_ID.Size = New System.Drawing.Size(109, 17)
		Me.lblCONTACT_ID.TabIndex = 2
		Me.lblCONTACT_ID.Text = "-1"
		Me.lblCONTACT_ID.Visible = False
		Me.Line1.BackColor = System.Drawing.SystemColors.WindowText
		Me.Line1.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Line1.Location = New System.Drawing.Point(0, 37)
		Me.Line1.Name = "Line1"
		Me.Line1.Size = New System.Drawing.Size(400, 1)
		Me.Line1.TabIndex = 3
		Me.lblBAR.BackColor = System.Drawing.SystemColors.Control
		Me.lblBAR.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblBAR.Font = New System.Drawing.Font("Arial", 13.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblBAR.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblBAR.Location = New System.Drawing.Point(166, 86)
		Me.lblBAR.Name = "lblBAR"
		Me.lblBAR.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblBAR.Size = New System.Drawing.Size(13, 25)
		Me.lblBAR.TabIndex = 10
		Me.lblBAR.Text = "-"
		Me.optALL.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optALL.Location = New System.Drawing.Point(8, 43)
		Me.optALL.Name = "optALL"
		Me.optALL.Size = New System.Drawing.Size(80, 18)
		Me.optALL.TabIndex = 4
		Me.optALL.Text = "All Dates"
		Me.Label1.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label1.Location = New System.Drawing.Point(8, 146)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(56, 18)
		Me.Label1.TabIndex = 12
		Me.Label1.Text = "Project:"
		Me.lblPROJECT.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblPROJECT.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.lblPROJECT.Location = New System.Drawing.Point(60, 148)
		Me.lblPROJECT.Name = "lblPROJECT"
		Me.lblPROJECT.Size = New System.Drawing.Size(288, 20)
		Me.lblPROJECT.TabIndex = 16
		Me.Panel1.Controls.Add(Me.optSHOWHOURLYRATE)
		Me.Panel1.Controls.Add(Me.optSHOWQUOTEDPRICE)
		Me.Panel1.Controls.Add(Me.optSHOWNONE)
		Me.Panel1.Controls.Add(Me.Label2)
		Me.Panel1.Location = New System.Drawing.Point(8, 112)
		Me.Panel1.Name = "Panel1"
		Me.Panel1.Size = New System.Drawing.Size(372, 28)
		Me.Panel1.TabIndex = 11
		Me.optSHOWHOURLYRATE.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optSHOWHOURLYRATE.Location = New System.Drawing.Point(227, 8)
		Me.optSHOWHOURLYRATE.Name = "optSHOWHOURLYRATE"
		Me.optSHOWHOURLYRATE.Size = New System.Drawing.Size(124, 16)
		Me.optSHOWHOURLYRATE.TabIndex = 3
		Me.optSHOWHOURLYRATE.Text = "Hourly Rate"
		Me.optSHOWQUOTEDPRICE.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optSHOWQUOTEDPRICE.Location = New System.Drawing.Point(119, 8)
		Me.optSHOWQUOTEDPRICE.Name = "optSHOWQUOTEDPRICE"
		Me.optSHOWQUOTEDPRICE.Size = New System.Drawing.Size(144, 16)
		Me.optSHOWQUOTEDPRICE.TabIndex = 2
		Me.optSHOWQUOTEDPRICE.Text = "Quoted Price"
		Me.optSHOWNONE.Checked = True
		Me.optSHOWNONE.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optSHOWNONE.Location = New System.Drawing.Point(43, 6)
		Me.optSHOWNONE.Name = "optSHOWNONE"
		Me.optSHOWNONE.Size = New System.Drawing.Size(100, 17)
		Me.optSHOWNONE.TabIndex = 1
		Me.optSHOWNONE.TabStop = True
		Me.optSHOWNONE.Text = "Nothing"
		Me.Label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label2.Location = New System.Drawing.Point(1, 7)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(42, 17)
		Me.Label2.TabIndex = 0
		Me.Label2.Text = "Show:"
		Me.chkOnlyShowItems.Checked = True
		Me.chkOnlyShowItems.CheckState = System.Windows.Forms.CheckState.Checked
		Me.chkOnlyShowItems.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chkOnlyShowItems.Location = New System.Drawing.Point(8, 202)
		Me.chkOnlyShowItems.Name = "chkOnlyShowItems"
		Me.chkOnlyShowItems.Size = New System.Drawing.Size(240, 16)
		Me.chkOnlyShowItems.TabIndex = 20
		Me.chkOnlyShowItems.Text = "Only Show Items that was worked on"
		Me.cboProject.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboProject.Location = New System.Drawing.Point(60, 144)
		Me.cboProject.Name = "cboProject"
		Me.cboProject.Size = New System.Drawing.Size(208, 22)
		Me.cboProject.TabIndex = 15
		Me.cboProject.Visible = False
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(394, 268)
		Me.Controls.Add(Me.cboProject)
		Me.Controls.Add(Me.chkOnlyShowItems)
		Me.Controls.Add(Me.Panel1)
		Me.Controls.Add(Me.lblPROJECT)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.optALL)
		Me.Controls.Add(Me.cboSELWEEK)
		Me.Controls.Add(Me.cboPROJECT_PHASE)
		Me.Controls.Add(Me.cboSELPRINTER)
		Me.Controls.Add(Me.chkCSV)
		Me.Controls.Add(Me.cmdIMPORT)
		Me.Controls.Add(Me.optWEEK)
		Me.Controls.Add(Me.txtDATETO)
		Me.Controls.Add(Me.txtDATEFROM)
		Me.Controls.Add(Me.cmdCLOSE)
		Me.Controls.Add(Me.cmdPRINT)
		Me.Controls.Add(Me.cmdPREVIEW)
		Me.Controls.Add(Me.Label4)
		Me.Controls.Add(Me.Label3)
		Me.Controls.Add(Me.lblPREVFORM)
		Me.Controls.Add(Me.lblCONTACT_ID)
		Me.Controls.Add(Me.Line1)
		Me.Controls.Add(Me.lblBAR)
		Me.Controls.Add(Me.optDATERANGE)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(265, 259)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmTIMECLOCK_PRINT"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Print Time Clock Report"
		Me.Panel1.ResumeLayout(False)
		Me.ResumeLayout(False)

	End Sub
	Public WithEvents cboSELWEEK As System.Windows.Forms.ComboBox
	Public WithEvents cboSELPRINTER As System.Windows.Forms.ComboBox
	Public WithEvents chkCSV As System.Windows.Forms.CheckBox
	Public WithEvents cmdIMPORT As System.Windows.Forms.Button
	Public WithEvents optDATERANGE As System.Windows.Forms.RadioButton
	Public WithEvents txtDATETO As System.Windows.Forms.TextBox
	Public WithEvents txtDATEFROM As System.Windows.Forms.TextBox
	Public WithEvents cmdCLOSE As System.Windows.Forms.Button
	Public WithEvents cmdPRINT As System.Windows.Forms.Button
	Public WithEvents cmdPREVIEW As System.Windows.Forms.Button
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents lblPREVFORM As System.Windows.Forms.Label
	Public WithEvents lblCONTACT_ID As System.Windows.Forms.Label
	Public WithEvents Line1 As System.Windows.Forms.Label
	Public WithEvents optWEEK As System.Windows.Forms.RadioButton
	Friend WithEvents optALL As System.Windows.Forms.RadioButton
	Public WithEvents lblBAR As System.Windows.Forms.Label
	Public WithEvents cboPROJECT_PHASE As System.Windows.Forms.ComboBox
	Friend WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents lblPROJECT As System.Windows.Forms.Label
	Friend WithEvents Panel1 As System.Windows.Forms.Panel
	Friend WithEvents Label2 As System.Windows.Forms.Label
	Friend WithEvents optSHOWNONE As System.Windows.Forms.RadioButton
	Friend WithEvents optSHOWQUOTEDPRICE As System.Windows.Forms.RadioButton
	Friend WithEvents optSHOWHOURLYRATE As System.Windows.Forms.RadioButton
	Friend WithEvents chkOnlyShowItems As System.Windows.Forms.CheckBox
	Friend WithEvents cboProject As System.Windows.Forms.ComboBox
#End Region 
End Class
