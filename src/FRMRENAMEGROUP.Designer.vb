Option Strict Off
Option Explicit On

Partial Friend Class frmRENAMEGROUP
    Inherits System.Windows.Forms.Form
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents cmdCLOSE As System.Windows.Forms.Button
    Friend WithEvents cmdCHANGE As System.Windows.Forms.Button
    Friend WithEvents txtNEWGROUPNAME As System.Windows.Forms.TextBox
    Friend WithEvents lblGROUP_ID As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblGROUPNAME As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
#Region "Windows Form Designer generated code "
    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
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
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmRENAMEGROUP))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
        Me.cmdCLOSE = New System.Windows.Forms.Button
        Me.cmdCHANGE = New System.Windows.Forms.Button
        Me.txtNEWGROUPNAME = New System.Windows.Forms.TextBox
        Me.lblGROUP_ID = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.lblGROUPNAME = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        SuspendLayout()
        cmdCLOSE.BackColor = System.Drawing.SystemColors.Control
        cmdCLOSE.Cursor = System.Windows.Forms.Cursors.Default
        cmdCLOSE.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmdCLOSE.ForeColor = System.Drawing.SystemColors.ControlText
        cmdCLOSE.Location = New System.Drawing.Point(136, 60)
        cmdCLOSE.Name = "cmdCLOSE"
        cmdCLOSE.RightToLeft = System.Windows.Forms.RightToLeft.No
        cmdCLOSE.Size = New System.Drawing.Size(89, 25)
        cmdCLOSE.TabIndex = 5
        cmdCLOSE.Text = "C&lose"
        cmdCHANGE.BackColor = System.Drawing.SystemColors.Control
        cmdCHANGE.Cursor = System.Windows.Forms.Cursors.Default
        cmdCHANGE.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmdCHANGE.ForeColor = System.Drawing.SystemColors.ControlText
        cmdCHANGE.Location = New System.Drawing.Point(32, 60)
        cmdCHANGE.Name = "cmdCHANGE"
        cmdCHANGE.RightToLeft = System.Windows.Forms.RightToLeft.No
        cmdCHANGE.Size = New System.Drawing.Size(93, 25)
        cmdCHANGE.TabIndex = 4
        cmdCHANGE.Text = "&Change"
        txtNEWGROUPNAME.AcceptsReturn = True
        txtNEWGROUPNAME.AutoSize = False
        txtNEWGROUPNAME.BackColor = System.Drawing.SystemColors.Window
        txtNEWGROUPNAME.Cursor = System.Windows.Forms.Cursors.IBeam
        txtNEWGROUPNAME.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtNEWGROUPNAME.ForeColor = System.Drawing.SystemColors.WindowText
        txtNEWGROUPNAME.Location = New System.Drawing.Point(116, 30)
        txtNEWGROUPNAME.MaxLength = 0
        txtNEWGROUPNAME.Name = "txtNEWGROUPNAME"
        txtNEWGROUPNAME.RightToLeft = System.Windows.Forms.RightToLeft.No
        txtNEWGROUPNAME.Size = New System.Drawing.Size(135, 19)
        txtNEWGROUPNAME.TabIndex = 3
        txtNEWGROUPNAME.Text = ""
        lblGROUP_ID.BackColor = System.Drawing.SystemColors.Control
        lblGROUP_ID.Cursor = System.Windows.Forms.Cursors.Default
        lblGROUP_ID.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblGROUP_ID.ForeColor = System.Drawing.SystemColors.ControlText
        lblGROUP_ID.Location = New System.Drawing.Point(232, 60)
        lblGROUP_ID.Name = "lblGROUP_ID"
        lblGROUP_ID.RightToLeft = System.Windows.Forms.RightToLeft.No
        lblGROUP_ID.Size = New System.Drawing.Size(33, 23)
        lblGROUP_ID.TabIndex = 6
        lblGROUP_ID.Text = "Label3"
        Label2.BackColor = System.Drawing.SystemColors.Control
        Label2.Cursor = System.Windows.Forms.Cursors.Default
        Label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Label2.Location = New System.Drawing.Point(8, 32)
        Label2.Name = "Label2"
        Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label2.Size = New System.Drawing.Size(107, 17)
        Label2.TabIndex = 2
        Label2.Text = "New Group Name:"
        lblGROUPNAME.BackColor = System.Drawing.SystemColors.Control
        lblGROUPNAME.Cursor = System.Windows.Forms.Cursors.Default
        lblGROUPNAME.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblGROUPNAME.ForeColor = System.Drawing.SystemColors.ControlText
        lblGROUPNAME.Location = New System.Drawing.Point(104, 4)
        lblGROUPNAME.Name = "lblGROUPNAME"
        lblGROUPNAME.RightToLeft = System.Windows.Forms.RightToLeft.No
        lblGROUPNAME.Size = New System.Drawing.Size(163, 15)
        lblGROUPNAME.TabIndex = 1
        Label1.BackColor = System.Drawing.SystemColors.Control
        Label1.Cursor = System.Windows.Forms.Cursors.Default
        Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Label1.Location = New System.Drawing.Point(6, 4)
        Label1.Name = "Label1"
        Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label1.Size = New System.Drawing.Size(106, 15)
        Label1.TabIndex = 0
        Label1.Text = "Old Group Name:"
        Me.AcceptButton = Me.cmdCHANGE
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(274, 91)
        Me.Controls.Add(cmdCLOSE)
        Me.Controls.Add(cmdCHANGE)
        Me.Controls.Add(txtNEWGROUPNAME)
        Me.Controls.Add(lblGROUP_ID)
        Me.Controls.Add(Label2)
        Me.Controls.Add(Label1)
        Me.Controls.Add(lblGROUPNAME)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(200, 136)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmRENAMEGROUP"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Rename Group"
        ResumeLayout(False)
    End Sub
#End Region 
End Class
