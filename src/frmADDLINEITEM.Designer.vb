<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmADDLINEITEM
#Region "Windows Form Designer generated code "
	Private components As System.ComponentModel.IContainer
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmADDLINEITEM))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.chkHOURS = New System.Windows.Forms.CheckBox
		Me.cmdNOTHING = New System.Windows.Forms.Button
		Me.cmdCLOSE = New System.Windows.Forms.Button
		Me.cmdOK = New System.Windows.Forms.Button
		Me.txtUNITPRICE = New System.Windows.Forms.TextBox
		Me.txtDESCRIPTION = New System.Windows.Forms.TextBox
		Me.txtQTY = New System.Windows.Forms.TextBox
		Me.lblCONTACT_ID = New System.Windows.Forms.Label
		Me.lblLINEITEM = New System.Windows.Forms.Label
		Me._Label3_1 = New System.Windows.Forms.Label
		Me._Label2_1 = New System.Windows.Forms.Label
		Me._Label1_1 = New System.Windows.Forms.Label
		Me.SuspendLayout()
		Me.chkHOURS.BackColor = System.Drawing.SystemColors.Control
		Me.chkHOURS.Cursor = System.Windows.Forms.Cursors.Default
		Me.chkHOURS.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chkHOURS.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkHOURS.Location = New System.Drawing.Point(105, 6)
		Me.chkHOURS.Name = "chkHOURS"
		Me.chkHOURS.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chkHOURS.Size = New System.Drawing.Size(79, 16)
		Me.chkHOURS.TabIndex = 1
		Me.chkHOURS.Text = "Hours"
		Me.cmdNOTHING.BackColor = System.Drawing.SystemColors.Control
		Me.cmdNOTHING.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdNOTHING.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdNOTHING.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdNOTHING.Location = New System.Drawing.Point(195, 162)
		Me.cmdNOTHING.Name = "cmdNOTHING"
		Me.cmdNOTHING.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdNOTHING.Size = New System.Drawing.Size(64, 25)
		Me.cmdNOTHING.TabIndex = 10
		Me.cmdNOTHING.TabStop = False
		Me.cmdNOTHING.Text = "Nothing"
		Me.cmdCLOSE.BackColor = System.Drawing.SystemColors.Control
		Me.cmdCLOSE.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdCLOSE.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdCLOSE.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdCLOSE.Location = New System.Drawing.Point(204, 117)
		Me.cmdCLOSE.Name = "cmdCLOSE"
		Me.cmdCLOSE.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdCLOSE.Size = New System.Drawing.Size(109, 26)
		Me.cmdCLOSE.TabIndex = 5
		Me.cmdCLOSE.Text = "&Close"
		Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
		Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdOK.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdOK.Location = New System.Drawing.Point(80, 118)
		Me.cmdOK.Name = "cmdOK"
		Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdOK.Size = New System.Drawing.Size(116, 26)
		Me.cmdOK.TabIndex = 4
		Me.cmdOK.Text = "&Ok"
		Me.txtUNITPRICE.AcceptsReturn = True
		Me.txtUNITPRICE.AutoSize = False
		Me.txtUNITPRICE.BackColor = System.Drawing.SystemColors.Window
		Me.txtUNITPRICE.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtUNITPRICE.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtUNITPRICE.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtUNITPRICE.Location = New System.Drawing.Point(80, 94)
		Me.txtUNITPRICE.MaxLength = 0
		Me.txtUNITPRICE.Name = "txtUNITPRICE"
		Me.txtUNITPRICE.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtUNITPRICE.Size = New System.Drawing.Size(81, 19)
		Me.txtUNITPRICE.TabIndex = 3
		Me.txtUNITPRICE.Text = ""
		Me.txtDESCRIPTION.AcceptsReturn = True
		Me.txtDESCRIPTION.AutoSize = False
		Me.txtDESCRIPTION.BackColor = System.Drawing.SystemColors.Window
		Me.txtDESCRIPTION.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtDESCRIPTION.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtDESCRIPTION.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtDESCRIPTION.Location = New System.Drawing.Point(80, 30)
		Me.txtDESCRIPTION.MaxLength = 0
		Me.txtDESCRIPTION.Multiline = True
		Me.txtDESCRIPTION.Name = "txtDESCRIPTION"
		Me.txtDESCRIPTION.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtDESCRIPTION.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me.txtDESCRIPTION.Size = New System.Drawing.Size(284, 60)
		Me.txtDESCRIPTION.TabIndex = 2
		Me.txtDESCRIPTION.Text = ""
		Me.txtQTY.AcceptsReturn = True
		Me.txtQTY.AutoSize = False
		Me.txtQTY.BackColor = System.Drawing.SystemColors.Window
		Me.txtQTY.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtQTY.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtQTY.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtQTY.Location = New System.Drawing.Point(40, 5)
		Me.txtQTY.MaxLength = 0
		Me.txtQTY.Name = "txtQTY"
		Me.txtQTY.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtQTY.Size = New System.Drawing.Size(51, 19)
		Me.txtQTY.TabIndex = 0
		Me.txtQTY.Text = ""
		Me.lblCONTACT_ID.BackColor = System.Drawing.SystemColors.Control
		Me.lblCONTACT_ID.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblCONTACT_ID.Enabled = False
		Me.lblCONTACT_ID.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblCONTACT_ID.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblCONTACT_ID.Location = New System.Drawing.Point(283, 6)
		Me.lblCONTACT_ID.Name = "lblCONTACT_ID"
		Me.lblCONTACT_ID.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblCONTACT_ID.Size = New System.Drawing.Size(69, 16)
		Me.lblCONTACT_ID.TabIndex = 11
		Me.lblCONTACT_ID.Text = "-1"
		Me.lblCONTACT_ID.Visible = False
		Me.lblLINEITEM.BackColor = System.Drawing.SystemColors.Control
		Me.lblLINEITEM.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblLINEITEM.Enabled = False
		Me.lblLINEITEM.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblLINEITEM.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblLINEITEM.Location = New System.Drawing.Point(216, 7)
		Me.lblLINEITEM.Name = "lblLINEITEM"
		Me.lblLINEITEM.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblLINEITEM.Size = New System.Drawing.Size(56, 17)
		Me.lblLINEITEM.TabIndex = 9
		Me.lblLINEITEM.Text = "-1"
		Me.lblLINEITEM.Visible = False
		Me._Label3_1.BackColor = System.Drawing.SystemColors.Control
		Me._Label3_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label3_1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label3_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label3_1.Location = New System.Drawing.Point(5, 94)
		Me._Label3_1.Name = "_Label3_1"
		Me._Label3_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label3_1.Size = New System.Drawing.Size(71, 16)
		Me._Label3_1.TabIndex = 8
		Me._Label3_1.Text = "Unit Price:"
		Me._Label2_1.BackColor = System.Drawing.SystemColors.Control
		Me._Label2_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label2_1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label2_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label2_1.Location = New System.Drawing.Point(5, 30)
		Me._Label2_1.Name = "_Label2_1"
		Me._Label2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label2_1.Size = New System.Drawing.Size(76, 16)
		Me._Label2_1.TabIndex = 7
		Me._Label2_1.Text = "Description:"
		Me._Label1_1.BackColor = System.Drawing.SystemColors.Control
		Me._Label1_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label1_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_1.Location = New System.Drawing.Point(5, 5)
		Me._Label1_1.Name = "_Label1_1"
		Me._Label1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_1.Size = New System.Drawing.Size(27, 16)
		Me._Label1_1.TabIndex = 6
		Me._Label1_1.Text = "Qty:"
		Me.AcceptButton = Me.cmdNOTHING
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(370, 151)
		Me.Controls.Add(chkHOURS)
		Me.Controls.Add(cmdNOTHING)
		Me.Controls.Add(cmdCLOSE)
		Me.Controls.Add(cmdOK)
		Me.Controls.Add(txtUNITPRICE)
		Me.Controls.Add(txtDESCRIPTION)
		Me.Controls.Add(txtQTY)
		Me.Controls.Add(lblCONTACT_ID)
		Me.Controls.Add(lblLINEITEM)
		Me.Controls.Add(_Label3_1)
		Me.Controls.Add(_Label2_1)
		Me.Controls.Add(_Label1_1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(237, 252)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmADDLINEITEM"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Add/Edit Line Item"
		Me.ResumeLayout(False)
	End Sub
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	Public WithEvents chkHOURS As System.Windows.Forms.CheckBox
	Public WithEvents cmdNOTHING As System.Windows.Forms.Button
	Public WithEvents cmdCLOSE As System.Windows.Forms.Button
	Public WithEvents cmdOK As System.Windows.Forms.Button
	Public WithEvents txtUNITPRICE As System.Windows.Forms.TextBox
	Public WithEvents txtDESCRIPTION As System.Windows.Forms.TextBox
	Public WithEvents txtQTY As System.Windows.Forms.TextBox
	Public WithEvents lblCONTACT_ID As System.Windows.Forms.Label
	Public WithEvents lblLINEITEM As System.Windows.Forms.Label
	Public WithEvents _Label3_1 As System.Windows.Forms.Label
	Public WithEvents _Label2_1 As System.Windows.Forms.Label
	Public WithEvents _Label1_1 As System.Windows.Forms.Label
	'UPGRADE_NOTE: The following variable is used by the ToolTip component. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="4D8827B2-D47C-451F-AA8E-A06DDF007345"'
    Public ToolTip1 As System.Windows.Forms.ToolTip
#End Region 
End Class
