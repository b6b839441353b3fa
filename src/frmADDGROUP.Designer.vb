Option Strict Off
Option Explicit On

Partial Friend Class frmADDGROUP
    Inherits System.Windows.Forms.Form
    Friend WithEvents cmdCLOSE As System.Windows.Forms.Button
    Friend WithEvents cmdADD As System.Windows.Forms.Button
    Friend WithEvents txtGROUPNAME As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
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
        Me.cmdCLOSE = New System.Windows.Forms.Button
        Me.cmdADD = New System.Windows.Forms.Button
        Me.txtGROUPNAME = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        SuspendLayout()
        Label1.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label1.Location = New System.Drawing.Point(8, 12)
        Label1.Name = "Label1"
        Label1.Size = New System.Drawing.Size(80, 17)
        Label1.Text = "Group Name:"
        txtGROUPNAME.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtGROUPNAME.Location = New System.Drawing.Point(88, 10)
        txtGROUPNAME.MaxLength = 50
        txtGROUPNAME.Name = "txtGROUPNAME"
        txtGROUPNAME.Size = New System.Drawing.Size(161, 20)
        txtGROUPNAME.TabIndex = 0
        cmdADD.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmdADD.Location = New System.Drawing.Point(32, 44)
        cmdADD.Name = "cmdADD"
        cmdADD.Size = New System.Drawing.Size(89, 25)
        cmdADD.TabIndex = 1
        cmdADD.Text = "&Add"
        cmdCLOSE.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmdCLOSE.Location = New System.Drawing.Point(136, 44)
        cmdCLOSE.Name = "cmdCLOSE"
        cmdCLOSE.Size = New System.Drawing.Size(89, 25)
        cmdCLOSE.TabIndex = 2
        cmdCLOSE.Text = "C&lose"
        Me.AcceptButton = cmdADD
        Me.ClientSize = New System.Drawing.Size(262, 82)
        Me.Controls.Add(cmdCLOSE)
        Me.Controls.Add(cmdADD)
        Me.Controls.Add(txtGROUPNAME)
        Me.Controls.Add(Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmADDGROUP"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Add Group"
        ResumeLayout(False)
        PerformLayout()
    End Sub
#End Region
End Class
