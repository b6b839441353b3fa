Partial Class frmENVELOPE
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

	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmENVELOPE))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.txtCSZ = New System.Windows.Forms.TextBox
		Me.txtADDRESS2 = New System.Windows.Forms.TextBox
		Me.txtADDRESS1 = New System.Windows.Forms.TextBox
		Me.txtNAME = New System.Windows.Forms.TextBox
		Me.txtATTENTION = New System.Windows.Forms.TextBox
		Me.chkMYCOMPANY_PRINT_LABEL = New System.Windows.Forms.CheckBox
		Me.chkPRINT_LABEL_ALL = New System.Windows.Forms.CheckBox
		Me.cboLABEL = New System.Windows.Forms.ComboBox
		Me.optLABEL = New System.Windows.Forms.RadioButton
		Me.optENVELOPE = New System.Windows.Forms.RadioButton
		Me.chkSHOWATT = New System.Windows.Forms.CheckBox
		Me.cboENVELOPE = New System.Windows.Forms.ComboBox
		Me.cmdCLOSE = New System.Windows.Forms.Button
		Me.cmdPRINT = New System.Windows.Forms.Button
		Me.Label5 = New System.Windows.Forms.Label
		Me.Label4 = New System.Windows.Forms.Label
		Me.Label3 = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me.Line2 = New System.Windows.Forms.Label
		Me.Line1 = New System.Windows.Forms.Label
		Me.lblCONTACT_ID = New System.Windows.Forms.Label
		Me.SuspendLayout()
		Me.txtCSZ.AcceptsReturn = True
		Me.txtCSZ.AutoSize = False
		Me.txtCSZ.BackColor = System.Drawing.SystemColors.Window
		Me.txtCSZ.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtCSZ.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtCSZ.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtCSZ.Location = New System.Drawing.Point(108, 196)
		Me.txtCSZ.MaxLength = 0
		Me.txtCSZ.Name = "txtCSZ"
		Me.txtCSZ.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtCSZ.Size = New System.Drawing.Size(281, 19)
		Me.txtCSZ.TabIndex = 10
		Me.txtCSZ.Text = ""
		Me.txtADDRESS2.AcceptsReturn = True
		Me.txtADDRESS2.AutoSize = False
		Me.txtADDRESS2.BackColor = System.Drawing.SystemColors.Window
		Me.txtADDRESS2.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtADDRESS2.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtADDRESS2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtADDRESS2.Location = New System.Drawing.Point(80, 172)
		Me.txtADDRESS2.MaxLength = 0
		Me.txtADDRESS2.Name = "txtADDRESS2"
		Me.txtADDRESS2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtADDRESS2.Size = New System.Drawing.Size(310, 19)
		Me.txtADDRESS2.TabIndex = 9
		Me.txtADDRESS2.Text = ""
		Me.txtADDRESS1.AcceptsReturn = True
		Me.txtADDRESS1.AutoSize = False
		Me.txtADDRESS1.BackColor = System.Drawing.SystemColors.Window
		Me.txtADDRESS1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtADDRESS1.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtADDRESS1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtADDRESS1.Location = New System.Drawing.Point(80, 148)
		Me.txtADDRESS1.MaxLength = 0
		Me.txtADDRESS1.Name = "txtADDRESS1"
		Me.txtADDRESS1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtADDRESS1.Size = New System.Drawing.Size(309, 19)
		Me.txtADDRESS1.TabIndex = 8
		Me.txtADDRESS1.Text = ""
		Me.txtNAME.AcceptsReturn = True
		Me.txtNAME.AutoSize = False
		Me.txtNAME.BackColor = System.Drawing.SystemColors.Window
		Me.txtNAME.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtNAME.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtNAME.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtNAME.Location = New System.Drawing.Point(80, 124)
		Me.txtNAME.MaxLength = 0
		Me.txtNAME.Name = "txtNAME"
		Me.txtNAME.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtNAME.Size = New System.Drawing.Size(308, 19)
		Me.txtNAME.TabIndex = 7
		Me.txtNAME.Text = ""
		Me.txtATTENTION.AcceptsReturn = True
		Me.txtATTENTION.AutoSize = False
		Me.txtATTENTION.BackColor = System.Drawing.SystemColors.Window
		Me.txtATTENTION.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtATTENTION.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtATTENTION.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtATTENTION.Location = New System.Drawing.Point(136, 220)
		Me.txtATTENTION.MaxLength = 0
		Me.txtATTENTION.Name = "txtATTENTION"
		Me.txtATTENTION.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtATTENTION.Size = New System.Drawing.Size(253, 19)
		Me.txtATTENTION.TabIndex = 12
		Me.txtATTENTION.Text = ""
		Me.chkMYCOMPANY_PRINT_LABEL.BackColor = System.Drawing.SystemColors.Control
		Me.chkMYCOMPANY_PRINT_LABEL.Cursor = System.Windows.Forms.Cursors.Default
		Me.chkMYCOMPANY_PRINT_LABEL.Enabled = False
		Me.chkMYCOMPANY_PRINT_LABEL.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chkMYCOMPANY_PRINT_LABEL.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkMYCOMPANY_PRINT_LABEL.Location = New System.Drawing.Point(44, 88)
		Me.chkMYCOMPANY_PRINT_LABEL.Name = "chkMYCOMPANY_PRINT_LABEL"
		Me.chkMYCOMPANY_PRINT_LABEL.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chkMYCOMPANY_PRINT_LABEL.Size = New System.Drawing.Size(225, 19)
		Me.chkMYCOMPANY_PRINT_LABEL.TabIndex = 6
		Me.chkMYCOMPANY_PRINT_LABEL.Text = "Include Return Information"
		Me.chkPRINT_LABEL_ALL.BackColor = System.Drawing.SystemColors.Control
		Me.chkPRINT_LABEL_ALL.Cursor = System.Windows.Forms.Cursors.Default
		Me.chkPRINT_LABEL_ALL.Enabled = False
		Me.chkPRINT_LABEL_ALL.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chkPRINT_LABEL_ALL.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkPRINT_LABEL_ALL.Location = New System.Drawing.Point(44, 68)
		Me.chkPRINT_LABEL_ALL.Name = "chkPRINT_LABEL_ALL"
		Me.chkPRINT_LABEL_ALL.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chkPRINT_LABEL_ALL.Size = New System.Drawing.Size(181, 18)
		Me.chkPRINT_LABEL_ALL.TabIndex = 5
		Me.chkPRINT_LABEL_ALL.Text = "Print for Group of Contacts"
		Me.cboLABEL.BackColor = System.Drawing.SystemColors.Window
		Me.cboLABEL.Cursor = System.Windows.Forms.Cursors.Default
		Me.cboLABEL.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboLABEL.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cboLABEL.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cboLABEL.Location = New System.Drawing.Point(124, 40)
		Me.cboLABEL.Name = "cboLABEL"
		Me.cboLABEL.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cboLABEL.Size = New System.Drawing.Size(221, 22)
		Me.cboLABEL.TabIndex = 4
		Me.optLABEL.BackColor = System.Drawing.SystemColors.Control
		Me.optLABEL.Cursor = System.Windows.Forms.Cursors.Default
		Me.optLABEL.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optLABEL.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optLABEL.Location = New System.Drawing.Point(15, 43)
		Me.optLABEL.Name = "optLABEL"
		Me.optLABEL.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.optLABEL.Size = New System.Drawing.Size(117, 17)
		Me.optLABEL.TabIndex = 3
		Me.optLABEL.TabStop = True
		Me.optLABEL.Text = "Label Type:"
		Me.optENVELOPE.BackColor = System.Drawing.SystemColors.Control
		Me.optENVELOPE.Checked = True
		Me.optENVELOPE.Cursor = System.Windows.Forms.Cursors.Default
		Me.optENVELOPE.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optENVELOPE.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optENVELOPE.Location = New System.Drawing.Point(16, 12)
		Me.optENVELOPE.Name = "optENVELOPE"
		Me.optENVELOPE.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.optENVELOPE.Size = New System.Drawing.Size(117, 17)
		Me.optENVELOPE.TabIndex = 1
		Me.optENVELOPE.TabStop = True
		Me.optENVELOPE.Text = "Envelope Type:"
		Me.chkSHOWATT.BackColor = System.Drawing.SystemColors.Control
		Me.chkSHOWATT.Cursor = System.Windows.Forms.Cursors.Default
		Me.chkSHOWATT.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chkSHOWATT.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkSHOWATT.Location = New System.Drawing.Point(16, 224)
		Me.chkSHOWATT.Name = "chkSHOWATT"
		Me.chkSHOWATT.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chkSHOWATT.Size = New System.Drawing.Size(115, 13)
		Me.chkSHOWATT.TabIndex = 11
		Me.chkSHOWATT.Text = "Show Attention:"
		Me.cboENVELOPE.BackColor = System.Drawing.SystemColors.Window
		Me.cboENVELOPE.Cursor = System.Windows.Forms.Cursors.Default
		Me.cboENVELOPE.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboENVELOPE.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cboENVELOPE.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cboENVELOPE.Location = New System.Drawing.Point(124, 11)
		Me.cboENVELOPE.Name = "cboENVELOPE"
		Me.cboENVELOPE.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cboENVELOPE.Size = New System.Drawing.Size(221, 22)
		Me.cboENVELOPE.TabIndex = 2
		Me.cmdCLOSE.BackColor = System.Drawing.SystemColors.Control
		Me.cmdCLOSE.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdCLOSE.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdCLOSE.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdCLOSE.Location = New System.Drawing.Point(220, 256)
		Me.cmdCLOSE.Name = "cmdCLOSE"
		Me.cmdCLOSE.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdCLOSE.Size = New System.Drawing.Size(140, 29)
		Me.cmdCLOSE.TabIndex = 14
		Me.cmdCLOSE.Text = "&Close"
		Me.cmdPRINT.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPRINT.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdPRINT.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPRINT.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPRINT.Location = New System.Drawing.Point(72, 256)
		Me.cmdPRINT.Name = "cmdPRINT"
		Me.cmdPRINT.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdPRINT.Size = New System.Drawing.Size(141, 29)
		Me.cmdPRINT.TabIndex = 13
		Me.cmdPRINT.Text = "&Print Envelope/Label"
		Me.Label5.BackColor = System.Drawing.SystemColors.Control
		Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label5.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label5.Location = New System.Drawing.Point(16, 200)
		Me.Label5.Name = "Label5"
		Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label5.Size = New System.Drawing.Size(95, 15)
		Me.Label5.TabIndex = 20
		Me.Label5.Text = "City, State Zip:"
		Me.Label4.BackColor = System.Drawing.SystemColors.Control
		Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label4.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label4.Location = New System.Drawing.Point(16, 176)
		Me.Label4.Name = "Label4"
		Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label4.Size = New System.Drawing.Size(70, 12)
		Me.Label4.TabIndex = 19
		Me.Label4.Text = "Address2:"
		Me.Label3.BackColor = System.Drawing.SystemColors.Control
		Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label3.Location = New System.Drawing.Point(16, 152)
		Me.Label3.Name = "Label3"
		Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label3.Size = New System.Drawing.Size(120, 15)
		Me.Label3.TabIndex = 18
		Me.Label3.Text = "Address1:"
		Me.Label2.BackColor = System.Drawing.SystemColors.Control
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.Location = New System.Drawing.Point(16, 128)
		Me.Label2.Name = "Label2"
		Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2.Size = New System.Drawing.Size(72, 17)
		Me.Label2.TabIndex = 17
		Me.Label2.Text = "Name:"
		Me.Line2.BackColor = System.Drawing.SystemColors.WindowText
		Me.Line2.Location = New System.Drawing.Point(0, 116)
		Me.Line2.Name = "Line2"
		Me.Line2.Size = New System.Drawing.Size(456, 1)
		Me.Line2.TabIndex = 21
		Me.Line1.BackColor = System.Drawing.SystemColors.WindowText
		Me.Line1.Location = New System.Drawing.Point(0, 248)
		Me.Line1.Name = "Line1"
		Me.Line1.Size = New System.Drawing.Size(456, 1)
		Me.Line1.TabIndex = 22
		Me.lblCONTACT_ID.BackColor = System.Drawing.SystemColors.Control
		Me.lblCONTACT_ID.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblCONTACT_ID.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblCONTACT_ID.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.lblCONTACT_ID.Location = New System.Drawing.Point(5, 264)
		Me.lblCONTACT_ID.Name = "lblCONTACT_ID"
		Me.lblCONTACT_ID.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblCONTACT_ID.Size = New System.Drawing.Size(43, 20)
		Me.lblCONTACT_ID.TabIndex = 16
		Me.lblCONTACT_ID.Text = "-1"
		Me.lblCONTACT_ID.Visible = False
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(434, 291)
		Me.Controls.Add(cboLABEL)
		Me.Controls.Add(txtCSZ)
		Me.Controls.Add(txtADDRESS2)
		Me.Controls.Add(txtADDRESS1)
		Me.Controls.Add(txtNAME)
		Me.Controls.Add(txtATTENTION)
		Me.Controls.Add(chkMYCOMPANY_PRINT_LABEL)
		Me.Controls.Add(chkPRINT_LABEL_ALL)
		Me.Controls.Add(optLABEL)
		Me.Controls.Add(chkSHOWATT)
		Me.Controls.Add(cboENVELOPE)
		Me.Controls.Add(cmdCLOSE)
		Me.Controls.Add(cmdPRINT)
		Me.Controls.Add(Label5)
		Me.Controls.Add(Label4)
		Me.Controls.Add(Label3)
		Me.Controls.Add(Label2)
		Me.Controls.Add(Line2)
		Me.Controls.Add(Line1)
		Me.Controls.Add(lblCONTACT_ID)
		Me.Controls.Add(optENVELOPE)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(264, 187)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmENVELOPE"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Print Envelope / Labels"
		Me.ResumeLayout(False)
	End Sub
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents txtCSZ As System.Windows.Forms.TextBox
	Public WithEvents txtADDRESS2 As System.Windows.Forms.TextBox
	Public WithEvents txtADDRESS1 As System.Windows.Forms.TextBox
	Public WithEvents txtNAME As System.Windows.Forms.TextBox
	Public WithEvents txtATTENTION As System.Windows.Forms.TextBox
	Public WithEvents chkMYCOMPANY_PRINT_LABEL As System.Windows.Forms.CheckBox
	Public WithEvents chkPRINT_LABEL_ALL As System.Windows.Forms.CheckBox
	Public WithEvents cboLABEL As System.Windows.Forms.ComboBox
	Public WithEvents optLABEL As System.Windows.Forms.RadioButton
	Public WithEvents optENVELOPE As System.Windows.Forms.RadioButton
	Public WithEvents chkSHOWATT As System.Windows.Forms.CheckBox
	Public WithEvents cboENVELOPE As System.Windows.Forms.ComboBox
	Public WithEvents cmdCLOSE As System.Windows.Forms.Button
	Public WithEvents cmdPRINT As System.Windows.Forms.Button
	Public WithEvents Label5 As System.Windows.Forms.Label
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Line2 As System.Windows.Forms.Label
	Public WithEvents Line1 As System.Windows.Forms.Label
	Public WithEvents lblCONTACT_ID As System.Windows.Forms.Label
#End Region
End Class
