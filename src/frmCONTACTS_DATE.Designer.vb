<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCONTACTS_DATE
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboSPECIAL_OCCASION As System.Windows.Forms.ComboBox
    Friend WithEvents cmdClose As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtSPECIAL_NAME As System.Windows.Forms.TextBox
    Friend WithEvents cboMonth As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cboDay As System.Windows.Forms.ComboBox
    Friend WithEvents cboYear As System.Windows.Forms.ComboBox
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents cmdAdd As System.Windows.Forms.Button
    Friend WithEvents cmdRemove As System.Windows.Forms.Button
    Friend WithEvents lblContact_Id As System.Windows.Forms.Label
    Friend WithEvents lblTable_Id As System.Windows.Forms.Label
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmCONTACTS_DATE))
        Me.Label1 = New System.Windows.Forms.Label
        Me.cboSPECIAL_OCCASION = New System.Windows.Forms.ComboBox
        Me.cmdClose = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtSPECIAL_NAME = New System.Windows.Forms.TextBox
        Me.cboMonth = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.cboDay = New System.Windows.Forms.ComboBox
        Me.cboYear = New System.Windows.Forms.ComboBox
        Me.ListBox1 = New System.Windows.Forms.ListBox
        Me.cmdAdd = New System.Windows.Forms.Button
        Me.cmdRemove = New System.Windows.Forms.Button
        Me.lblContact_Id = New System.Windows.Forms.Label
        Me.lblTable_Id = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 126)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(152, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Select Special Occasion:"
        '
        'cboSPECIAL_OCCASION
        '
        Me.cboSPECIAL_OCCASION.Location = New System.Drawing.Point(152, 123)
        Me.cboSPECIAL_OCCASION.Name = "cboSPECIAL_OCCASION"
        Me.cboSPECIAL_OCCASION.Size = New System.Drawing.Size(152, 21)
        Me.cboSPECIAL_OCCASION.TabIndex = 1
        Me.cboSPECIAL_OCCASION.Text = "Birthday"
        '
        'cmdClose
        '
        Me.cmdClose.Location = New System.Drawing.Point(232, 208)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(104, 32)
        Me.cmdClose.TabIndex = 2
        Me.cmdClose.Text = "Close"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(8, 152)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(128, 16)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Persons Name:"
        '
        'txtSPECIAL_NAME
        '
        Me.txtSPECIAL_NAME.Location = New System.Drawing.Point(104, 150)
        Me.txtSPECIAL_NAME.Name = "txtSPECIAL_NAME"
        Me.txtSPECIAL_NAME.Size = New System.Drawing.Size(200, 20)
        Me.txtSPECIAL_NAME.TabIndex = 4
        Me.txtSPECIAL_NAME.Text = ""
        '
        'cboMonth
        '
        Me.cboMonth.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMonth.Location = New System.Drawing.Point(80, 176)
        Me.cboMonth.Name = "cboMonth"
        Me.cboMonth.Size = New System.Drawing.Size(96, 21)
        Me.cboMonth.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(8, 176)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(128, 16)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Enter Date:"
        '
        'cboDay
        '
        Me.cboDay.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDay.Location = New System.Drawing.Point(184, 176)
        Me.cboDay.Name = "cboDay"
        Me.cboDay.Size = New System.Drawing.Size(64, 21)
        Me.cboDay.TabIndex = 7
        '
        'cboYear
        '
        Me.cboYear.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboYear.Location = New System.Drawing.Point(248, 176)
        Me.cboYear.Name = "cboYear"
        Me.cboYear.Size = New System.Drawing.Size(72, 21)
        Me.cboYear.TabIndex = 8
        '
        'ListBox1
        '
        Me.ListBox1.Location = New System.Drawing.Point(8, 8)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(344, 108)
        Me.ListBox1.TabIndex = 9
        '
        'cmdAdd
        '
        Me.cmdAdd.Location = New System.Drawing.Point(8, 208)
        Me.cmdAdd.Name = "cmdAdd"
        Me.cmdAdd.Size = New System.Drawing.Size(104, 32)
        Me.cmdAdd.TabIndex = 11
        Me.cmdAdd.Text = "Add"
        '
        'cmdRemove
        '
        Me.cmdRemove.Location = New System.Drawing.Point(120, 208)
        Me.cmdRemove.Name = "cmdRemove"
        Me.cmdRemove.Size = New System.Drawing.Size(104, 32)
        Me.cmdRemove.TabIndex = 12
        Me.cmdRemove.Text = "Remove"
        '
        'lblContact_Id
        '
        Me.lblContact_Id.Location = New System.Drawing.Point(312, 128)
        Me.lblContact_Id.Name = "lblContact_Id"
        Me.lblContact_Id.Size = New System.Drawing.Size(48, 16)
        Me.lblContact_Id.TabIndex = 13
        Me.lblContact_Id.Text = "-1"
        Me.lblContact_Id.Visible = False
        '
        'lblTable_Id
        '
        Me.lblTable_Id.Location = New System.Drawing.Point(312, 152)
        Me.lblTable_Id.Name = "lblTable_Id"
        Me.lblTable_Id.Size = New System.Drawing.Size(48, 16)
        Me.lblTable_Id.TabIndex = 14
        Me.lblTable_Id.Text = "-1"
        Me.lblTable_Id.Visible = False
        '
        'frmCONTACTS_DATE
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(362, 247)
        Me.Controls.Add(Me.lblTable_Id)
        Me.Controls.Add(Me.lblContact_Id)
        Me.Controls.Add(Me.cmdRemove)
        Me.Controls.Add(Me.cmdAdd)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.cboYear)
        Me.Controls.Add(Me.cboDay)
        Me.Controls.Add(Me.cboMonth)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtSPECIAL_NAME)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.cboSPECIAL_OCCASION)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCONTACTS_DATE"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Enter Contacts Special Dates"
        Me.ResumeLayout(False)

    End Sub
End Class
