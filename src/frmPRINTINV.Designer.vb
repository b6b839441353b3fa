<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPRINTINV
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents cboSELPRINTER As System.Windows.Forms.ComboBox
    Public WithEvents cmdENVELOPE As System.Windows.Forms.Button
    Public WithEvents chkDONT_SHOW_UNIT As System.Windows.Forms.CheckBox
    Public WithEvents cmdCLOSE As System.Windows.Forms.Button
    Public WithEvents cmdPREVIEW As System.Windows.Forms.Button
    Public WithEvents cmdPRINT As System.Windows.Forms.Button
    Public WithEvents Line1 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents lblCONTACT_ID As System.Windows.Forms.Label
    Public WithEvents lblINVNO As System.Windows.Forms.Label
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents chkSHOWSIG As System.Windows.Forms.CheckBox
    Friend WithEvents chkAPPENDTIMECLOCK As System.Windows.Forms.CheckBox
    Friend WithEvents lblATTACHTC As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmPRINTINV))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cboSELPRINTER = New System.Windows.Forms.ComboBox
        Me.cmdENVELOPE = New System.Windows.Forms.Button
        Me.chkDONT_SHOW_UNIT = New System.Windows.Forms.CheckBox
        Me.cmdCLOSE = New System.Windows.Forms.Button
        Me.cmdPREVIEW = New System.Windows.Forms.Button
        Me.cmdPRINT = New System.Windows.Forms.Button
        Me.Line1 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblCONTACT_ID = New System.Windows.Forms.Label
        Me.lblINVNO = New System.Windows.Forms.Label
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.chkSHOWSIG = New System.Windows.Forms.CheckBox
        Me.chkAPPENDTIMECLOCK = New System.Windows.Forms.CheckBox
        Me.lblATTACHTC = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'cboSELPRINTER
        '
        Me.cboSELPRINTER.BackColor = System.Drawing.SystemColors.Window
        Me.cboSELPRINTER.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboSELPRINTER.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSELPRINTER.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSELPRINTER.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboSELPRINTER.Location = New System.Drawing.Point(56, 8)
        Me.cboSELPRINTER.Name = "cboSELPRINTER"
        Me.cboSELPRINTER.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboSELPRINTER.Size = New System.Drawing.Size(246, 22)
        Me.cboSELPRINTER.TabIndex = 10
        '
        'cmdENVELOPE
        '
        Me.cmdENVELOPE.BackColor = System.Drawing.SystemColors.Control
        Me.cmdENVELOPE.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdENVELOPE.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdENVELOPE.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdENVELOPE.Location = New System.Drawing.Point(208, 104)
        Me.cmdENVELOPE.Name = "cmdENVELOPE"
        Me.cmdENVELOPE.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdENVELOPE.Size = New System.Drawing.Size(92, 29)
        Me.cmdENVELOPE.TabIndex = 8
        Me.cmdENVELOPE.Text = "&Envelope"
        Me.cmdENVELOPE.Visible = False
        '
        'chkDONT_SHOW_UNIT
        '
        Me.chkDONT_SHOW_UNIT.BackColor = System.Drawing.SystemColors.Control
        Me.chkDONT_SHOW_UNIT.Checked = True
        Me.chkDONT_SHOW_UNIT.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkDONT_SHOW_UNIT.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkDONT_SHOW_UNIT.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDONT_SHOW_UNIT.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDONT_SHOW_UNIT.Location = New System.Drawing.Point(9, 74)
        Me.chkDONT_SHOW_UNIT.Name = "chkDONT_SHOW_UNIT"
        Me.chkDONT_SHOW_UNIT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkDONT_SHOW_UNIT.Size = New System.Drawing.Size(194, 13)
        Me.chkDONT_SHOW_UNIT.TabIndex = 2
        Me.chkDONT_SHOW_UNIT.Text = "Don't Show Unit Price"
        '
        'cmdCLOSE
        '
        Me.cmdCLOSE.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCLOSE.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCLOSE.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCLOSE.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCLOSE.Location = New System.Drawing.Point(208, 144)
        Me.cmdCLOSE.Name = "cmdCLOSE"
        Me.cmdCLOSE.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCLOSE.Size = New System.Drawing.Size(93, 29)
        Me.cmdCLOSE.TabIndex = 5
        Me.cmdCLOSE.Text = "&Close"
        '
        'cmdPREVIEW
        '
        Me.cmdPREVIEW.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPREVIEW.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdPREVIEW.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPREVIEW.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPREVIEW.Location = New System.Drawing.Point(110, 144)
        Me.cmdPREVIEW.Name = "cmdPREVIEW"
        Me.cmdPREVIEW.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdPREVIEW.Size = New System.Drawing.Size(93, 29)
        Me.cmdPREVIEW.TabIndex = 4
        Me.cmdPREVIEW.Text = "P&review"
        '
        'cmdPRINT
        '
        Me.cmdPRINT.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPRINT.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdPRINT.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPRINT.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPRINT.Location = New System.Drawing.Point(12, 143)
        Me.cmdPRINT.Name = "cmdPRINT"
        Me.cmdPRINT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdPRINT.Size = New System.Drawing.Size(93, 29)
        Me.cmdPRINT.TabIndex = 3
        Me.cmdPRINT.Text = "&Print"
        '
        'Line1
        '
        Me.Line1.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line1.Location = New System.Drawing.Point(0, 136)
        Me.Line1.Name = "Line1"
        Me.Line1.Size = New System.Drawing.Size(312, 1)
        Me.Line1.TabIndex = 11
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(9, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(52, 16)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "Print to:"
        '
        'lblCONTACT_ID
        '
        Me.lblCONTACT_ID.BackColor = System.Drawing.SystemColors.Control
        Me.lblCONTACT_ID.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCONTACT_ID.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCONTACT_ID.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCONTACT_ID.Location = New System.Drawing.Point(264, 41)
        Me.lblCONTACT_ID.Name = "lblCONTACT_ID"
        Me.lblCONTACT_ID.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCONTACT_ID.Size = New System.Drawing.Size(30, 17)
        Me.lblCONTACT_ID.TabIndex = 7
        Me.lblCONTACT_ID.Text = "-1"
        Me.lblCONTACT_ID.Visible = False
        '
        'lblINVNO
        '
        Me.lblINVNO.BackColor = System.Drawing.SystemColors.Control
        Me.lblINVNO.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblINVNO.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblINVNO.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblINVNO.Location = New System.Drawing.Point(216, 41)
        Me.lblINVNO.Name = "lblINVNO"
        Me.lblINVNO.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblINVNO.Size = New System.Drawing.Size(31, 13)
        Me.lblINVNO.TabIndex = 6
        Me.lblINVNO.Text = "-1"
        Me.lblINVNO.Visible = False
        '
        'RadioButton1
        '
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton1.Location = New System.Drawing.Point(8, 40)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(192, 16)
        Me.RadioButton1.TabIndex = 12
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "Print Customer Copy"
        '
        'RadioButton2
        '
        Me.RadioButton2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton2.Location = New System.Drawing.Point(164, 40)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(184, 16)
        Me.RadioButton2.TabIndex = 13
        Me.RadioButton2.Text = "Print In-House Copy"
        '
        'chkSHOWSIG
        '
        Me.chkSHOWSIG.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSHOWSIG.Location = New System.Drawing.Point(8, 92)
        Me.chkSHOWSIG.Name = "chkSHOWSIG"
        Me.chkSHOWSIG.Size = New System.Drawing.Size(196, 16)
        Me.chkSHOWSIG.TabIndex = 14
        Me.chkSHOWSIG.Text = "Show Signature Required"
        '
        'chkAPPENDTIMECLOCK
        '
        Me.chkAPPENDTIMECLOCK.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAPPENDTIMECLOCK.Location = New System.Drawing.Point(8, 112)
        Me.chkAPPENDTIMECLOCK.Name = "chkAPPENDTIMECLOCK"
        Me.chkAPPENDTIMECLOCK.Size = New System.Drawing.Size(196, 16)
        Me.chkAPPENDTIMECLOCK.TabIndex = 15
        Me.chkAPPENDTIMECLOCK.Text = "Append TimeClock Report"
        '
        'lblATTACHTC
        '
        Me.lblATTACHTC.Location = New System.Drawing.Point(212, 72)
        Me.lblATTACHTC.Name = "lblATTACHTC"
        Me.lblATTACHTC.Size = New System.Drawing.Size(76, 16)
        Me.lblATTACHTC.TabIndex = 16
        Me.lblATTACHTC.Visible = False
        '
        'frmPRINTINV
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(310, 179)
        Me.Controls.Add(Me.lblATTACHTC)
        Me.Controls.Add(Me.chkAPPENDTIMECLOCK)
        Me.Controls.Add(Me.chkSHOWSIG)
        Me.Controls.Add(Me.RadioButton2)
        Me.Controls.Add(Me.RadioButton1)
        Me.Controls.Add(Me.cboSELPRINTER)
        Me.Controls.Add(Me.cmdENVELOPE)
        Me.Controls.Add(Me.chkDONT_SHOW_UNIT)
        Me.Controls.Add(Me.cmdCLOSE)
        Me.Controls.Add(Me.cmdPREVIEW)
        Me.Controls.Add(Me.cmdPRINT)
        Me.Controls.Add(Me.Line1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblCONTACT_ID)
        Me.Controls.Add(Me.lblINVNO)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(194, 270)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPRINTINV"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Print Invoice"
        Me.ResumeLayout(False)

    End Sub
End Class
