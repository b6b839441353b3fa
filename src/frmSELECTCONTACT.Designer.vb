Option Strict Off
Option Explicit On
Partial Class frmSELECTCONTACT
    Inherits System.Windows.Forms.Form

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
	
	Friend WithEvents DataGrid1 As System.Windows.Forms.DataGrid
	Public WithEvents mnuMAIN As System.Windows.Forms.MainMenu
    Friend WithEvents cmdPRINTENV As System.Windows.Forms.Button
    Friend WithEvents cmdPRINT As System.Windows.Forms.Button
    Friend WithEvents lblCNT As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Line1 As System.Windows.Forms.Label
    Friend WithEvents MENU_PERSONAL As System.Windows.Forms.MenuItem
    Friend WithEvents MENU_BUSINESS As System.Windows.Forms.MenuItem
    Friend WithEvents MENU_SHOW As System.Windows.Forms.MenuItem
    Friend WithEvents mnuGROUPS As System.Windows.Forms.MenuItem
    Friend WithEvents mnuIMPORTED As System.Windows.Forms.MenuItem
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmSELECTCONTACT))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmdPRINTENV = New System.Windows.Forms.Button
        Me.cmdPRINT = New System.Windows.Forms.Button
        Me.lblCNT = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Line1 = New System.Windows.Forms.Label
        Me.mnuMAIN = New System.Windows.Forms.MainMenu
        Me.MENU_SHOW = New System.Windows.Forms.MenuItem
        Me.MENU_PERSONAL = New System.Windows.Forms.MenuItem
        Me.MENU_BUSINESS = New System.Windows.Forms.MenuItem
        Me.mnuGROUPS = New System.Windows.Forms.MenuItem
        Me.mnuIMPORTED = New System.Windows.Forms.MenuItem
        Me.DataGrid1 = New System.Windows.Forms.DataGrid
        CType(Me.DataGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdPRINTENV
        '
        Me.cmdPRINTENV.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPRINTENV.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdPRINTENV.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPRINTENV.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPRINTENV.Image = CType(resources.GetObject("cmdPRINTENV.Image"), System.Drawing.Image)
        Me.cmdPRINTENV.Location = New System.Drawing.Point(496, 380)
        Me.cmdPRINTENV.Name = "cmdPRINTENV"
        Me.cmdPRINTENV.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdPRINTENV.Size = New System.Drawing.Size(37, 37)
        Me.cmdPRINTENV.TabIndex = 2
        Me.cmdPRINTENV.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'cmdPRINT
        '
        Me.cmdPRINT.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPRINT.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdPRINT.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPRINT.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPRINT.Image = CType(resources.GetObject("cmdPRINT.Image"), System.Drawing.Image)
        Me.cmdPRINT.Location = New System.Drawing.Point(456, 380)
        Me.cmdPRINT.Name = "cmdPRINT"
        Me.cmdPRINT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdPRINT.Size = New System.Drawing.Size(37, 37)
        Me.cmdPRINT.TabIndex = 1
        Me.cmdPRINT.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'lblCNT
        '
        Me.lblCNT.BackColor = System.Drawing.SystemColors.Control
        Me.lblCNT.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCNT.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCNT.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCNT.Location = New System.Drawing.Point(36, 388)
        Me.lblCNT.Name = "lblCNT"
        Me.lblCNT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCNT.Size = New System.Drawing.Size(57, 17)
        Me.lblCNT.TabIndex = 7
        Me.lblCNT.Text = "0"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(8, 388)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(29, 13)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Cnt:"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(96, 380)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(348, 36)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Up/Dn Arrow - Navigate      Alt+G - Change Group                           Let" & _
        "ter - Filter by Last Name letter   Spacebar- Show All Groups"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Line1
        '
        Me.Line1.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line1.Location = New System.Drawing.Point(0, 1)
        Me.Line1.Name = "Line1"
        Me.Line1.Size = New System.Drawing.Size(585, 1)
        Me.Line1.TabIndex = 8
        '
        'mnuMAIN
        '
        Me.mnuMAIN.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MENU_SHOW, Me.mnuGROUPS, Me.mnuIMPORTED})
        '
        'MENU_SHOW
        '
        Me.MENU_SHOW.Index = 0
        Me.MENU_SHOW.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MENU_PERSONAL, Me.MENU_BUSINESS})
        Me.MENU_SHOW.Text = "&Show           "
        '
        'MENU_PERSONAL
        '
        Me.MENU_PERSONAL.Checked = True
        Me.MENU_PERSONAL.Index = 0
        Me.MENU_PERSONAL.Shortcut = System.Windows.Forms.Shortcut.CtrlP
        Me.MENU_PERSONAL.Text = "&Individuals"
        '
        'MENU_BUSINESS
        '
        Me.MENU_BUSINESS.Index = 1
        Me.MENU_BUSINESS.Shortcut = System.Windows.Forms.Shortcut.CtrlB
        Me.MENU_BUSINESS.Text = "&Businesses"
        '
        'mnuGROUPS
        '
        Me.mnuGROUPS.Index = 1
        Me.mnuGROUPS.Text = "&Groups          "
        '
        'mnuIMPORTED
        '
        Me.mnuIMPORTED.Index = 2
        Me.mnuIMPORTED.Text = "&Imported            "
        '
        'DataGrid1
        '
        Me.DataGrid1.AllowSorting = False
        Me.DataGrid1.BackColor = System.Drawing.Color.White
        Me.DataGrid1.BackgroundColor = System.Drawing.SystemColors.Control
        Me.DataGrid1.CaptionFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGrid1.CaptionVisible = False
        Me.DataGrid1.DataMember = ""
        Me.DataGrid1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGrid1.HeaderFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGrid1.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.DataGrid1.Location = New System.Drawing.Point(6, 8)
        Me.DataGrid1.Name = "DataGrid1"
        Me.DataGrid1.ParentRowsVisible = False
        Me.DataGrid1.ReadOnly = True
        Me.DataGrid1.RowHeadersVisible = False
        Me.DataGrid1.Size = New System.Drawing.Size(526, 368)
        Me.DataGrid1.TabIndex = 0
        '
        'frmSELECTCONTACT
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(538, 419)
        Me.Controls.Add(Me.DataGrid1)
        Me.Controls.Add(Me.cmdPRINTENV)
        Me.Controls.Add(Me.cmdPRINT)
        Me.Controls.Add(Me.lblCNT)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Line1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(190, 165)
        Me.MaximizeBox = False
        Me.Menu = Me.mnuMAIN
        Me.MinimizeBox = False
        Me.Name = "frmSELECTCONTACT"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Select Contact"
        CType(Me.DataGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
