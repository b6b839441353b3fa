Partial Class frmTIMECLOCK_PROJECTS
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()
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

    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents cmdCLOSE As System.Windows.Forms.Button
    Public WithEvents cmdREMOVE As System.Windows.Forms.Button
    Public WithEvents cmdADD As System.Windows.Forms.Button
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents lblCONTACT_ID As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtPROJECT As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents dbcPROJECTS As System.Windows.Forms.ComboBox
    Friend WithEvents cmdSAVE As System.Windows.Forms.Button
    Public WithEvents txtPROJECT_PHASE As System.Windows.Forms.TextBox
    Friend WithEvents lblPOS As System.Windows.Forms.Label
    Friend WithEvents cmdDELETE As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtEST_HOURS As System.Windows.Forms.TextBox
    Friend WithEvents cmdUP As System.Windows.Forms.Button
    Friend WithEvents cmdDN As System.Windows.Forms.Button
    Friend WithEvents txtRENAMED_PHASE As System.Windows.Forms.Label
    Public WithEvents txtCOST As System.Windows.Forms.TextBox
    Friend WithEvents txtRATE As System.Windows.Forms.TextBox
    Friend WithEvents txtNOTES As System.Windows.Forms.TextBox
    Friend WithEvents txtRENAMED_PROJECT As System.Windows.Forms.Label
    Friend WithEvents chkPHASE_COMPLETE As System.Windows.Forms.CheckBox
    Friend WithEvents dgPROJECT_PHASES As System.Windows.Forms.DataGrid
    Friend WithEvents cmdSELECTCUST As System.Windows.Forms.Button
    Friend WithEvents chkPHASE_PAID As System.Windows.Forms.CheckBox
    Friend WithEvents txtPROJECT_COST As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmTIMECLOCK_PROJECTS))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmdREMOVE = New System.Windows.Forms.Button
        Me.cmdADD = New System.Windows.Forms.Button
        Me.cmdUP = New System.Windows.Forms.Button
        Me.cmdDN = New System.Windows.Forms.Button
        Me.cmdSELECTCUST = New System.Windows.Forms.Button
        Me.txtCOST = New System.Windows.Forms.TextBox
        Me.cmdCLOSE = New System.Windows.Forms.Button
        Me.txtPROJECT_PHASE = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.lblCONTACT_ID = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.dbcPROJECTS = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtPROJECT = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtNOTES = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtRATE = New System.Windows.Forms.TextBox
        Me.cmdSAVE = New System.Windows.Forms.Button
        Me.lblPOS = New System.Windows.Forms.Label
        Me.cmdDELETE = New System.Windows.Forms.Button
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtEST_HOURS = New System.Windows.Forms.TextBox
        Me.txtRENAMED_PHASE = New System.Windows.Forms.Label
        Me.txtRENAMED_PROJECT = New System.Windows.Forms.Label
        Me.chkPHASE_COMPLETE = New System.Windows.Forms.CheckBox
        Me.dgPROJECT_PHASES = New System.Windows.Forms.DataGrid
        Me.chkPHASE_PAID = New System.Windows.Forms.CheckBox
        Me.txtPROJECT_COST = New System.Windows.Forms.Label
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        CType(Me.dgPROJECT_PHASES, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdREMOVE
        '
        Me.cmdREMOVE.BackColor = System.Drawing.SystemColors.Control
        Me.cmdREMOVE.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdREMOVE.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdREMOVE.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdREMOVE.Location = New System.Drawing.Point(696, 448)
        Me.cmdREMOVE.Name = "cmdREMOVE"
        Me.cmdREMOVE.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdREMOVE.Size = New System.Drawing.Size(40, 32)
        Me.cmdREMOVE.TabIndex = 28
        Me.cmdREMOVE.Text = "Del"
        Me.ToolTip1.SetToolTip(Me.cmdREMOVE, "Remove Item from List")
        '
        'cmdADD
        '
        Me.cmdADD.BackColor = System.Drawing.SystemColors.Control
        Me.cmdADD.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdADD.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdADD.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdADD.Location = New System.Drawing.Point(696, 412)
        Me.cmdADD.Name = "cmdADD"
        Me.cmdADD.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdADD.Size = New System.Drawing.Size(40, 32)
        Me.cmdADD.TabIndex = 27
        Me.cmdADD.Text = "Add"
        Me.ToolTip1.SetToolTip(Me.cmdADD, "Add Item to List")
        '
        'cmdUP
        '
        Me.cmdUP.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdUP.Location = New System.Drawing.Point(704, 88)
        Me.cmdUP.Name = "cmdUP"
        Me.cmdUP.Size = New System.Drawing.Size(28, 28)
        Me.cmdUP.TabIndex = 12
        Me.cmdUP.Text = "/\"
        Me.ToolTip1.SetToolTip(Me.cmdUP, "Move Item Up in List")
        '
        'cmdDN
        '
        Me.cmdDN.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDN.Location = New System.Drawing.Point(704, 116)
        Me.cmdDN.Name = "cmdDN"
        Me.cmdDN.Size = New System.Drawing.Size(28, 28)
        Me.cmdDN.TabIndex = 13
        Me.cmdDN.Text = "\/"
        Me.ToolTip1.SetToolTip(Me.cmdDN, "Move Item Down in List")
        '
        'cmdSELECTCUST
        '
        Me.cmdSELECTCUST.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSELECTCUST.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSELECTCUST.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSELECTCUST.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSELECTCUST.Image = CType(resources.GetObject("cmdSELECTCUST.Image"), System.Drawing.Image)
        Me.cmdSELECTCUST.Location = New System.Drawing.Point(461, 4)
        Me.cmdSELECTCUST.Name = "cmdSELECTCUST"
        Me.cmdSELECTCUST.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSELECTCUST.Size = New System.Drawing.Size(31, 33)
        Me.cmdSELECTCUST.TabIndex = 3
        Me.cmdSELECTCUST.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.cmdSELECTCUST, "Select Contact from List")
        '
        'txtCOST
        '
        Me.txtCOST.AcceptsReturn = True
        Me.txtCOST.AutoSize = False
        Me.txtCOST.BackColor = System.Drawing.SystemColors.Window
        Me.txtCOST.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCOST.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCOST.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCOST.Location = New System.Drawing.Point(475, 367)
        Me.txtCOST.MaxLength = 0
        Me.txtCOST.Name = "txtCOST"
        Me.txtCOST.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCOST.Size = New System.Drawing.Size(64, 20)
        Me.txtCOST.TabIndex = 23
        Me.txtCOST.Text = "0"
        '
        'cmdCLOSE
        '
        Me.cmdCLOSE.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCLOSE.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCLOSE.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCLOSE.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCLOSE.Location = New System.Drawing.Point(424, 516)
        Me.cmdCLOSE.Name = "cmdCLOSE"
        Me.cmdCLOSE.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCLOSE.Size = New System.Drawing.Size(132, 32)
        Me.cmdCLOSE.TabIndex = 33
        Me.cmdCLOSE.Text = "&Close"
        '
        'txtPROJECT_PHASE
        '
        Me.txtPROJECT_PHASE.AcceptsReturn = True
        Me.txtPROJECT_PHASE.AutoSize = False
        Me.txtPROJECT_PHASE.BackColor = System.Drawing.SystemColors.Window
        Me.txtPROJECT_PHASE.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPROJECT_PHASE.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPROJECT_PHASE.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPROJECT_PHASE.Location = New System.Drawing.Point(142, 341)
        Me.txtPROJECT_PHASE.MaxLength = 0
        Me.txtPROJECT_PHASE.Name = "txtPROJECT_PHASE"
        Me.txtPROJECT_PHASE.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPROJECT_PHASE.Size = New System.Drawing.Size(322, 19)
        Me.txtPROJECT_PHASE.TabIndex = 15
        Me.txtPROJECT_PHASE.Text = ""
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(399, 369)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(100, 19)
        Me.Label3.TabIndex = 22
        Me.Label3.Text = "Phase Cost:"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(14, 341)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(141, 17)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "Project Phase Name:"
        '
        'lblCONTACT_ID
        '
        Me.lblCONTACT_ID.BackColor = System.Drawing.SystemColors.Control
        Me.lblCONTACT_ID.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCONTACT_ID.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCONTACT_ID.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCONTACT_ID.Location = New System.Drawing.Point(516, 12)
        Me.lblCONTACT_ID.Name = "lblCONTACT_ID"
        Me.lblCONTACT_ID.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCONTACT_ID.Size = New System.Drawing.Size(33, 17)
        Me.lblCONTACT_ID.TabIndex = 2
        Me.lblCONTACT_ID.Text = "-1"
        Me.lblCONTACT_ID.Visible = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(12, 72)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(145, 17)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "Project Phases"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(14, 12)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(112, 16)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Current Projects:"
        '
        'dbcPROJECTS
        '
        Me.dbcPROJECTS.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.dbcPROJECTS.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dbcPROJECTS.Location = New System.Drawing.Point(118, 9)
        Me.dbcPROJECTS.Name = "dbcPROJECTS"
        Me.dbcPROJECTS.Size = New System.Drawing.Size(338, 23)
        Me.dbcPROJECTS.TabIndex = 1
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(14, 41)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(104, 16)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Project Name:"
        '
        'txtPROJECT
        '
        Me.txtPROJECT.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPROJECT.Location = New System.Drawing.Point(118, 39)
        Me.txtPROJECT.Name = "txtPROJECT"
        Me.txtPROJECT.Size = New System.Drawing.Size(320, 21)
        Me.txtPROJECT.TabIndex = 5
        Me.txtPROJECT.Text = ""
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(448, 44)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(96, 16)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "Project Cost: $"
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(13, 393)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(160, 16)
        Me.Label8.TabIndex = 24
        Me.Label8.Text = "Phase Description:"
        '
        'txtNOTES
        '
        Me.txtNOTES.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNOTES.Location = New System.Drawing.Point(12, 410)
        Me.txtNOTES.Multiline = True
        Me.txtNOTES.Name = "txtNOTES"
        Me.txtNOTES.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtNOTES.Size = New System.Drawing.Size(680, 94)
        Me.txtNOTES.TabIndex = 26
        Me.txtNOTES.Text = ""
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(192, 369)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(144, 20)
        Me.Label9.TabIndex = 20
        Me.Label9.Text = "Average Rate Per Hour:"
        '
        'txtRATE
        '
        Me.txtRATE.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRATE.Location = New System.Drawing.Point(330, 366)
        Me.txtRATE.Name = "txtRATE"
        Me.txtRATE.Size = New System.Drawing.Size(64, 21)
        Me.txtRATE.TabIndex = 21
        Me.txtRATE.Text = "0"
        '
        'cmdSAVE
        '
        Me.cmdSAVE.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSAVE.Location = New System.Drawing.Point(136, 516)
        Me.cmdSAVE.Name = "cmdSAVE"
        Me.cmdSAVE.Size = New System.Drawing.Size(132, 33)
        Me.cmdSAVE.TabIndex = 29
        Me.cmdSAVE.Text = "&Save"
        '
        'lblPOS
        '
        Me.lblPOS.Location = New System.Drawing.Point(200, 68)
        Me.lblPOS.Name = "lblPOS"
        Me.lblPOS.Size = New System.Drawing.Size(108, 16)
        Me.lblPOS.TabIndex = 9
        Me.lblPOS.Text = "-1"
        Me.lblPOS.Visible = False
        '
        'cmdDELETE
        '
        Me.cmdDELETE.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDELETE.Location = New System.Drawing.Point(280, 516)
        Me.cmdDELETE.Name = "cmdDELETE"
        Me.cmdDELETE.Size = New System.Drawing.Size(132, 32)
        Me.cmdDELETE.TabIndex = 32
        Me.cmdDELETE.Text = "Delete"
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(14, 368)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(103, 20)
        Me.Label10.TabIndex = 18
        Me.Label10.Text = "Estimate Hours:"
        '
        'txtEST_HOURS
        '
        Me.txtEST_HOURS.Location = New System.Drawing.Point(114, 365)
        Me.txtEST_HOURS.Name = "txtEST_HOURS"
        Me.txtEST_HOURS.Size = New System.Drawing.Size(72, 20)
        Me.txtEST_HOURS.TabIndex = 19
        Me.txtEST_HOURS.Text = "0"
        '
        'txtRENAMED_PHASE
        '
        Me.txtRENAMED_PHASE.Location = New System.Drawing.Point(192, 392)
        Me.txtRENAMED_PHASE.Name = "txtRENAMED_PHASE"
        Me.txtRENAMED_PHASE.Size = New System.Drawing.Size(150, 16)
        Me.txtRENAMED_PHASE.TabIndex = 25
        Me.txtRENAMED_PHASE.Visible = False
        '
        'txtRENAMED_PROJECT
        '
        Me.txtRENAMED_PROJECT.Location = New System.Drawing.Point(320, 65)
        Me.txtRENAMED_PROJECT.Name = "txtRENAMED_PROJECT"
        Me.txtRENAMED_PROJECT.Size = New System.Drawing.Size(184, 16)
        Me.txtRENAMED_PROJECT.TabIndex = 10
        Me.txtRENAMED_PROJECT.Visible = False
        '
        'chkPHASE_COMPLETE
        '
        Me.chkPHASE_COMPLETE.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPHASE_COMPLETE.Location = New System.Drawing.Point(484, 340)
        Me.chkPHASE_COMPLETE.Name = "chkPHASE_COMPLETE"
        Me.chkPHASE_COMPLETE.Size = New System.Drawing.Size(68, 24)
        Me.chkPHASE_COMPLETE.TabIndex = 16
        Me.chkPHASE_COMPLETE.Text = "Done"
        '
        'dgPROJECT_PHASES
        '
        Me.dgPROJECT_PHASES.AllowSorting = False
        Me.dgPROJECT_PHASES.CaptionVisible = False
        Me.dgPROJECT_PHASES.DataMember = ""
        Me.dgPROJECT_PHASES.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.dgPROJECT_PHASES.Location = New System.Drawing.Point(12, 88)
        Me.dgPROJECT_PHASES.Name = "dgPROJECT_PHASES"
        Me.dgPROJECT_PHASES.RowHeadersVisible = False
        Me.dgPROJECT_PHASES.RowHeaderWidth = 15
        Me.dgPROJECT_PHASES.Size = New System.Drawing.Size(688, 248)
        Me.dgPROJECT_PHASES.TabIndex = 11
        '
        'chkPHASE_PAID
        '
        Me.chkPHASE_PAID.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPHASE_PAID.Location = New System.Drawing.Point(556, 344)
        Me.chkPHASE_PAID.Name = "chkPHASE_PAID"
        Me.chkPHASE_PAID.Size = New System.Drawing.Size(60, 16)
        Me.chkPHASE_PAID.TabIndex = 17
        Me.chkPHASE_PAID.Text = "Paid"
        '
        'txtPROJECT_COST
        '
        Me.txtPROJECT_COST.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPROJECT_COST.ForeColor = System.Drawing.Color.FromArgb(192, 0, 0)
        Me.txtPROJECT_COST.Location = New System.Drawing.Point(536, 44)
        Me.txtPROJECT_COST.Name = "txtPROJECT_COST"
        Me.txtPROJECT_COST.Size = New System.Drawing.Size(88, 17)
        Me.txtPROJECT_COST.TabIndex = 34
        Me.txtPROJECT_COST.Text = "000000.00"
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        '
        'frmTIMECLOCK_PROJECTS
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(738, 555)
        Me.Controls.Add(Me.txtPROJECT_COST)
        Me.Controls.Add(Me.chkPHASE_PAID)
        Me.Controls.Add(Me.cmdSELECTCUST)
        Me.Controls.Add(Me.dgPROJECT_PHASES)
        Me.Controls.Add(Me.txtRENAMED_PROJECT)
        Me.Controls.Add(Me.txtRENAMED_PHASE)
        Me.Controls.Add(Me.cmdDN)
        Me.Controls.Add(Me.cmdUP)
        Me.Controls.Add(Me.txtEST_HOURS)
        Me.Controls.Add(Me.txtRATE)
        Me.Controls.Add(Me.txtNOTES)
        Me.Controls.Add(Me.txtPROJECT)
        Me.Controls.Add(Me.txtCOST)
        Me.Controls.Add(Me.txtPROJECT_PHASE)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.cmdDELETE)
        Me.Controls.Add(Me.lblPOS)
        Me.Controls.Add(Me.cmdSAVE)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.dbcPROJECTS)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.cmdCLOSE)
        Me.Controls.Add(Me.cmdREMOVE)
        Me.Controls.Add(Me.cmdADD)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lblCONTACT_ID)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.chkPHASE_COMPLETE)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(290, 201)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmTIMECLOCK_PROJECTS"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Quote  Project"
        CType(Me.dgPROJECT_PHASES, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
