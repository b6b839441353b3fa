Option Strict Off
Option Explicit On
Partial Class frmGROUPS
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

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmGROUPS))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
        Me.cmdCLOSE = New System.Windows.Forms.Button
        Me.cmdOK = New System.Windows.Forms.Button
        Me.lstGROUPS = New System.Windows.Forms.CheckedListBox
        Me.Line1 = New System.Windows.Forms.Label
        Me.lblCONTACT_ID = New System.Windows.Forms.Label
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.MENU_GROUPS = New System.Windows.Forms.MenuItem
        Me.MENU_ADD = New System.Windows.Forms.MenuItem
        Me.MENU_RENAME = New System.Windows.Forms.MenuItem
        Me.MENU_DELETE = New System.Windows.Forms.MenuItem
        Me.SuspendLayout()
        '
        'cmdCLOSE
        '
        Me.cmdCLOSE.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCLOSE.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCLOSE.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCLOSE.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCLOSE.Location = New System.Drawing.Point(90, 194)
        Me.cmdCLOSE.Name = "cmdCLOSE"
        Me.cmdCLOSE.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCLOSE.Size = New System.Drawing.Size(67, 25)
        Me.cmdCLOSE.TabIndex = 2
        Me.cmdCLOSE.Text = "&Close"
        '
        'cmdOK
        '
        Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOK.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOK.Location = New System.Drawing.Point(14, 194)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOK.Size = New System.Drawing.Size(73, 25)
        Me.cmdOK.TabIndex = 1
        Me.cmdOK.Text = "&Ok"
        '
        'lstGROUPS
        '
        Me.lstGROUPS.BackColor = System.Drawing.SystemColors.Window
        Me.lstGROUPS.CheckOnClick = True
        Me.lstGROUPS.Cursor = System.Windows.Forms.Cursors.Default
        Me.lstGROUPS.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstGROUPS.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lstGROUPS.Location = New System.Drawing.Point(6, 4)
        Me.lstGROUPS.Name = "lstGROUPS"
        Me.lstGROUPS.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lstGROUPS.Size = New System.Drawing.Size(157, 184)
        Me.lstGROUPS.TabIndex = 0
        '
        'Line1
        '
        Me.Line1.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line1.Location = New System.Drawing.Point(-4, 1)
        Me.Line1.Name = "Line1"
        Me.Line1.Size = New System.Drawing.Size(173, 1)
        Me.Line1.TabIndex = 4
        '
        'lblCONTACT_ID
        '
        Me.lblCONTACT_ID.BackColor = System.Drawing.SystemColors.Control
        Me.lblCONTACT_ID.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCONTACT_ID.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCONTACT_ID.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCONTACT_ID.Location = New System.Drawing.Point(68, 236)
        Me.lblCONTACT_ID.Name = "lblCONTACT_ID"
        Me.lblCONTACT_ID.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCONTACT_ID.Size = New System.Drawing.Size(75, 17)
        Me.lblCONTACT_ID.TabIndex = 3
        Me.lblCONTACT_ID.Text = "-1"
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MENU_GROUPS})
        '
        'MENU_GROUPS
        '
        Me.MENU_GROUPS.Index = 0
        Me.MENU_GROUPS.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MENU_ADD, Me.MENU_RENAME, Me.MENU_DELETE})
        Me.MENU_GROUPS.Text = "&Groups"
        '
        'MENU_ADD
        '
        Me.MENU_ADD.Index = 0
        Me.MENU_ADD.Shortcut = System.Windows.Forms.Shortcut.CtrlA
        Me.MENU_ADD.Text = "&Add Group"
        '
        'MENU_RENAME
        '
        Me.MENU_RENAME.Index = 1
        Me.MENU_RENAME.Shortcut = System.Windows.Forms.Shortcut.CtrlR
        Me.MENU_RENAME.Text = "&Rename Group"
        '
        'MENU_DELETE
        '
        Me.MENU_DELETE.Index = 2
        Me.MENU_DELETE.Shortcut = System.Windows.Forms.Shortcut.CtrlD
        Me.MENU_DELETE.Text = "&Delete Group"
        '
        'frmGROUPS
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(170, 227)
        Me.Controls.Add(Me.cmdCLOSE)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.lstGROUPS)
        Me.Controls.Add(Me.Line1)
        Me.Controls.Add(Me.lblCONTACT_ID)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(340, 209)
        Me.MaximizeBox = False
        Me.Menu = Me.MainMenu1
        Me.MinimizeBox = False
        Me.Name = "frmGROUPS"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Groups"
        Me.ResumeLayout(False)

    End Sub
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents MENU_ADD As System.Windows.Forms.MenuItem
    Public WithEvents MENU_RENAME As System.Windows.Forms.MenuItem
    Public WithEvents MENU_DELETE As System.Windows.Forms.MenuItem
    Public WithEvents MENU_GROUPS As System.Windows.Forms.MenuItem
    Friend WithEvents cmdCLOSE As System.Windows.Forms.Button
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents lstGROUPS As System.Windows.Forms.CheckedListBox
    Friend WithEvents Line1 As System.Windows.Forms.Label
    Friend WithEvents lblCONTACT_ID As System.Windows.Forms.Label
    Public MainMenu1 As System.Windows.Forms.MainMenu
#End Region 
End Class
