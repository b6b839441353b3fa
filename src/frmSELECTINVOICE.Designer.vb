<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmSELECTINVOICE
#Region "Windows Form Designer generated code "
	Public Sub New()
		MyBase.New()
		InitializeComponent()
	End Sub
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
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmSELECTINVOICE))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmdPRINT = New System.Windows.Forms.Button
        Me.cboCUSTOMER = New System.Windows.Forms.ComboBox
        Me.txtDATETO = New System.Windows.Forms.TextBox
        Me.txtDATEFROM = New System.Windows.Forms.TextBox
        Me.optSHOWPAID = New System.Windows.Forms.RadioButton
        Me.optSHOWUNPAID = New System.Windows.Forms.RadioButton
        Me.optSHOWALL = New System.Windows.Forms.RadioButton
        Me.cmdCANCEL = New System.Windows.Forms.Button
        Me.cmdSELECT = New System.Windows.Forms.Button
        Me.cboDATE = New System.Windows.Forms.ComboBox
        Me.chkSPECDATE = New System.Windows.Forms.CheckBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblDASH = New System.Windows.Forms.Label
        Me.Line1 = New System.Windows.Forms.Label
        Me.lblTOTALGROSS = New System.Windows.Forms.Label
        Me.DataGrid1 = New System.Windows.Forms.DataGrid
        Me.cmdSPECDATE = New System.Windows.Forms.Button
        Me.chkHideFlagged = New System.Windows.Forms.CheckBox
        CType(Me.DataGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdPRINT
        '
        Me.cmdPRINT.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPRINT.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdPRINT.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPRINT.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPRINT.Image = CType(resources.GetObject("cmdPRINT.Image"), System.Drawing.Image)
        Me.cmdPRINT.Location = New System.Drawing.Point(582, 2)
        Me.cmdPRINT.Name = "cmdPRINT"
        Me.cmdPRINT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdPRINT.Size = New System.Drawing.Size(37, 37)
        Me.cmdPRINT.TabIndex = 8
        Me.cmdPRINT.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'cboCUSTOMER
        '
        Me.cboCUSTOMER.BackColor = System.Drawing.SystemColors.Window
        Me.cboCUSTOMER.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboCUSTOMER.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCUSTOMER.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCUSTOMER.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboCUSTOMER.Location = New System.Drawing.Point(358, 9)
        Me.cboCUSTOMER.Name = "cboCUSTOMER"
        Me.cboCUSTOMER.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboCUSTOMER.Size = New System.Drawing.Size(218, 22)
        Me.cboCUSTOMER.TabIndex = 7
        '
        'txtDATETO
        '
        Me.txtDATETO.AcceptsReturn = True
        Me.txtDATETO.AutoSize = False
        Me.txtDATETO.BackColor = System.Drawing.SystemColors.Window
        Me.txtDATETO.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDATETO.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDATETO.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDATETO.Location = New System.Drawing.Point(180, 9)
        Me.txtDATETO.MaxLength = 0
        Me.txtDATETO.Name = "txtDATETO"
        Me.txtDATETO.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDATETO.Size = New System.Drawing.Size(66, 19)
        Me.txtDATETO.TabIndex = 3
        Me.txtDATETO.Text = ""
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
        Me.txtDATEFROM.Location = New System.Drawing.Point(100, 9)
        Me.txtDATEFROM.MaxLength = 0
        Me.txtDATEFROM.Name = "txtDATEFROM"
        Me.txtDATEFROM.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDATEFROM.Size = New System.Drawing.Size(73, 19)
        Me.txtDATEFROM.TabIndex = 1
        Me.txtDATEFROM.Text = ""
        Me.txtDATEFROM.Visible = False
        '
        'optSHOWPAID
        '
        Me.optSHOWPAID.BackColor = System.Drawing.SystemColors.Control
        Me.optSHOWPAID.Cursor = System.Windows.Forms.Cursors.Default
        Me.optSHOWPAID.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSHOWPAID.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optSHOWPAID.Location = New System.Drawing.Point(181, 399)
        Me.optSHOWPAID.Name = "optSHOWPAID"
        Me.optSHOWPAID.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optSHOWPAID.Size = New System.Drawing.Size(88, 16)
        Me.optSHOWPAID.TabIndex = 11
        Me.optSHOWPAID.TabStop = True
        Me.optSHOWPAID.Text = "Show Paid"
        '
        'optSHOWUNPAID
        '
        Me.optSHOWUNPAID.BackColor = System.Drawing.SystemColors.Control
        Me.optSHOWUNPAID.Cursor = System.Windows.Forms.Cursors.Default
        Me.optSHOWUNPAID.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSHOWUNPAID.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optSHOWUNPAID.Location = New System.Drawing.Point(85, 399)
        Me.optSHOWUNPAID.Name = "optSHOWUNPAID"
        Me.optSHOWUNPAID.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optSHOWUNPAID.Size = New System.Drawing.Size(99, 16)
        Me.optSHOWUNPAID.TabIndex = 10
        Me.optSHOWUNPAID.TabStop = True
        Me.optSHOWUNPAID.Text = "Show Unpaid"
        '
        'optSHOWALL
        '
        Me.optSHOWALL.BackColor = System.Drawing.SystemColors.Control
        Me.optSHOWALL.Checked = True
        Me.optSHOWALL.Cursor = System.Windows.Forms.Cursors.Default
        Me.optSHOWALL.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSHOWALL.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optSHOWALL.Location = New System.Drawing.Point(11, 399)
        Me.optSHOWALL.Name = "optSHOWALL"
        Me.optSHOWALL.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optSHOWALL.Size = New System.Drawing.Size(75, 16)
        Me.optSHOWALL.TabIndex = 9
        Me.optSHOWALL.TabStop = True
        Me.optSHOWALL.Text = "Show All"
        '
        'cmdCANCEL
        '
        Me.cmdCANCEL.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCANCEL.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCANCEL.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCANCEL.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCANCEL.Location = New System.Drawing.Point(323, 432)
        Me.cmdCANCEL.Name = "cmdCANCEL"
        Me.cmdCANCEL.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCANCEL.Size = New System.Drawing.Size(140, 31)
        Me.cmdCANCEL.TabIndex = 14
        Me.cmdCANCEL.Text = "&Close"
        '
        'cmdSELECT
        '
        Me.cmdSELECT.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSELECT.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSELECT.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSELECT.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSELECT.Location = New System.Drawing.Point(168, 432)
        Me.cmdSELECT.Name = "cmdSELECT"
        Me.cmdSELECT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSELECT.Size = New System.Drawing.Size(148, 31)
        Me.cmdSELECT.TabIndex = 13
        Me.cmdSELECT.Text = "&Select Invoice"
        '
        'cboDATE
        '
        Me.cboDATE.BackColor = System.Drawing.SystemColors.Window
        Me.cboDATE.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboDATE.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDATE.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDATE.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboDATE.Location = New System.Drawing.Point(95, 9)
        Me.cboDATE.Name = "cboDATE"
        Me.cboDATE.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboDATE.Size = New System.Drawing.Size(188, 22)
        Me.cboDATE.TabIndex = 9
        '
        'chkSPECDATE
        '
        Me.chkSPECDATE.BackColor = System.Drawing.SystemColors.Control
        Me.chkSPECDATE.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkSPECDATE.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSPECDATE.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkSPECDATE.Location = New System.Drawing.Point(8, 12)
        Me.chkSPECDATE.Name = "chkSPECDATE"
        Me.chkSPECDATE.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkSPECDATE.Size = New System.Drawing.Size(140, 16)
        Me.chkSPECDATE.TabIndex = 0
        Me.chkSPECDATE.Text = "Date Range:"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(292, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(68, 17)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Customer:"
        '
        'lblDASH
        '
        Me.lblDASH.BackColor = System.Drawing.SystemColors.Control
        Me.lblDASH.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDASH.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDASH.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDASH.Location = New System.Drawing.Point(174, 10)
        Me.lblDASH.Name = "lblDASH"
        Me.lblDASH.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDASH.Size = New System.Drawing.Size(14, 14)
        Me.lblDASH.TabIndex = 4
        Me.lblDASH.Text = "-"
        '
        'Line1
        '
        Me.Line1.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line1.Location = New System.Drawing.Point(-3, 423)
        Me.Line1.Name = "Line1"
        Me.Line1.Size = New System.Drawing.Size(635, 1)
        Me.Line1.TabIndex = 19
        '
        'lblTOTALGROSS
        '
        Me.lblTOTALGROSS.BackColor = System.Drawing.SystemColors.Control
        Me.lblTOTALGROSS.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTOTALGROSS.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTOTALGROSS.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTOTALGROSS.Location = New System.Drawing.Point(296, 398)
        Me.lblTOTALGROSS.Name = "lblTOTALGROSS"
        Me.lblTOTALGROSS.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTOTALGROSS.Size = New System.Drawing.Size(320, 18)
        Me.lblTOTALGROSS.TabIndex = 12
        Me.lblTOTALGROSS.Text = "0.00"
        Me.lblTOTALGROSS.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'DataGrid1
        '
        Me.DataGrid1.AllowSorting = False
        Me.DataGrid1.CaptionVisible = False
        Me.DataGrid1.DataMember = ""
        Me.DataGrid1.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.DataGrid1.Location = New System.Drawing.Point(8, 44)
        Me.DataGrid1.Name = "DataGrid1"
        Me.DataGrid1.ReadOnly = True
        Me.DataGrid1.RowHeadersVisible = False
        Me.DataGrid1.Size = New System.Drawing.Size(615, 348)
        Me.DataGrid1.TabIndex = 20
        '
        'cmdSPECDATE
        '
        Me.cmdSPECDATE.Location = New System.Drawing.Point(249, 7)
        Me.cmdSPECDATE.Name = "cmdSPECDATE"
        Me.cmdSPECDATE.Size = New System.Drawing.Size(24, 24)
        Me.cmdSPECDATE.TabIndex = 5
        Me.cmdSPECDATE.Text = "..."
        Me.cmdSPECDATE.Visible = False
        '
        'chkHideFlagged
        '
        Me.chkHideFlagged.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkHideFlagged.Location = New System.Drawing.Point(10, 435)
        Me.chkHideFlagged.Name = "chkHideFlagged"
        Me.chkHideFlagged.Size = New System.Drawing.Size(112, 19)
        Me.chkHideFlagged.TabIndex = 21
        Me.chkHideFlagged.Text = "Include Hidden"
        '
        'frmSELECTINVOICE
        '
        Me.AcceptButton = Me.cmdSELECT
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(630, 472)
        Me.Controls.Add(Me.chkHideFlagged)
        Me.Controls.Add(Me.cmdSPECDATE)
        Me.Controls.Add(Me.DataGrid1)
        Me.Controls.Add(Me.cmdPRINT)
        Me.Controls.Add(Me.cboCUSTOMER)
        Me.Controls.Add(Me.txtDATETO)
        Me.Controls.Add(Me.txtDATEFROM)
        Me.Controls.Add(Me.optSHOWPAID)
        Me.Controls.Add(Me.optSHOWUNPAID)
        Me.Controls.Add(Me.optSHOWALL)
        Me.Controls.Add(Me.cmdCANCEL)
        Me.Controls.Add(Me.cmdSELECT)
        Me.Controls.Add(Me.cboDATE)
        Me.Controls.Add(Me.chkSPECDATE)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblDASH)
        Me.Controls.Add(Me.Line1)
        Me.Controls.Add(Me.lblTOTALGROSS)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(213, 175)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSELECTINVOICE"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Select Invoice"
        CType(Me.DataGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
	Public WithEvents cmdPRINT As System.Windows.Forms.Button
	Public WithEvents cboCUSTOMER As System.Windows.Forms.ComboBox
	Public WithEvents txtDATETO As System.Windows.Forms.TextBox
	Public WithEvents txtDATEFROM As System.Windows.Forms.TextBox
	Public WithEvents optSHOWPAID As System.Windows.Forms.RadioButton
	Public WithEvents optSHOWUNPAID As System.Windows.Forms.RadioButton
	Public WithEvents optSHOWALL As System.Windows.Forms.RadioButton
	Public WithEvents cmdCANCEL As System.Windows.Forms.Button
	Public WithEvents cmdSELECT As System.Windows.Forms.Button
	Public WithEvents cboDATE As System.Windows.Forms.ComboBox
	Public WithEvents chkSPECDATE As System.Windows.Forms.CheckBox
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents lblDASH As System.Windows.Forms.Label
	Public WithEvents Line1 As System.Windows.Forms.Label
	Public WithEvents lblTOTALGROSS As System.Windows.Forms.Label
	Friend WithEvents DataGrid1 As System.Windows.Forms.DataGrid
	Friend WithEvents cmdSPECDATE As System.Windows.Forms.Button
    Friend WithEvents chkHideFlagged As System.Windows.Forms.CheckBox
#End Region 
End Class
