Option Strict Off
Option Explicit On
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmMAIN
#Region "Windows Form Designer generated code "
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmMAIN))
        Me.cmdSETUP = New System.Windows.Forms.Button
        Me.cmdEXIT = New System.Windows.Forms.Button
        Me.cmdINVOICE = New System.Windows.Forms.Button
        Me.cmdTIMECLOCK = New System.Windows.Forms.Button
        Me.cmdCONTACT = New System.Windows.Forms.Button
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog
        Me.cmdPROJQUOTE = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.lstBDAY = New System.Windows.Forms.ListBox
        Me.lblClose = New System.Windows.Forms.Label
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'cmdSETUP
        '
        Me.cmdSETUP.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSETUP.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSETUP.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSETUP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSETUP.Image = CType(resources.GetObject("cmdSETUP.Image"), System.Drawing.Image)
        Me.cmdSETUP.Location = New System.Drawing.Point(158, 3)
        Me.cmdSETUP.Name = "cmdSETUP"
        Me.cmdSETUP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSETUP.Size = New System.Drawing.Size(37, 37)
        Me.cmdSETUP.TabIndex = 4
        Me.cmdSETUP.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.cmdSETUP, "Setup Configuration")
        '
        'cmdEXIT
        '
        Me.cmdEXIT.BackColor = System.Drawing.SystemColors.Control
        Me.cmdEXIT.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdEXIT.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEXIT.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdEXIT.Image = CType(resources.GetObject("cmdEXIT.Image"), System.Drawing.Image)
        Me.cmdEXIT.Location = New System.Drawing.Point(197, 3)
        Me.cmdEXIT.Name = "cmdEXIT"
        Me.cmdEXIT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdEXIT.Size = New System.Drawing.Size(37, 37)
        Me.cmdEXIT.TabIndex = 5
        Me.cmdEXIT.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.cmdEXIT, "Hide Job Tracker in tray")
        '
        'cmdINVOICE
        '
        Me.cmdINVOICE.BackColor = System.Drawing.SystemColors.Control
        Me.cmdINVOICE.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdINVOICE.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdINVOICE.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdINVOICE.Image = CType(resources.GetObject("cmdINVOICE.Image"), System.Drawing.Image)
        Me.cmdINVOICE.Location = New System.Drawing.Point(119, 3)
        Me.cmdINVOICE.Name = "cmdINVOICE"
        Me.cmdINVOICE.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdINVOICE.Size = New System.Drawing.Size(37, 37)
        Me.cmdINVOICE.TabIndex = 3
        Me.cmdINVOICE.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.cmdINVOICE, "Enter Invoices - F5")
        '
        'cmdTIMECLOCK
        '
        Me.cmdTIMECLOCK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdTIMECLOCK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdTIMECLOCK.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTIMECLOCK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdTIMECLOCK.Image = CType(resources.GetObject("cmdTIMECLOCK.Image"), System.Drawing.Image)
        Me.cmdTIMECLOCK.Location = New System.Drawing.Point(80, 3)
        Me.cmdTIMECLOCK.Name = "cmdTIMECLOCK"
        Me.cmdTIMECLOCK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdTIMECLOCK.Size = New System.Drawing.Size(37, 37)
        Me.cmdTIMECLOCK.TabIndex = 2
        Me.cmdTIMECLOCK.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.cmdTIMECLOCK, "Enter Time Billing - F4")
        '
        'cmdCONTACT
        '
        Me.cmdCONTACT.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCONTACT.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCONTACT.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCONTACT.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCONTACT.Image = CType(resources.GetObject("cmdCONTACT.Image"), System.Drawing.Image)
        Me.cmdCONTACT.Location = New System.Drawing.Point(2, 3)
        Me.cmdCONTACT.Name = "cmdCONTACT"
        Me.cmdCONTACT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCONTACT.Size = New System.Drawing.Size(37, 37)
        Me.cmdCONTACT.TabIndex = 0
        Me.cmdCONTACT.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.cmdCONTACT, "Add/Edit Contacts - F2")
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Location = New System.Drawing.Point(133, 125)
        Me.PrintPreviewDialog1.MinimumSize = New System.Drawing.Size(375, 250)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.TransparencyKey = System.Drawing.Color.Empty
        Me.PrintPreviewDialog1.Visible = False
        '
        'cmdPROJQUOTE
        '
        Me.cmdPROJQUOTE.Image = CType(resources.GetObject("cmdPROJQUOTE.Image"), System.Drawing.Image)
        Me.cmdPROJQUOTE.Location = New System.Drawing.Point(41, 3)
        Me.cmdPROJQUOTE.Name = "cmdPROJQUOTE"
        Me.cmdPROJQUOTE.Size = New System.Drawing.Size(37, 37)
        Me.cmdPROJQUOTE.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.cmdPROJQUOTE, "Enter Job Quotes - F3")
        Me.ToolTip1.ShowAlways = True
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.Text = "NotifyIcon1"
        Me.NotifyIcon1.Visible = True
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        '
        'lstBDAY
        '
        Me.lstBDAY.Location = New System.Drawing.Point(6, 59)
        Me.lstBDAY.Name = "lstBDAY"
        Me.lstBDAY.Size = New System.Drawing.Size(225, 30)
        Me.lstBDAY.TabIndex = 6
        '
        'lblClose
        '
        Me.lblClose.BackColor = System.Drawing.SystemColors.Control
        Me.lblClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblClose.Location = New System.Drawing.Point(216, 44)
        Me.lblClose.Name = "lblClose"
        Me.lblClose.Size = New System.Drawing.Size(16, 17)
        Me.lblClose.TabIndex = 7
        Me.lblClose.Text = "X"
        Me.lblClose.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Timer2
        '
        Me.Timer2.Enabled = True
        Me.Timer2.Interval = 200
        '
        'frmMAIN
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(238, 95)
        Me.Controls.Add(Me.lstBDAY)
        Me.Controls.Add(Me.cmdPROJQUOTE)
        Me.Controls.Add(Me.cmdSETUP)
        Me.Controls.Add(Me.cmdEXIT)
        Me.Controls.Add(Me.cmdINVOICE)
        Me.Controls.Add(Me.cmdTIMECLOCK)
        Me.Controls.Add(Me.cmdCONTACT)
        Me.Controls.Add(Me.lblClose)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMAIN"
        Me.ShowInTaskbar = False
        Me.Text = "Job Tracker by BELMEZA Solutions Inc."
        Me.ResumeLayout(False)

    End Sub
	Public WithEvents cmdSETUP As System.Windows.Forms.Button
	Public WithEvents cmdEXIT As System.Windows.Forms.Button
	Public WithEvents cmdINVOICE As System.Windows.Forms.Button
	Public WithEvents cmdTIMECLOCK As System.Windows.Forms.Button
	Public WithEvents cmdCONTACT As System.Windows.Forms.Button
	Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
	Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents cmdPROJQUOTE As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents lstBDAY As System.Windows.Forms.ListBox
    Friend WithEvents lblClose As System.Windows.Forms.Label
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
#End Region
End Class
