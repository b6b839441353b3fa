<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmIC_SETTINGS
#Region "Windows Form Designer generated code "
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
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
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmIC_SETTINGS))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmdOK = New System.Windows.Forms.Button
        Me.cmdCANCEL = New System.Windows.Forms.Button
        Me.SSTab1 = New System.Windows.Forms.TabControl
        Me._SSTab1_TabPage0 = New System.Windows.Forms.TabPage
        Me.txtAREACODE = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtMY_COMPANY_NAME = New System.Windows.Forms.TextBox
        Me.txtMY_ADDRESS = New System.Windows.Forms.TextBox
        Me.txtMY_CITY = New System.Windows.Forms.TextBox
        Me.txtMY_STATE = New System.Windows.Forms.TextBox
        Me.txtMY_ZIP = New System.Windows.Forms.TextBox
        Me.txtCOMPANY_LOGO = New System.Windows.Forms.TextBox
        Me.cmdLOGO = New System.Windows.Forms.Button
        Me.txtMY_BUSINESSPHONE = New System.Windows.Forms.TextBox
        Me.txtDATABASE_PATH = New System.Windows.Forms.TextBox
        Me.cmdSELDATABASE = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me._SSTab1_TabPage1 = New System.Windows.Forms.TabPage
        Me.chkAutoFormatContact = New System.Windows.Forms.CheckBox
        Me.chkHideWhenClosePressed = New System.Windows.Forms.CheckBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblcurWEEKRANGE = New System.Windows.Forms.Label
        Me.opt21days = New System.Windows.Forms.RadioButton
        Me.opt14days = New System.Windows.Forms.RadioButton
        Me.opt7days = New System.Windows.Forms.RadioButton
        Me.cboWEEK = New System.Windows.Forms.ComboBox
        Me.chkQUIT_ICPRO_WHEN_CLOSINGTC = New System.Windows.Forms.CheckBox
        Me.chkEXIT_ICPRO_WHEN_CLOCKOUT = New System.Windows.Forms.CheckBox
        Me.chkEXIT_TIMECLOCK_WHEN_CLOCKOUT = New System.Windows.Forms.CheckBox
        Me.chkAUTOMATICALLY_POPUP_TC = New System.Windows.Forms.CheckBox
        Me.chkHIDE_ICPRO_ON_START = New System.Windows.Forms.CheckBox
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.SSTab1.SuspendLayout()
        Me._SSTab1_TabPage0.SuspendLayout()
        Me._SSTab1_TabPage1.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdOK
        '
        Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOK.Font = New System.Drawing.Font("Arial", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOK.Location = New System.Drawing.Point(136, 312)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOK.Size = New System.Drawing.Size(125, 29)
        Me.cmdOK.TabIndex = 0
        Me.cmdOK.Text = "Ok"
        '
        'cmdCANCEL
        '
        Me.cmdCANCEL.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCANCEL.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCANCEL.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCANCEL.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCANCEL.Location = New System.Drawing.Point(272, 312)
        Me.cmdCANCEL.Name = "cmdCANCEL"
        Me.cmdCANCEL.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCANCEL.Size = New System.Drawing.Size(117, 29)
        Me.cmdCANCEL.TabIndex = 1
        Me.cmdCANCEL.Text = "&Cancel"
        '
        'SSTab1
        '
        Me.SSTab1.Controls.Add(Me._SSTab1_TabPage0)
        Me.SSTab1.Controls.Add(Me._SSTab1_TabPage1)
        Me.SSTab1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab1.ItemSize = New System.Drawing.Size(42, 18)
        Me.SSTab1.Location = New System.Drawing.Point(8, 8)
        Me.SSTab1.Name = "SSTab1"
        Me.SSTab1.SelectedIndex = 0
        Me.SSTab1.Size = New System.Drawing.Size(525, 297)
        Me.SSTab1.TabIndex = 0
        '
        '_SSTab1_TabPage0
        '
        Me._SSTab1_TabPage0.Controls.Add(Me.txtAREACODE)
        Me._SSTab1_TabPage0.Controls.Add(Me.Label10)
        Me._SSTab1_TabPage0.Controls.Add(Me.Label7)
        Me._SSTab1_TabPage0.Controls.Add(Me.txtMY_COMPANY_NAME)
        Me._SSTab1_TabPage0.Controls.Add(Me.txtMY_ADDRESS)
        Me._SSTab1_TabPage0.Controls.Add(Me.txtMY_CITY)
        Me._SSTab1_TabPage0.Controls.Add(Me.txtMY_STATE)
        Me._SSTab1_TabPage0.Controls.Add(Me.txtMY_ZIP)
        Me._SSTab1_TabPage0.Controls.Add(Me.txtCOMPANY_LOGO)
        Me._SSTab1_TabPage0.Controls.Add(Me.cmdLOGO)
        Me._SSTab1_TabPage0.Controls.Add(Me.txtMY_BUSINESSPHONE)
        Me._SSTab1_TabPage0.Controls.Add(Me.txtDATABASE_PATH)
        Me._SSTab1_TabPage0.Controls.Add(Me.cmdSELDATABASE)
        Me._SSTab1_TabPage0.Controls.Add(Me.Label2)
        Me._SSTab1_TabPage0.Controls.Add(Me.Label3)
        Me._SSTab1_TabPage0.Controls.Add(Me.Label4)
        Me._SSTab1_TabPage0.Controls.Add(Me.Label5)
        Me._SSTab1_TabPage0.Controls.Add(Me.Label8)
        Me._SSTab1_TabPage0.Controls.Add(Me.Label9)
        Me._SSTab1_TabPage0.Controls.Add(Me.Label6)
        Me._SSTab1_TabPage0.Location = New System.Drawing.Point(4, 22)
        Me._SSTab1_TabPage0.Name = "_SSTab1_TabPage0"
        Me._SSTab1_TabPage0.Size = New System.Drawing.Size(517, 271)
        Me._SSTab1_TabPage0.TabIndex = 0
        Me._SSTab1_TabPage0.Text = "My Company Information"
        '
        'txtAREACODE
        '
        Me.txtAREACODE.Location = New System.Drawing.Point(444, 127)
        Me.txtAREACODE.Name = "txtAREACODE"
        Me.txtAREACODE.Size = New System.Drawing.Size(52, 20)
        Me.txtAREACODE.TabIndex = 13
        Me.txtAREACODE.Text = ""
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(334, 130)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(114, 17)
        Me.Label10.TabIndex = 12
        Me.Label10.Text = "Default AreaCode:"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.Font = New System.Drawing.Font("Arial", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(16, 172)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(129, 13)
        Me.Label7.TabIndex = 14
        Me.Label7.Text = "Company Logo"
        '
        'txtMY_COMPANY_NAME
        '
        Me.txtMY_COMPANY_NAME.AcceptsReturn = True
        Me.txtMY_COMPANY_NAME.AutoSize = False
        Me.txtMY_COMPANY_NAME.BackColor = System.Drawing.SystemColors.Window
        Me.txtMY_COMPANY_NAME.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMY_COMPANY_NAME.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMY_COMPANY_NAME.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtMY_COMPANY_NAME.Location = New System.Drawing.Point(116, 23)
        Me.txtMY_COMPANY_NAME.MaxLength = 0
        Me.txtMY_COMPANY_NAME.Name = "txtMY_COMPANY_NAME"
        Me.txtMY_COMPANY_NAME.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtMY_COMPANY_NAME.Size = New System.Drawing.Size(297, 19)
        Me.txtMY_COMPANY_NAME.TabIndex = 1
        Me.txtMY_COMPANY_NAME.Text = ""
        '
        'txtMY_ADDRESS
        '
        Me.txtMY_ADDRESS.AcceptsReturn = True
        Me.txtMY_ADDRESS.AutoSize = False
        Me.txtMY_ADDRESS.BackColor = System.Drawing.SystemColors.Window
        Me.txtMY_ADDRESS.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMY_ADDRESS.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMY_ADDRESS.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtMY_ADDRESS.Location = New System.Drawing.Point(116, 49)
        Me.txtMY_ADDRESS.MaxLength = 0
        Me.txtMY_ADDRESS.Name = "txtMY_ADDRESS"
        Me.txtMY_ADDRESS.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtMY_ADDRESS.Size = New System.Drawing.Size(257, 19)
        Me.txtMY_ADDRESS.TabIndex = 3
        Me.txtMY_ADDRESS.Text = ""
        '
        'txtMY_CITY
        '
        Me.txtMY_CITY.AcceptsReturn = True
        Me.txtMY_CITY.AutoSize = False
        Me.txtMY_CITY.BackColor = System.Drawing.SystemColors.Window
        Me.txtMY_CITY.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMY_CITY.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMY_CITY.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtMY_CITY.Location = New System.Drawing.Point(116, 75)
        Me.txtMY_CITY.MaxLength = 0
        Me.txtMY_CITY.Name = "txtMY_CITY"
        Me.txtMY_CITY.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtMY_CITY.Size = New System.Drawing.Size(201, 19)
        Me.txtMY_CITY.TabIndex = 5
        Me.txtMY_CITY.Text = ""
        '
        'txtMY_STATE
        '
        Me.txtMY_STATE.AcceptsReturn = True
        Me.txtMY_STATE.AutoSize = False
        Me.txtMY_STATE.BackColor = System.Drawing.SystemColors.Window
        Me.txtMY_STATE.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMY_STATE.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMY_STATE.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtMY_STATE.Location = New System.Drawing.Point(116, 101)
        Me.txtMY_STATE.MaxLength = 0
        Me.txtMY_STATE.Name = "txtMY_STATE"
        Me.txtMY_STATE.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtMY_STATE.Size = New System.Drawing.Size(57, 19)
        Me.txtMY_STATE.TabIndex = 7
        Me.txtMY_STATE.Text = ""
        '
        'txtMY_ZIP
        '
        Me.txtMY_ZIP.AcceptsReturn = True
        Me.txtMY_ZIP.AutoSize = False
        Me.txtMY_ZIP.BackColor = System.Drawing.SystemColors.Window
        Me.txtMY_ZIP.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMY_ZIP.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMY_ZIP.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtMY_ZIP.Location = New System.Drawing.Point(248, 100)
        Me.txtMY_ZIP.MaxLength = 0
        Me.txtMY_ZIP.Name = "txtMY_ZIP"
        Me.txtMY_ZIP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtMY_ZIP.Size = New System.Drawing.Size(101, 19)
        Me.txtMY_ZIP.TabIndex = 9
        Me.txtMY_ZIP.Text = ""
        '
        'txtCOMPANY_LOGO
        '
        Me.txtCOMPANY_LOGO.AcceptsReturn = True
        Me.txtCOMPANY_LOGO.AutoSize = False
        Me.txtCOMPANY_LOGO.BackColor = System.Drawing.SystemColors.Window
        Me.txtCOMPANY_LOGO.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCOMPANY_LOGO.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCOMPANY_LOGO.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCOMPANY_LOGO.Location = New System.Drawing.Point(16, 188)
        Me.txtCOMPANY_LOGO.MaxLength = 0
        Me.txtCOMPANY_LOGO.Name = "txtCOMPANY_LOGO"
        Me.txtCOMPANY_LOGO.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCOMPANY_LOGO.Size = New System.Drawing.Size(460, 19)
        Me.txtCOMPANY_LOGO.TabIndex = 15
        Me.txtCOMPANY_LOGO.Text = ""
        '
        'cmdLOGO
        '
        Me.cmdLOGO.BackColor = System.Drawing.SystemColors.Control
        Me.cmdLOGO.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdLOGO.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLOGO.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdLOGO.Location = New System.Drawing.Point(480, 184)
        Me.cmdLOGO.Name = "cmdLOGO"
        Me.cmdLOGO.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdLOGO.Size = New System.Drawing.Size(29, 29)
        Me.cmdLOGO.TabIndex = 16
        Me.cmdLOGO.Text = "..."
        '
        'txtMY_BUSINESSPHONE
        '
        Me.txtMY_BUSINESSPHONE.AcceptsReturn = True
        Me.txtMY_BUSINESSPHONE.AutoSize = False
        Me.txtMY_BUSINESSPHONE.BackColor = System.Drawing.SystemColors.Window
        Me.txtMY_BUSINESSPHONE.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMY_BUSINESSPHONE.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMY_BUSINESSPHONE.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtMY_BUSINESSPHONE.Location = New System.Drawing.Point(156, 129)
        Me.txtMY_BUSINESSPHONE.MaxLength = 0
        Me.txtMY_BUSINESSPHONE.Name = "txtMY_BUSINESSPHONE"
        Me.txtMY_BUSINESSPHONE.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtMY_BUSINESSPHONE.Size = New System.Drawing.Size(169, 19)
        Me.txtMY_BUSINESSPHONE.TabIndex = 11
        Me.txtMY_BUSINESSPHONE.Text = ""
        '
        'txtDATABASE_PATH
        '
        Me.txtDATABASE_PATH.AcceptsReturn = True
        Me.txtDATABASE_PATH.AutoSize = False
        Me.txtDATABASE_PATH.BackColor = System.Drawing.SystemColors.Window
        Me.txtDATABASE_PATH.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDATABASE_PATH.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDATABASE_PATH.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDATABASE_PATH.Location = New System.Drawing.Point(16, 232)
        Me.txtDATABASE_PATH.MaxLength = 0
        Me.txtDATABASE_PATH.Name = "txtDATABASE_PATH"
        Me.txtDATABASE_PATH.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDATABASE_PATH.Size = New System.Drawing.Size(460, 19)
        Me.txtDATABASE_PATH.TabIndex = 18
        Me.txtDATABASE_PATH.Text = ""
        '
        'cmdSELDATABASE
        '
        Me.cmdSELDATABASE.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSELDATABASE.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSELDATABASE.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSELDATABASE.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSELDATABASE.Location = New System.Drawing.Point(479, 229)
        Me.cmdSELDATABASE.Name = "cmdSELDATABASE"
        Me.cmdSELDATABASE.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSELDATABASE.Size = New System.Drawing.Size(29, 27)
        Me.cmdSELDATABASE.TabIndex = 19
        Me.cmdSELDATABASE.Text = "..."
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(15, 25)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(106, 18)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Company Name:"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(56, 51)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(74, 14)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Address:"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(56, 77)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(38, 18)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "City:"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(56, 101)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(50, 18)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "State:"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(55, 131)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(111, 14)
        Me.Label8.TabIndex = 10
        Me.Label8.Text = "Business Phone:"
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.SystemColors.Control
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.Font = New System.Drawing.Font("Arial", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(16, 216)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(157, 17)
        Me.Label9.TabIndex = 17
        Me.Label9.Text = "Database Name"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(188, 102)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(70, 18)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "Zip Code:"
        '
        '_SSTab1_TabPage1
        '
        Me._SSTab1_TabPage1.Controls.Add(Me.chkAutoFormatContact)
        Me._SSTab1_TabPage1.Controls.Add(Me.chkHideWhenClosePressed)
        Me._SSTab1_TabPage1.Controls.Add(Me.lblcurWEEKRANGE)
        Me._SSTab1_TabPage1.Controls.Add(Me.opt21days)
        Me._SSTab1_TabPage1.Controls.Add(Me.opt14days)
        Me._SSTab1_TabPage1.Controls.Add(Me.opt7days)
        Me._SSTab1_TabPage1.Controls.Add(Me.cboWEEK)
        Me._SSTab1_TabPage1.Controls.Add(Me.chkQUIT_ICPRO_WHEN_CLOSINGTC)
        Me._SSTab1_TabPage1.Controls.Add(Me.chkEXIT_ICPRO_WHEN_CLOCKOUT)
        Me._SSTab1_TabPage1.Controls.Add(Me.chkEXIT_TIMECLOCK_WHEN_CLOCKOUT)
        Me._SSTab1_TabPage1.Controls.Add(Me.chkAUTOMATICALLY_POPUP_TC)
        Me._SSTab1_TabPage1.Controls.Add(Me.chkHIDE_ICPRO_ON_START)
        Me._SSTab1_TabPage1.Controls.Add(Me.Label1)
        Me._SSTab1_TabPage1.Location = New System.Drawing.Point(4, 22)
        Me._SSTab1_TabPage1.Name = "_SSTab1_TabPage1"
        Me._SSTab1_TabPage1.Size = New System.Drawing.Size(517, 271)
        Me._SSTab1_TabPage1.TabIndex = 1
        Me._SSTab1_TabPage1.Text = "Time Clock Settings"
        '
        'chkAutoFormatContact
        '
        Me.chkAutoFormatContact.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAutoFormatContact.Location = New System.Drawing.Point(24, 75)
        Me.chkAutoFormatContact.Name = "chkAutoFormatContact"
        Me.chkAutoFormatContact.Size = New System.Drawing.Size(416, 20)
        Me.chkAutoFormatContact.TabIndex = 2
        Me.chkAutoFormatContact.Text = "Auto Format Contact Fields"
        '
        'chkHideWhenClosePressed
        '
        Me.chkHideWhenClosePressed.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkHideWhenClosePressed.Location = New System.Drawing.Point(24, 100)
        Me.chkHideWhenClosePressed.Name = "chkHideWhenClosePressed"
        Me.chkHideWhenClosePressed.Size = New System.Drawing.Size(416, 20)
        Me.chkHideWhenClosePressed.TabIndex = 3
        Me.chkHideWhenClosePressed.Text = "Hide Job Tracker when Exit Button Pressed"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(28, 240)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(131, 21)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "A week runs every:"
        '
        'lblcurWEEKRANGE
        '
        Me.lblcurWEEKRANGE.BackColor = System.Drawing.SystemColors.Control
        Me.lblcurWEEKRANGE.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblcurWEEKRANGE.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblcurWEEKRANGE.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblcurWEEKRANGE.Location = New System.Drawing.Point(24, 212)
        Me.lblcurWEEKRANGE.Name = "lblcurWEEKRANGE"
        Me.lblcurWEEKRANGE.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblcurWEEKRANGE.Size = New System.Drawing.Size(124, 15)
        Me.lblcurWEEKRANGE.TabIndex = 7
        Me.lblcurWEEKRANGE.Text = "Define Week Range:"
        '
        'opt21days
        '
        Me.opt21days.BackColor = System.Drawing.SystemColors.Control
        Me.opt21days.Cursor = System.Windows.Forms.Cursors.Default
        Me.opt21days.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opt21days.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opt21days.Location = New System.Drawing.Point(280, 240)
        Me.opt21days.Name = "opt21days"
        Me.opt21days.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.opt21days.Size = New System.Drawing.Size(85, 16)
        Me.opt21days.TabIndex = 12
        Me.opt21days.TabStop = True
        Me.opt21days.Text = "21 Days"
        '
        'opt14days
        '
        Me.opt14days.BackColor = System.Drawing.SystemColors.Control
        Me.opt14days.Cursor = System.Windows.Forms.Cursors.Default
        Me.opt14days.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opt14days.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opt14days.Location = New System.Drawing.Point(204, 240)
        Me.opt14days.Name = "opt14days"
        Me.opt14days.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.opt14days.Size = New System.Drawing.Size(74, 16)
        Me.opt14days.TabIndex = 11
        Me.opt14days.TabStop = True
        Me.opt14days.Text = "14 Days"
        '
        'opt7days
        '
        Me.opt7days.BackColor = System.Drawing.SystemColors.Control
        Me.opt7days.Checked = True
        Me.opt7days.Cursor = System.Windows.Forms.Cursors.Default
        Me.opt7days.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opt7days.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opt7days.Location = New System.Drawing.Point(144, 240)
        Me.opt7days.Name = "opt7days"
        Me.opt7days.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.opt7days.Size = New System.Drawing.Size(65, 19)
        Me.opt7days.TabIndex = 10
        Me.opt7days.TabStop = True
        Me.opt7days.Text = "7 Days"
        '
        'cboWEEK
        '
        Me.cboWEEK.BackColor = System.Drawing.SystemColors.Window
        Me.cboWEEK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboWEEK.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboWEEK.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboWEEK.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboWEEK.Location = New System.Drawing.Point(148, 208)
        Me.cboWEEK.Name = "cboWEEK"
        Me.cboWEEK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboWEEK.Size = New System.Drawing.Size(71, 22)
        Me.cboWEEK.TabIndex = 8
        '
        'chkQUIT_ICPRO_WHEN_CLOSINGTC
        '
        Me.chkQUIT_ICPRO_WHEN_CLOSINGTC.BackColor = System.Drawing.SystemColors.Control
        Me.chkQUIT_ICPRO_WHEN_CLOSINGTC.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkQUIT_ICPRO_WHEN_CLOSINGTC.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkQUIT_ICPRO_WHEN_CLOSINGTC.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkQUIT_ICPRO_WHEN_CLOSINGTC.Location = New System.Drawing.Point(24, 180)
        Me.chkQUIT_ICPRO_WHEN_CLOSINGTC.Name = "chkQUIT_ICPRO_WHEN_CLOSINGTC"
        Me.chkQUIT_ICPRO_WHEN_CLOSINGTC.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkQUIT_ICPRO_WHEN_CLOSINGTC.Size = New System.Drawing.Size(416, 23)
        Me.chkQUIT_ICPRO_WHEN_CLOSINGTC.TabIndex = 6
        Me.chkQUIT_ICPRO_WHEN_CLOSINGTC.Text = "Quit Job Tracker when Closing Time Clock Window"
        '
        'chkEXIT_ICPRO_WHEN_CLOCKOUT
        '
        Me.chkEXIT_ICPRO_WHEN_CLOCKOUT.BackColor = System.Drawing.SystemColors.Control
        Me.chkEXIT_ICPRO_WHEN_CLOCKOUT.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkEXIT_ICPRO_WHEN_CLOCKOUT.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkEXIT_ICPRO_WHEN_CLOCKOUT.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkEXIT_ICPRO_WHEN_CLOCKOUT.Location = New System.Drawing.Point(24, 152)
        Me.chkEXIT_ICPRO_WHEN_CLOCKOUT.Name = "chkEXIT_ICPRO_WHEN_CLOCKOUT"
        Me.chkEXIT_ICPRO_WHEN_CLOCKOUT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkEXIT_ICPRO_WHEN_CLOCKOUT.Size = New System.Drawing.Size(416, 20)
        Me.chkEXIT_ICPRO_WHEN_CLOCKOUT.TabIndex = 5
        Me.chkEXIT_ICPRO_WHEN_CLOCKOUT.Text = "Quit Job Tracker on ClockIn/ClockOut/Switch Project"
        Me.chkEXIT_ICPRO_WHEN_CLOCKOUT.Visible = False
        '
        'chkEXIT_TIMECLOCK_WHEN_CLOCKOUT
        '
        Me.chkEXIT_TIMECLOCK_WHEN_CLOCKOUT.BackColor = System.Drawing.SystemColors.Control
        Me.chkEXIT_TIMECLOCK_WHEN_CLOCKOUT.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkEXIT_TIMECLOCK_WHEN_CLOCKOUT.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkEXIT_TIMECLOCK_WHEN_CLOCKOUT.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkEXIT_TIMECLOCK_WHEN_CLOCKOUT.Location = New System.Drawing.Point(24, 124)
        Me.chkEXIT_TIMECLOCK_WHEN_CLOCKOUT.Name = "chkEXIT_TIMECLOCK_WHEN_CLOCKOUT"
        Me.chkEXIT_TIMECLOCK_WHEN_CLOCKOUT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkEXIT_TIMECLOCK_WHEN_CLOCKOUT.Size = New System.Drawing.Size(416, 20)
        Me.chkEXIT_TIMECLOCK_WHEN_CLOCKOUT.TabIndex = 4
        Me.chkEXIT_TIMECLOCK_WHEN_CLOCKOUT.Text = "Exit Timeclock on ClockIn/ClockOut/Switch Project"
        '
        'chkAUTOMATICALLY_POPUP_TC
        '
        Me.chkAUTOMATICALLY_POPUP_TC.BackColor = System.Drawing.SystemColors.Control
        Me.chkAUTOMATICALLY_POPUP_TC.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkAUTOMATICALLY_POPUP_TC.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAUTOMATICALLY_POPUP_TC.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkAUTOMATICALLY_POPUP_TC.Location = New System.Drawing.Point(24, 48)
        Me.chkAUTOMATICALLY_POPUP_TC.Name = "chkAUTOMATICALLY_POPUP_TC"
        Me.chkAUTOMATICALLY_POPUP_TC.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkAUTOMATICALLY_POPUP_TC.Size = New System.Drawing.Size(416, 20)
        Me.chkAUTOMATICALLY_POPUP_TC.TabIndex = 1
        Me.chkAUTOMATICALLY_POPUP_TC.Text = "Automatically Popup Time Clock when Job Tracker Starts"
        '
        'chkHIDE_ICPRO_ON_START
        '
        Me.chkHIDE_ICPRO_ON_START.BackColor = System.Drawing.SystemColors.Control
        Me.chkHIDE_ICPRO_ON_START.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkHIDE_ICPRO_ON_START.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkHIDE_ICPRO_ON_START.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkHIDE_ICPRO_ON_START.Location = New System.Drawing.Point(24, 18)
        Me.chkHIDE_ICPRO_ON_START.Name = "chkHIDE_ICPRO_ON_START"
        Me.chkHIDE_ICPRO_ON_START.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkHIDE_ICPRO_ON_START.Size = New System.Drawing.Size(416, 20)
        Me.chkHIDE_ICPRO_ON_START.TabIndex = 0
        Me.chkHIDE_ICPRO_ON_START.Text = "Hide Job Tracker on Startup"
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        '
        'frmIC_SETTINGS
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(538, 347)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.cmdCANCEL)
        Me.Controls.Add(Me.SSTab1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(134, 174)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmIC_SETTINGS"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Job Tracker Settings"
        Me.SSTab1.ResumeLayout(False)
        Me._SSTab1_TabPage0.ResumeLayout(False)
        Me._SSTab1_TabPage1.ResumeLayout(False)
        Me.ResumeLayout(False)

        End Sub
        Public ToolTip1 As System.Windows.Forms.ToolTip
        Public WithEvents Label2 As System.Windows.Forms.Label
        Public WithEvents Label3 As System.Windows.Forms.Label
        Public WithEvents Label4 As System.Windows.Forms.Label
        Public WithEvents Label5 As System.Windows.Forms.Label
        Public WithEvents Label6 As System.Windows.Forms.Label
        Public WithEvents Label7 As System.Windows.Forms.Label
        Public WithEvents Label8 As System.Windows.Forms.Label
        Public WithEvents Label9 As System.Windows.Forms.Label
        Public WithEvents txtMY_COMPANY_NAME As System.Windows.Forms.TextBox
        Public WithEvents txtMY_ADDRESS As System.Windows.Forms.TextBox
        Public WithEvents txtMY_CITY As System.Windows.Forms.TextBox
        Public WithEvents txtMY_STATE As System.Windows.Forms.TextBox
        Public WithEvents txtMY_ZIP As System.Windows.Forms.TextBox
        Public WithEvents txtCOMPANY_LOGO As System.Windows.Forms.TextBox
        Public WithEvents cmdLOGO As System.Windows.Forms.Button
        Public WithEvents txtMY_BUSINESSPHONE As System.Windows.Forms.TextBox
        Public WithEvents cmdSELDATABASE As System.Windows.Forms.Button
        Public WithEvents _SSTab1_TabPage0 As System.Windows.Forms.TabPage
        Public WithEvents Label1 As System.Windows.Forms.Label
        Public WithEvents lblcurWEEKRANGE As System.Windows.Forms.Label
        Public WithEvents opt21days As System.Windows.Forms.RadioButton
        Public WithEvents opt14days As System.Windows.Forms.RadioButton
        Public WithEvents opt7days As System.Windows.Forms.RadioButton
        Public WithEvents cboWEEK As System.Windows.Forms.ComboBox
        Public WithEvents chkQUIT_ICPRO_WHEN_CLOSINGTC As System.Windows.Forms.CheckBox
        Public WithEvents chkEXIT_ICPRO_WHEN_CLOCKOUT As System.Windows.Forms.CheckBox
        Public WithEvents chkEXIT_TIMECLOCK_WHEN_CLOCKOUT As System.Windows.Forms.CheckBox
        Public WithEvents chkAUTOMATICALLY_POPUP_TC As System.Windows.Forms.CheckBox
        Public WithEvents chkHIDE_ICPRO_ON_START As System.Windows.Forms.CheckBox
        Public WithEvents _SSTab1_TabPage1 As System.Windows.Forms.TabPage
        Friend WithEvents cmdOK As System.Windows.Forms.Button
        Friend WithEvents cmdCANCEL As System.Windows.Forms.Button
        Friend WithEvents SSTab1 As System.Windows.Forms.TabControl
        Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
        Friend WithEvents Label10 As System.Windows.Forms.Label
        Friend WithEvents txtAREACODE As System.Windows.Forms.TextBox
        Friend WithEvents Timer1 As System.Windows.Forms.Timer
        Friend WithEvents chkHideWhenClosePressed As System.Windows.Forms.CheckBox
        Friend WithEvents chkAutoFormatContact As System.Windows.Forms.CheckBox
        Public WithEvents txtDATABASE_PATH As System.Windows.Forms.TextBox
#End Region 
End Class
