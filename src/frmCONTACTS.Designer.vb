Option Strict Off
Option Explicit On
Partial Class frmCONTACTS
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
    Friend WithEvents cmdNOTHING As System.Windows.Forms.Button
    Friend WithEvents Line1 As System.Windows.Forms.Label
    Friend WithEvents MENU_ACTION As System.Windows.Forms.MenuItem
    Friend WithEvents MENU_VIEW As System.Windows.Forms.MenuItem
    Friend WithEvents mnuHELP As System.Windows.Forms.MenuItem
    Friend WithEvents txtWEBADDRESS As System.Windows.Forms.TextBox
    Friend WithEvents cmdPRINT As System.Windows.Forms.Button
    Friend WithEvents cmdPRINTENV As System.Windows.Forms.Button
    Friend WithEvents cmdGROUPSEARCH As System.Windows.Forms.Button
    Friend WithEvents cmdSELECT As System.Windows.Forms.Button
    Friend WithEvents optBOTH As System.Windows.Forms.RadioButton
    Friend WithEvents chkSALESPERSON As System.Windows.Forms.CheckBox
    Friend WithEvents txtNOTES As System.Windows.Forms.TextBox
    Friend WithEvents optPERSONAL As System.Windows.Forms.RadioButton
    Friend WithEvents optBUSINESS As System.Windows.Forms.RadioButton
    Friend WithEvents txtADDRESS1 As System.Windows.Forms.TextBox
    Friend WithEvents txtADDRESS2 As System.Windows.Forms.TextBox
    Friend WithEvents MENU_DELETE As System.Windows.Forms.MenuItem
    Friend WithEvents txtCITY As System.Windows.Forms.TextBox
    Friend WithEvents txtSTATE As System.Windows.Forms.TextBox
    Friend WithEvents txtZIP As System.Windows.Forms.TextBox
    Friend WithEvents txtCOMPANY As System.Windows.Forms.TextBox
    Friend WithEvents txtEMAILADDRESS As System.Windows.Forms.TextBox
    Friend WithEvents txtEXTENSION As System.Windows.Forms.TextBox
    Friend WithEvents txtFIRSTNAME As System.Windows.Forms.TextBox
    Friend WithEvents txtLASTNAME As System.Windows.Forms.TextBox
    Friend WithEvents lblWEBADDRESS As System.Windows.Forms.Label
    Friend WithEvents lblFAXNO As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents lblGROUPS As System.Windows.Forms.Label
    Friend WithEvents MENU_NEW As System.Windows.Forms.MenuItem
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lblHELPTIP As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lblZIP As System.Windows.Forms.Label
    Friend WithEvents lblCOMPANY As System.Windows.Forms.Label
    Friend WithEvents lblPAGER As System.Windows.Forms.Label
    Friend WithEvents txtSpouse As System.Windows.Forms.TextBox
    Friend WithEvents lblEMAILADDRESS As System.Windows.Forms.Label
    Friend WithEvents lblEXTENSION As System.Windows.Forms.Label
    Friend WithEvents lblWORKPHONE As System.Windows.Forms.Label
    Friend WithEvents MENU_SAVE As System.Windows.Forms.MenuItem
    Friend WithEvents lblCELLPHONE As System.Windows.Forms.Label
    Friend WithEvents lblHOMEPHONE As System.Windows.Forms.Label
    Friend WithEvents lblFIRSTNAME As System.Windows.Forms.Label
    Friend WithEvents lblLASTNAME As System.Windows.Forms.Label
    Friend WithEvents lblCONTACT_ID As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents MENU_SELCONTACT As System.Windows.Forms.MenuItem
    Friend WithEvents MENU_GROUPS As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPRINTCONTACT As System.Windows.Forms.MenuItem
    Friend WithEvents mnuIMPORT As System.Windows.Forms.MenuItem
    Friend WithEvents mnuBAR As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSETTINGS As System.Windows.Forms.MenuItem
    Friend WithEvents mnuBAR2 As System.Windows.Forms.MenuItem
    Friend WithEvents MENU_EXIT As System.Windows.Forms.MenuItem
    Friend WithEvents MENU_PERSONAL As System.Windows.Forms.MenuItem
    Friend WithEvents MENU_BUSINESS As System.Windows.Forms.MenuItem
    Friend WithEvents mnuABOUT As System.Windows.Forms.MenuItem
    Friend WithEvents txtHOMEPHONE As System.Windows.Forms.TextBox
    Friend WithEvents txtCELLPHONE As System.Windows.Forms.TextBox
    Friend WithEvents txtPAGER As System.Windows.Forms.TextBox
    Friend WithEvents txtFAXNO As System.Windows.Forms.TextBox
    Friend WithEvents txtWORKPHONE As System.Windows.Forms.TextBox
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmCONTACTS))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
        Me.cmdPRINT = New System.Windows.Forms.Button
        Me.cmdPRINTENV = New System.Windows.Forms.Button
        Me.cmdGROUPSEARCH = New System.Windows.Forms.Button
        Me.cmdSELECT = New System.Windows.Forms.Button
        Me.cmdHOLIDAYS = New System.Windows.Forms.Button
        Me.txtWEBADDRESS = New System.Windows.Forms.TextBox
        Me.optBOTH = New System.Windows.Forms.RadioButton
        Me.chkSALESPERSON = New System.Windows.Forms.CheckBox
        Me.txtNOTES = New System.Windows.Forms.TextBox
        Me.optPERSONAL = New System.Windows.Forms.RadioButton
        Me.optBUSINESS = New System.Windows.Forms.RadioButton
        Me.txtADDRESS1 = New System.Windows.Forms.TextBox
        Me.txtADDRESS2 = New System.Windows.Forms.TextBox
        Me.txtCITY = New System.Windows.Forms.TextBox
        Me.txtSTATE = New System.Windows.Forms.TextBox
        Me.txtZIP = New System.Windows.Forms.TextBox
        Me.txtCOMPANY = New System.Windows.Forms.TextBox
        Me.txtEMAILADDRESS = New System.Windows.Forms.TextBox
        Me.cmdNOTHING = New System.Windows.Forms.Button
        Me.txtEXTENSION = New System.Windows.Forms.TextBox
        Me.txtFIRSTNAME = New System.Windows.Forms.TextBox
        Me.txtLASTNAME = New System.Windows.Forms.TextBox
        Me.lblWEBADDRESS = New System.Windows.Forms.Label
        Me.lblFAXNO = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.lblGROUPS = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.lblHELPTIP = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.lblZIP = New System.Windows.Forms.Label
        Me.lblCOMPANY = New System.Windows.Forms.Label
        Me.lblPAGER = New System.Windows.Forms.Label
        Me.lblEMAILADDRESS = New System.Windows.Forms.Label
        Me.Line1 = New System.Windows.Forms.Label
        Me.lblEXTENSION = New System.Windows.Forms.Label
        Me.lblWORKPHONE = New System.Windows.Forms.Label
        Me.lblCELLPHONE = New System.Windows.Forms.Label
        Me.lblHOMEPHONE = New System.Windows.Forms.Label
        Me.lblFIRSTNAME = New System.Windows.Forms.Label
        Me.lblLASTNAME = New System.Windows.Forms.Label
        Me.lblCONTACT_ID = New System.Windows.Forms.Label
        Me.lblcapCONTACT_ID = New System.Windows.Forms.Label
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.MENU_ACTION = New System.Windows.Forms.MenuItem
        Me.MENU_SELCONTACT = New System.Windows.Forms.MenuItem
        Me.MENU_SAVE = New System.Windows.Forms.MenuItem
        Me.MENU_NEW = New System.Windows.Forms.MenuItem
        Me.MENU_DELETE = New System.Windows.Forms.MenuItem
        Me.MENU_GROUPS = New System.Windows.Forms.MenuItem
        Me.mnuPRINTCONTACT = New System.Windows.Forms.MenuItem
        Me.mnuPREVIEW = New System.Windows.Forms.MenuItem
        Me.mnuIMPORT = New System.Windows.Forms.MenuItem
        Me.mnuBAR = New System.Windows.Forms.MenuItem
        Me.mnuSETTINGS = New System.Windows.Forms.MenuItem
        Me.mnuBAR2 = New System.Windows.Forms.MenuItem
        Me.MENU_EXIT = New System.Windows.Forms.MenuItem
        Me.MENU_VIEW = New System.Windows.Forms.MenuItem
        Me.MENU_PERSONAL = New System.Windows.Forms.MenuItem
        Me.MENU_BUSINESS = New System.Windows.Forms.MenuItem
        Me.mnuHELP = New System.Windows.Forms.MenuItem
        Me.mnuABOUT = New System.Windows.Forms.MenuItem
        Me.txtHOMEPHONE = New System.Windows.Forms.TextBox
        Me.txtCELLPHONE = New System.Windows.Forms.TextBox
        Me.txtPAGER = New System.Windows.Forms.TextBox
        Me.txtFAXNO = New System.Windows.Forms.TextBox
        Me.txtWORKPHONE = New System.Windows.Forms.TextBox
        Me.lblSpouse = New System.Windows.Forms.Label
        Me.txtSpouse = New System.Windows.Forms.TextBox
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'cmdPRINT
        '
        Me.cmdPRINT.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPRINT.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdPRINT.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPRINT.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPRINT.Image = CType(resources.GetObject("cmdPRINT.Image"), System.Drawing.Image)
        Me.cmdPRINT.Location = New System.Drawing.Point(456, 377)
        Me.cmdPRINT.Name = "cmdPRINT"
        Me.cmdPRINT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdPRINT.Size = New System.Drawing.Size(37, 37)
        Me.cmdPRINT.TabIndex = 46
        Me.cmdPRINT.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.cmdPRINT, "Print Contact")
        '
        'cmdPRINTENV
        '
        Me.cmdPRINTENV.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPRINTENV.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdPRINTENV.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPRINTENV.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPRINTENV.Image = CType(resources.GetObject("cmdPRINTENV.Image"), System.Drawing.Image)
        Me.cmdPRINTENV.Location = New System.Drawing.Point(496, 377)
        Me.cmdPRINTENV.Name = "cmdPRINTENV"
        Me.cmdPRINTENV.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdPRINTENV.Size = New System.Drawing.Size(37, 37)
        Me.cmdPRINTENV.TabIndex = 45
        Me.cmdPRINTENV.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.cmdPRINTENV, "Print Envelopes/Mailing Labels")
        '
        'cmdGROUPSEARCH
        '
        Me.cmdGROUPSEARCH.BackColor = System.Drawing.SystemColors.Control
        Me.cmdGROUPSEARCH.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdGROUPSEARCH.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGROUPSEARCH.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdGROUPSEARCH.Image = CType(resources.GetObject("cmdGROUPSEARCH.Image"), System.Drawing.Image)
        Me.cmdGROUPSEARCH.Location = New System.Drawing.Point(12, 379)
        Me.cmdGROUPSEARCH.Name = "cmdGROUPSEARCH"
        Me.cmdGROUPSEARCH.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdGROUPSEARCH.Size = New System.Drawing.Size(33, 33)
        Me.cmdGROUPSEARCH.TabIndex = 44
        Me.cmdGROUPSEARCH.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.cmdGROUPSEARCH, "Add/Edit/Assign Group to Contact")
        '
        'cmdSELECT
        '
        Me.cmdSELECT.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSELECT.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSELECT.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSELECT.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSELECT.Image = CType(resources.GetObject("cmdSELECT.Image"), System.Drawing.Image)
        Me.cmdSELECT.Location = New System.Drawing.Point(500, 9)
        Me.cmdSELECT.Name = "cmdSELECT"
        Me.cmdSELECT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSELECT.Size = New System.Drawing.Size(34, 34)
        Me.cmdSELECT.TabIndex = 43
        Me.cmdSELECT.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.cmdSELECT, "Select Contact")
        '
        'cmdHOLIDAYS
        '
        Me.cmdHOLIDAYS.Image = CType(resources.GetObject("cmdHOLIDAYS.Image"), System.Drawing.Image)
        Me.cmdHOLIDAYS.Location = New System.Drawing.Point(500, 46)
        Me.cmdHOLIDAYS.Name = "cmdHOLIDAYS"
        Me.cmdHOLIDAYS.Size = New System.Drawing.Size(34, 34)
        Me.cmdHOLIDAYS.TabIndex = 59
        Me.ToolTip1.SetToolTip(Me.cmdHOLIDAYS, "Enter Special Occasion Dates")
        '
        'txtWEBADDRESS
        '
        Me.txtWEBADDRESS.AcceptsReturn = True
        Me.txtWEBADDRESS.AutoSize = False
        Me.txtWEBADDRESS.BackColor = System.Drawing.SystemColors.Window
        Me.txtWEBADDRESS.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtWEBADDRESS.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWEBADDRESS.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtWEBADDRESS.Location = New System.Drawing.Point(95, 116)
        Me.txtWEBADDRESS.MaxLength = 0
        Me.txtWEBADDRESS.Name = "txtWEBADDRESS"
        Me.txtWEBADDRESS.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtWEBADDRESS.Size = New System.Drawing.Size(261, 19)
        Me.txtWEBADDRESS.TabIndex = 48
        Me.txtWEBADDRESS.Text = ""
        '
        'optBOTH
        '
        Me.optBOTH.BackColor = System.Drawing.SystemColors.Control
        Me.optBOTH.Cursor = System.Windows.Forms.Cursors.Default
        Me.optBOTH.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBOTH.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optBOTH.Location = New System.Drawing.Point(344, 310)
        Me.optBOTH.Name = "optBOTH"
        Me.optBOTH.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optBOTH.Size = New System.Drawing.Size(124, 16)
        Me.optBOTH.TabIndex = 31
        Me.optBOTH.TabStop = True
        Me.optBOTH.Text = "Contact is Both"
        '
        'chkSALESPERSON
        '
        Me.chkSALESPERSON.BackColor = System.Drawing.SystemColors.Control
        Me.chkSALESPERSON.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkSALESPERSON.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSALESPERSON.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkSALESPERSON.Location = New System.Drawing.Point(408, 192)
        Me.chkSALESPERSON.Name = "chkSALESPERSON"
        Me.chkSALESPERSON.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkSALESPERSON.Size = New System.Drawing.Size(93, 17)
        Me.chkSALESPERSON.TabIndex = 41
        Me.chkSALESPERSON.Text = "Salesperson"
        Me.chkSALESPERSON.Visible = False
        '
        'txtNOTES
        '
        Me.txtNOTES.AcceptsReturn = True
        Me.txtNOTES.AutoSize = False
        Me.txtNOTES.BackColor = System.Drawing.SystemColors.Window
        Me.txtNOTES.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNOTES.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNOTES.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtNOTES.Location = New System.Drawing.Point(47, 224)
        Me.txtNOTES.MaxLength = 0
        Me.txtNOTES.Multiline = True
        Me.txtNOTES.Name = "txtNOTES"
        Me.txtNOTES.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtNOTES.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtNOTES.Size = New System.Drawing.Size(485, 81)
        Me.txtNOTES.TabIndex = 28
        Me.txtNOTES.Text = ""
        '
        'optPERSONAL
        '
        Me.optPERSONAL.BackColor = System.Drawing.SystemColors.Control
        Me.optPERSONAL.Checked = True
        Me.optPERSONAL.Cursor = System.Windows.Forms.Cursors.Default
        Me.optPERSONAL.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optPERSONAL.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optPERSONAL.Location = New System.Drawing.Point(8, 308)
        Me.optPERSONAL.Name = "optPERSONAL"
        Me.optPERSONAL.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optPERSONAL.Size = New System.Drawing.Size(149, 17)
        Me.optPERSONAL.TabIndex = 29
        Me.optPERSONAL.TabStop = True
        Me.optPERSONAL.Text = "Contact is an Individual"
        '
        'optBUSINESS
        '
        Me.optBUSINESS.BackColor = System.Drawing.SystemColors.Control
        Me.optBUSINESS.Cursor = System.Windows.Forms.Cursors.Default
        Me.optBUSINESS.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optBUSINESS.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optBUSINESS.Location = New System.Drawing.Point(176, 308)
        Me.optBUSINESS.Name = "optBUSINESS"
        Me.optBUSINESS.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optBUSINESS.Size = New System.Drawing.Size(160, 17)
        Me.optBUSINESS.TabIndex = 30
        Me.optBUSINESS.TabStop = True
        Me.optBUSINESS.Text = "Contact is a Business"
        '
        'txtADDRESS1
        '
        Me.txtADDRESS1.AcceptsReturn = True
        Me.txtADDRESS1.AutoSize = False
        Me.txtADDRESS1.BackColor = System.Drawing.SystemColors.Window
        Me.txtADDRESS1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtADDRESS1.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtADDRESS1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtADDRESS1.Location = New System.Drawing.Point(101, 159)
        Me.txtADDRESS1.MaxLength = 0
        Me.txtADDRESS1.Name = "txtADDRESS1"
        Me.txtADDRESS1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtADDRESS1.Size = New System.Drawing.Size(242, 21)
        Me.txtADDRESS1.TabIndex = 23
        Me.txtADDRESS1.Text = ""
        '
        'txtADDRESS2
        '
        Me.txtADDRESS2.AcceptsReturn = True
        Me.txtADDRESS2.AutoSize = False
        Me.txtADDRESS2.BackColor = System.Drawing.SystemColors.Window
        Me.txtADDRESS2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtADDRESS2.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtADDRESS2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtADDRESS2.Location = New System.Drawing.Point(101, 180)
        Me.txtADDRESS2.MaxLength = 0
        Me.txtADDRESS2.Name = "txtADDRESS2"
        Me.txtADDRESS2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtADDRESS2.Size = New System.Drawing.Size(241, 19)
        Me.txtADDRESS2.TabIndex = 24
        Me.txtADDRESS2.Text = ""
        '
        'txtCITY
        '
        Me.txtCITY.AcceptsReturn = True
        Me.txtCITY.AutoSize = False
        Me.txtCITY.BackColor = System.Drawing.SystemColors.Window
        Me.txtCITY.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCITY.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCITY.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCITY.Location = New System.Drawing.Point(101, 200)
        Me.txtCITY.MaxLength = 0
        Me.txtCITY.Name = "txtCITY"
        Me.txtCITY.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCITY.Size = New System.Drawing.Size(131, 21)
        Me.txtCITY.TabIndex = 25
        Me.txtCITY.Text = ""
        '
        'txtSTATE
        '
        Me.txtSTATE.AcceptsReturn = True
        Me.txtSTATE.AutoSize = False
        Me.txtSTATE.BackColor = System.Drawing.SystemColors.Window
        Me.txtSTATE.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSTATE.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSTATE.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSTATE.Location = New System.Drawing.Point(256, 202)
        Me.txtSTATE.MaxLength = 2
        Me.txtSTATE.Name = "txtSTATE"
        Me.txtSTATE.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSTATE.Size = New System.Drawing.Size(31, 19)
        Me.txtSTATE.TabIndex = 26
        Me.txtSTATE.Text = ""
        '
        'txtZIP
        '
        Me.txtZIP.AcceptsReturn = True
        Me.txtZIP.AutoSize = False
        Me.txtZIP.BackColor = System.Drawing.SystemColors.Window
        Me.txtZIP.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtZIP.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtZIP.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtZIP.Location = New System.Drawing.Point(321, 202)
        Me.txtZIP.MaxLength = 0
        Me.txtZIP.Name = "txtZIP"
        Me.txtZIP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtZIP.Size = New System.Drawing.Size(51, 19)
        Me.txtZIP.TabIndex = 27
        Me.txtZIP.Text = ""
        '
        'txtCOMPANY
        '
        Me.txtCOMPANY.AcceptsReturn = True
        Me.txtCOMPANY.AutoSize = False
        Me.txtCOMPANY.BackColor = System.Drawing.SystemColors.Window
        Me.txtCOMPANY.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCOMPANY.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCOMPANY.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCOMPANY.Location = New System.Drawing.Point(101, 138)
        Me.txtCOMPANY.MaxLength = 0
        Me.txtCOMPANY.Name = "txtCOMPANY"
        Me.txtCOMPANY.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCOMPANY.Size = New System.Drawing.Size(242, 19)
        Me.txtCOMPANY.TabIndex = 22
        Me.txtCOMPANY.Text = ""
        '
        'txtEMAILADDRESS
        '
        Me.txtEMAILADDRESS.AcceptsReturn = True
        Me.txtEMAILADDRESS.AutoSize = False
        Me.txtEMAILADDRESS.BackColor = System.Drawing.SystemColors.Window
        Me.txtEMAILADDRESS.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtEMAILADDRESS.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEMAILADDRESS.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtEMAILADDRESS.Location = New System.Drawing.Point(95, 94)
        Me.txtEMAILADDRESS.MaxLength = 0
        Me.txtEMAILADDRESS.Name = "txtEMAILADDRESS"
        Me.txtEMAILADDRESS.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtEMAILADDRESS.Size = New System.Drawing.Size(261, 19)
        Me.txtEMAILADDRESS.TabIndex = 9
        Me.txtEMAILADDRESS.Text = ""
        '
        'cmdNOTHING
        '
        Me.cmdNOTHING.BackColor = System.Drawing.SystemColors.Control
        Me.cmdNOTHING.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdNOTHING.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdNOTHING.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdNOTHING.Location = New System.Drawing.Point(338, 473)
        Me.cmdNOTHING.Name = "cmdNOTHING"
        Me.cmdNOTHING.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdNOTHING.Size = New System.Drawing.Size(61, 26)
        Me.cmdNOTHING.TabIndex = 18
        Me.cmdNOTHING.TabStop = False
        Me.cmdNOTHING.Text = "Nothing"
        '
        'txtEXTENSION
        '
        Me.txtEXTENSION.AcceptsReturn = True
        Me.txtEXTENSION.AutoSize = False
        Me.txtEXTENSION.BackColor = System.Drawing.SystemColors.Window
        Me.txtEXTENSION.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtEXTENSION.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEXTENSION.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtEXTENSION.Location = New System.Drawing.Point(200, 71)
        Me.txtEXTENSION.MaxLength = 0
        Me.txtEXTENSION.Name = "txtEXTENSION"
        Me.txtEXTENSION.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtEXTENSION.Size = New System.Drawing.Size(46, 19)
        Me.txtEXTENSION.TabIndex = 7
        Me.txtEXTENSION.Text = ""
        '
        'txtFIRSTNAME
        '
        Me.txtFIRSTNAME.AcceptsReturn = True
        Me.txtFIRSTNAME.AutoSize = False
        Me.txtFIRSTNAME.BackColor = System.Drawing.SystemColors.Window
        Me.txtFIRSTNAME.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtFIRSTNAME.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFIRSTNAME.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtFIRSTNAME.Location = New System.Drawing.Point(247, 26)
        Me.txtFIRSTNAME.MaxLength = 0
        Me.txtFIRSTNAME.Name = "txtFIRSTNAME"
        Me.txtFIRSTNAME.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtFIRSTNAME.Size = New System.Drawing.Size(96, 19)
        Me.txtFIRSTNAME.TabIndex = 1
        Me.txtFIRSTNAME.Text = ""
        '
        'txtLASTNAME
        '
        Me.txtLASTNAME.AcceptsReturn = True
        Me.txtLASTNAME.AutoSize = False
        Me.txtLASTNAME.BackColor = System.Drawing.SystemColors.Window
        Me.txtLASTNAME.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtLASTNAME.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLASTNAME.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtLASTNAME.Location = New System.Drawing.Point(75, 26)
        Me.txtLASTNAME.MaxLength = 0
        Me.txtLASTNAME.Name = "txtLASTNAME"
        Me.txtLASTNAME.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtLASTNAME.Size = New System.Drawing.Size(99, 19)
        Me.txtLASTNAME.TabIndex = 0
        Me.txtLASTNAME.Text = ""
        '
        'lblWEBADDRESS
        '
        Me.lblWEBADDRESS.BackColor = System.Drawing.SystemColors.Control
        Me.lblWEBADDRESS.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblWEBADDRESS.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWEBADDRESS.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblWEBADDRESS.Location = New System.Drawing.Point(7, 116)
        Me.lblWEBADDRESS.Name = "lblWEBADDRESS"
        Me.lblWEBADDRESS.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblWEBADDRESS.Size = New System.Drawing.Size(85, 13)
        Me.lblWEBADDRESS.TabIndex = 47
        Me.lblWEBADDRESS.Text = "Web Address:"
        '
        'lblFAXNO
        '
        Me.lblFAXNO.BackColor = System.Drawing.SystemColors.Control
        Me.lblFAXNO.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblFAXNO.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFAXNO.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFAXNO.Location = New System.Drawing.Point(261, 77)
        Me.lblFAXNO.Name = "lblFAXNO"
        Me.lblFAXNO.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblFAXNO.Size = New System.Drawing.Size(40, 13)
        Me.lblFAXNO.TabIndex = 42
        Me.lblFAXNO.Text = "Fax #:"
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.SystemColors.Control
        Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label15.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(7, 224)
        Me.Label15.Name = "Label15"
        Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label15.Size = New System.Drawing.Size(51, 15)
        Me.Label15.TabIndex = 40
        Me.Label15.Text = "Notes:"
        '
        'lblGROUPS
        '
        Me.lblGROUPS.BackColor = System.Drawing.SystemColors.Control
        Me.lblGROUPS.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblGROUPS.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGROUPS.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblGROUPS.Location = New System.Drawing.Point(55, 331)
        Me.lblGROUPS.Name = "lblGROUPS"
        Me.lblGROUPS.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblGROUPS.Size = New System.Drawing.Size(477, 41)
        Me.lblGROUPS.TabIndex = 39
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(7, 331)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(51, 16)
        Me.Label7.TabIndex = 38
        Me.Label7.Text = "Groups:"
        '
        'lblHELPTIP
        '
        Me.lblHELPTIP.BackColor = System.Drawing.SystemColors.Control
        Me.lblHELPTIP.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblHELPTIP.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHELPTIP.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblHELPTIP.Location = New System.Drawing.Point(108, 380)
        Me.lblHELPTIP.Name = "lblHELPTIP"
        Me.lblHELPTIP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblHELPTIP.Size = New System.Drawing.Size(312, 27)
        Me.lblHELPTIP.TabIndex = 37
        Me.lblHELPTIP.Text = "F2 - Search,  F3 - Save,  F4 - New,  F5 - Delete,  Esc - Exit   Ctrl+G- Assign Gr" & _
        "oups     "
        Me.lblHELPTIP.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.SystemColors.Control
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(43, 161)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(60, 16)
        Me.Label8.TabIndex = 36
        Me.Label8.Text = "Address:"
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.SystemColors.Control
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(68, 203)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(26, 16)
        Me.Label9.TabIndex = 35
        Me.Label9.Text = "City:"
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.SystemColors.Control
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(236, 203)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(21, 16)
        Me.Label10.TabIndex = 34
        Me.Label10.Text = "St:"
        '
        'lblZIP
        '
        Me.lblZIP.BackColor = System.Drawing.SystemColors.Control
        Me.lblZIP.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblZIP.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblZIP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblZIP.Location = New System.Drawing.Point(296, 203)
        Me.lblZIP.Name = "lblZIP"
        Me.lblZIP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblZIP.Size = New System.Drawing.Size(51, 16)
        Me.lblZIP.TabIndex = 33
        Me.lblZIP.Text = "Zip:"
        '
        'lblCOMPANY
        '
        Me.lblCOMPANY.BackColor = System.Drawing.SystemColors.Control
        Me.lblCOMPANY.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCOMPANY.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCOMPANY.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCOMPANY.Location = New System.Drawing.Point(7, 140)
        Me.lblCOMPANY.Name = "lblCOMPANY"
        Me.lblCOMPANY.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCOMPANY.Size = New System.Drawing.Size(92, 16)
        Me.lblCOMPANY.TabIndex = 32
        Me.lblCOMPANY.Text = "Business Name:"
        '
        'lblPAGER
        '
        Me.lblPAGER.BackColor = System.Drawing.SystemColors.Control
        Me.lblPAGER.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPAGER.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPAGER.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPAGER.Location = New System.Drawing.Point(346, 53)
        Me.lblPAGER.Name = "lblPAGER"
        Me.lblPAGER.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPAGER.Size = New System.Drawing.Size(58, 18)
        Me.lblPAGER.TabIndex = 20
        Me.lblPAGER.Text = "Pager #:"
        '
        'lblEMAILADDRESS
        '
        Me.lblEMAILADDRESS.BackColor = System.Drawing.SystemColors.Control
        Me.lblEMAILADDRESS.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblEMAILADDRESS.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEMAILADDRESS.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEMAILADDRESS.Location = New System.Drawing.Point(7, 95)
        Me.lblEMAILADDRESS.Name = "lblEMAILADDRESS"
        Me.lblEMAILADDRESS.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblEMAILADDRESS.Size = New System.Drawing.Size(116, 16)
        Me.lblEMAILADDRESS.TabIndex = 19
        Me.lblEMAILADDRESS.Text = "Email Address:"
        '
        'Line1
        '
        Me.Line1.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line1.Location = New System.Drawing.Point(0, 0)
        Me.Line1.Name = "Line1"
        Me.Line1.Size = New System.Drawing.Size(562, 1)
        Me.Line1.TabIndex = 52
        '
        'lblEXTENSION
        '
        Me.lblEXTENSION.BackColor = System.Drawing.SystemColors.Control
        Me.lblEXTENSION.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblEXTENSION.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEXTENSION.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEXTENSION.Location = New System.Drawing.Point(173, 74)
        Me.lblEXTENSION.Name = "lblEXTENSION"
        Me.lblEXTENSION.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblEXTENSION.Size = New System.Drawing.Size(36, 16)
        Me.lblEXTENSION.TabIndex = 17
        Me.lblEXTENSION.Text = "Ext:"
        '
        'lblWORKPHONE
        '
        Me.lblWORKPHONE.BackColor = System.Drawing.SystemColors.Control
        Me.lblWORKPHONE.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblWORKPHONE.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWORKPHONE.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblWORKPHONE.Location = New System.Drawing.Point(7, 74)
        Me.lblWORKPHONE.Name = "lblWORKPHONE"
        Me.lblWORKPHONE.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblWORKPHONE.Size = New System.Drawing.Size(81, 18)
        Me.lblWORKPHONE.TabIndex = 16
        Me.lblWORKPHONE.Text = "Business #:"
        '
        'lblCELLPHONE
        '
        Me.lblCELLPHONE.BackColor = System.Drawing.SystemColors.Control
        Me.lblCELLPHONE.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCELLPHONE.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCELLPHONE.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCELLPHONE.Location = New System.Drawing.Point(173, 54)
        Me.lblCELLPHONE.Name = "lblCELLPHONE"
        Me.lblCELLPHONE.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCELLPHONE.Size = New System.Drawing.Size(87, 18)
        Me.lblCELLPHONE.TabIndex = 15
        Me.lblCELLPHONE.Text = "Cell #/2nd #:"
        '
        'lblHOMEPHONE
        '
        Me.lblHOMEPHONE.BackColor = System.Drawing.SystemColors.Control
        Me.lblHOMEPHONE.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblHOMEPHONE.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHOMEPHONE.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblHOMEPHONE.Location = New System.Drawing.Point(7, 53)
        Me.lblHOMEPHONE.Name = "lblHOMEPHONE"
        Me.lblHOMEPHONE.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblHOMEPHONE.Size = New System.Drawing.Size(54, 18)
        Me.lblHOMEPHONE.TabIndex = 14
        Me.lblHOMEPHONE.Text = "Home #:"
        '
        'lblFIRSTNAME
        '
        Me.lblFIRSTNAME.BackColor = System.Drawing.SystemColors.Control
        Me.lblFIRSTNAME.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblFIRSTNAME.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFIRSTNAME.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFIRSTNAME.Location = New System.Drawing.Point(177, 28)
        Me.lblFIRSTNAME.Name = "lblFIRSTNAME"
        Me.lblFIRSTNAME.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblFIRSTNAME.Size = New System.Drawing.Size(96, 18)
        Me.lblFIRSTNAME.TabIndex = 13
        Me.lblFIRSTNAME.Text = "First Name:"
        '
        'lblLASTNAME
        '
        Me.lblLASTNAME.BackColor = System.Drawing.SystemColors.Control
        Me.lblLASTNAME.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLASTNAME.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLASTNAME.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLASTNAME.Location = New System.Drawing.Point(7, 28)
        Me.lblLASTNAME.Name = "lblLASTNAME"
        Me.lblLASTNAME.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLASTNAME.Size = New System.Drawing.Size(106, 17)
        Me.lblLASTNAME.TabIndex = 12
        Me.lblLASTNAME.Text = "Last Name:"
        '
        'lblCONTACT_ID
        '
        Me.lblCONTACT_ID.BackColor = System.Drawing.SystemColors.Control
        Me.lblCONTACT_ID.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCONTACT_ID.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCONTACT_ID.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblCONTACT_ID.Location = New System.Drawing.Point(87, 5)
        Me.lblCONTACT_ID.Name = "lblCONTACT_ID"
        Me.lblCONTACT_ID.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCONTACT_ID.Size = New System.Drawing.Size(41, 16)
        Me.lblCONTACT_ID.TabIndex = 11
        Me.lblCONTACT_ID.Text = "-1"
        Me.lblCONTACT_ID.Visible = False
        '
        'lblcapCONTACT_ID
        '
        Me.lblcapCONTACT_ID.BackColor = System.Drawing.SystemColors.Control
        Me.lblcapCONTACT_ID.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblcapCONTACT_ID.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblcapCONTACT_ID.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblcapCONTACT_ID.Location = New System.Drawing.Point(7, 5)
        Me.lblcapCONTACT_ID.Name = "lblcapCONTACT_ID"
        Me.lblcapCONTACT_ID.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblcapCONTACT_ID.Size = New System.Drawing.Size(120, 16)
        Me.lblcapCONTACT_ID.TabIndex = 10
        Me.lblcapCONTACT_ID.Text = "* New Contact *"
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MENU_ACTION, Me.MENU_VIEW, Me.mnuHELP})
        '
        'MENU_ACTION
        '
        Me.MENU_ACTION.Index = 0
        Me.MENU_ACTION.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MENU_SELCONTACT, Me.MENU_SAVE, Me.MENU_NEW, Me.MENU_DELETE, Me.MENU_GROUPS, Me.mnuPRINTCONTACT, Me.mnuPREVIEW, Me.mnuIMPORT, Me.mnuBAR, Me.mnuSETTINGS, Me.mnuBAR2, Me.MENU_EXIT})
        Me.MENU_ACTION.Text = "&Action            "
        '
        'MENU_SELCONTACT
        '
        Me.MENU_SELCONTACT.Index = 0
        Me.MENU_SELCONTACT.Shortcut = System.Windows.Forms.Shortcut.F2
        Me.MENU_SELCONTACT.Text = "Select &Contact"
        '
        'MENU_SAVE
        '
        Me.MENU_SAVE.Index = 1
        Me.MENU_SAVE.Shortcut = System.Windows.Forms.Shortcut.F3
        Me.MENU_SAVE.Text = "&Save Contact"
        '
        'MENU_NEW
        '
        Me.MENU_NEW.Index = 2
        Me.MENU_NEW.Shortcut = System.Windows.Forms.Shortcut.F4
        Me.MENU_NEW.Text = "&New Contact"
        '
        'MENU_DELETE
        '
        Me.MENU_DELETE.Index = 3
        Me.MENU_DELETE.Shortcut = System.Windows.Forms.Shortcut.F5
        Me.MENU_DELETE.Text = "Make Contact Inactive"
        '
        'MENU_GROUPS
        '
        Me.MENU_GROUPS.Index = 4
        Me.MENU_GROUPS.Shortcut = System.Windows.Forms.Shortcut.CtrlG
        Me.MENU_GROUPS.Text = "&Assign Groups"
        '
        'mnuPRINTCONTACT
        '
        Me.mnuPRINTCONTACT.Index = 5
        Me.mnuPRINTCONTACT.Text = "&Print Contact"
        '
        'mnuPREVIEW
        '
        Me.mnuPREVIEW.Index = 6
        Me.mnuPREVIEW.Text = "Preview Contact"
        '
        'mnuIMPORT
        '
        Me.mnuIMPORT.Index = 7
        Me.mnuIMPORT.Text = "Import Contacts from File"
        '
        'mnuBAR
        '
        Me.mnuBAR.Index = 8
        Me.mnuBAR.Text = "-"
        '
        'mnuSETTINGS
        '
        Me.mnuSETTINGS.Index = 9
        Me.mnuSETTINGS.Text = "I-C Settings"
        '
        'mnuBAR2
        '
        Me.mnuBAR2.Index = 10
        Me.mnuBAR2.Text = "-"
        '
        'MENU_EXIT
        '
        Me.MENU_EXIT.Index = 11
        Me.MENU_EXIT.Shortcut = System.Windows.Forms.Shortcut.CtrlQ
        Me.MENU_EXIT.Text = "E&xit"
        '
        'MENU_VIEW
        '
        Me.MENU_VIEW.Index = 1
        Me.MENU_VIEW.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MENU_PERSONAL, Me.MENU_BUSINESS})
        Me.MENU_VIEW.Text = "&View                "
        '
        'MENU_PERSONAL
        '
        Me.MENU_PERSONAL.Index = 0
        Me.MENU_PERSONAL.Shortcut = System.Windows.Forms.Shortcut.CtrlP
        Me.MENU_PERSONAL.Text = "&Individual View"
        '
        'MENU_BUSINESS
        '
        Me.MENU_BUSINESS.Checked = True
        Me.MENU_BUSINESS.Index = 1
        Me.MENU_BUSINESS.Shortcut = System.Windows.Forms.Shortcut.CtrlB
        Me.MENU_BUSINESS.Text = "&Business View"
        '
        'mnuHELP
        '
        Me.mnuHELP.Index = 2
        Me.mnuHELP.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuABOUT})
        Me.mnuHELP.Text = "&Help                 "
        '
        'mnuABOUT
        '
        Me.mnuABOUT.Index = 0
        Me.mnuABOUT.Shortcut = System.Windows.Forms.Shortcut.CtrlA
        Me.mnuABOUT.Text = "About Job Tracker"
        '
        'txtHOMEPHONE
        '
        Me.txtHOMEPHONE.Location = New System.Drawing.Point(59, 52)
        Me.txtHOMEPHONE.Name = "txtHOMEPHONE"
        Me.txtHOMEPHONE.Size = New System.Drawing.Size(112, 20)
        Me.txtHOMEPHONE.TabIndex = 53
        Me.txtHOMEPHONE.Text = ""
        '
        'txtCELLPHONE
        '
        Me.txtCELLPHONE.Location = New System.Drawing.Point(247, 51)
        Me.txtCELLPHONE.Name = "txtCELLPHONE"
        Me.txtCELLPHONE.TabIndex = 54
        Me.txtCELLPHONE.Text = ""
        '
        'txtPAGER
        '
        Me.txtPAGER.Location = New System.Drawing.Point(395, 51)
        Me.txtPAGER.Name = "txtPAGER"
        Me.txtPAGER.TabIndex = 55
        Me.txtPAGER.Text = ""
        '
        'txtFAXNO
        '
        Me.txtFAXNO.Location = New System.Drawing.Point(298, 73)
        Me.txtFAXNO.Name = "txtFAXNO"
        Me.txtFAXNO.Size = New System.Drawing.Size(116, 20)
        Me.txtFAXNO.TabIndex = 56
        Me.txtFAXNO.Text = ""
        '
        'txtWORKPHONE
        '
        Me.txtWORKPHONE.Location = New System.Drawing.Point(75, 73)
        Me.txtWORKPHONE.Name = "txtWORKPHONE"
        Me.txtWORKPHONE.TabIndex = 57
        Me.txtWORKPHONE.Text = ""
        '
        'lblSpouse
        '
        Me.lblSpouse.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSpouse.Location = New System.Drawing.Point(348, 28)
        Me.lblSpouse.Name = "lblSpouse"
        Me.lblSpouse.Size = New System.Drawing.Size(76, 16)
        Me.lblSpouse.TabIndex = 60
        Me.lblSpouse.Text = "Spouse:"
        '
        'txtSpouse
        '
        Me.txtSpouse.Location = New System.Drawing.Point(404, 28)
        Me.txtSpouse.Name = "txtSpouse"
        Me.txtSpouse.Size = New System.Drawing.Size(92, 20)
        Me.txtSpouse.TabIndex = 61
        Me.txtSpouse.Text = ""
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        '
        'frmCONTACTS
        '
        Me.AcceptButton = Me.cmdNOTHING
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(538, 419)
        Me.Controls.Add(Me.txtSpouse)
        Me.Controls.Add(Me.lblSpouse)
        Me.Controls.Add(Me.cmdHOLIDAYS)
        Me.Controls.Add(Me.txtWORKPHONE)
        Me.Controls.Add(Me.txtFAXNO)
        Me.Controls.Add(Me.txtPAGER)
        Me.Controls.Add(Me.txtCELLPHONE)
        Me.Controls.Add(Me.txtHOMEPHONE)
        Me.Controls.Add(Me.txtWEBADDRESS)
        Me.Controls.Add(Me.cmdPRINT)
        Me.Controls.Add(Me.cmdPRINTENV)
        Me.Controls.Add(Me.cmdGROUPSEARCH)
        Me.Controls.Add(Me.cmdSELECT)
        Me.Controls.Add(Me.optBOTH)
        Me.Controls.Add(Me.chkSALESPERSON)
        Me.Controls.Add(Me.txtNOTES)
        Me.Controls.Add(Me.optPERSONAL)
        Me.Controls.Add(Me.optBUSINESS)
        Me.Controls.Add(Me.txtADDRESS1)
        Me.Controls.Add(Me.txtADDRESS2)
        Me.Controls.Add(Me.txtCITY)
        Me.Controls.Add(Me.txtSTATE)
        Me.Controls.Add(Me.txtZIP)
        Me.Controls.Add(Me.txtCOMPANY)
        Me.Controls.Add(Me.txtEMAILADDRESS)
        Me.Controls.Add(Me.cmdNOTHING)
        Me.Controls.Add(Me.txtEXTENSION)
        Me.Controls.Add(Me.txtFIRSTNAME)
        Me.Controls.Add(Me.txtLASTNAME)
        Me.Controls.Add(Me.lblWEBADDRESS)
        Me.Controls.Add(Me.lblFAXNO)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.lblGROUPS)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.lblHELPTIP)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.lblZIP)
        Me.Controls.Add(Me.lblCOMPANY)
        Me.Controls.Add(Me.lblPAGER)
        Me.Controls.Add(Me.lblEMAILADDRESS)
        Me.Controls.Add(Me.Line1)
        Me.Controls.Add(Me.lblEXTENSION)
        Me.Controls.Add(Me.lblWORKPHONE)
        Me.Controls.Add(Me.lblCELLPHONE)
        Me.Controls.Add(Me.lblHOMEPHONE)
        Me.Controls.Add(Me.lblFIRSTNAME)
        Me.Controls.Add(Me.lblLASTNAME)
        Me.Controls.Add(Me.lblCONTACT_ID)
        Me.Controls.Add(Me.lblcapCONTACT_ID)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(268, 165)
        Me.MaximizeBox = False
        Me.Menu = Me.MainMenu1
        Me.Name = "frmCONTACTS"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Contacts/Customers"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblcapCONTACT_ID As System.Windows.Forms.Label
    Friend WithEvents mnuPREVIEW As System.Windows.Forms.MenuItem
    Friend WithEvents cmdHOLIDAYS As System.Windows.Forms.Button
    Friend WithEvents lblSpouse As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
#End Region
End Class
