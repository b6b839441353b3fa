Option Strict Off
Option Explicit On

Partial Friend Class frmIMPORT
    Inherits System.Windows.Forms.Form
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtFILE As System.Windows.Forms.TextBox
    Friend WithEvents cmdBROWSE As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtBATCH As System.Windows.Forms.TextBox
    Friend WithEvents cmdIMPORT As System.Windows.Forms.Button
    Friend WithEvents cmdCLOSE As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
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
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtFILE = New System.Windows.Forms.TextBox
        Me.cmdBROWSE = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtBATCH = New System.Windows.Forms.TextBox
        Me.cmdIMPORT = New System.Windows.Forms.Button
        Me.cmdCLOSE = New System.Windows.Forms.Button
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        SuspendLayout()
        Label1.Location = New System.Drawing.Point(8, 12)
        Label1.Name = "Label1"
        Label1.Size = New System.Drawing.Size(80, 17)
        Label1.Text = "File:"
        txtFILE.Location = New System.Drawing.Point(88, 10)
        txtFILE.Name = "txtFILE"
        txtFILE.Size = New System.Drawing.Size(233, 20)
        txtFILE.TabIndex = 0
        cmdBROWSE.Location = New System.Drawing.Point(328, 8)
        cmdBROWSE.Name = "cmdBROWSE"
        cmdBROWSE.Size = New System.Drawing.Size(28, 23)
        cmdBROWSE.TabIndex = 1
        cmdBROWSE.Text = "..."
        Label2.Location = New System.Drawing.Point(8, 42)
        Label2.Name = "Label2"
        Label2.Size = New System.Drawing.Size(80, 17)
        Label2.Text = "Batch Name:"
        txtBATCH.Location = New System.Drawing.Point(88, 40)
        txtBATCH.MaxLength = 50
        txtBATCH.Name = "txtBATCH"
        txtBATCH.Size = New System.Drawing.Size(161, 20)
        txtBATCH.TabIndex = 2
        cmdIMPORT.Location = New System.Drawing.Point(88, 76)
        cmdIMPORT.Name = "cmdIMPORT"
        cmdIMPORT.Size = New System.Drawing.Size(89, 25)
        cmdIMPORT.TabIndex = 3
        cmdIMPORT.Text = "&Import"
        cmdCLOSE.Location = New System.Drawing.Point(192, 76)
        cmdCLOSE.Name = "cmdCLOSE"
        cmdCLOSE.Size = New System.Drawing.Size(89, 25)
        cmdCLOSE.TabIndex = 4
        cmdCLOSE.Text = "C&lose"
        Me.ClientSize = New System.Drawing.Size(368, 114)
        Me.Controls.Add(Label1)
        Me.Controls.Add(txtFILE)
        Me.Controls.Add(cmdBROWSE)
        Me.Controls.Add(Label2)
        Me.Controls.Add(txtBATCH)
        Me.Controls.Add(cmdIMPORT)
        Me.Controls.Add(cmdCLOSE)
        Me.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmIMPORT"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Import Contacts"
        ResumeLayout(False)
        PerformLayout()
    End Sub
#End Region
End Class
