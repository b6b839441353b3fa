Imports System.Data.SqlClient
Partial Class frmRecurring
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents lblcapStartDate As System.Windows.Forms.Label
    Friend WithEvents DataGrid1 As System.Windows.Forms.DataGrid
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblcapRecurring As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblContact_Id As System.Windows.Forms.Label
    Friend WithEvents lblCustomerName As System.Windows.Forms.Label
    Friend WithEvents cmdAdd As System.Windows.Forms.Button
    Friend WithEvents cmdRemove As System.Windows.Forms.Button
    Friend WithEvents cmdClose As System.Windows.Forms.Button
    Friend WithEvents lblcapReccuron As System.Windows.Forms.Label
    Friend WithEvents cboReccur1 As System.Windows.Forms.ComboBox
    Friend WithEvents cboReccur2 As System.Windows.Forms.ComboBox
    Friend WithEvents cboReccur3 As System.Windows.Forms.ComboBox
    Friend WithEvents cboReccur4 As System.Windows.Forms.ComboBox
    Friend WithEvents txtEmailTo As System.Windows.Forms.TextBox
    Friend WithEvents cmdNew As System.Windows.Forms.Button
    Friend WithEvents lblLineItemText As System.Windows.Forms.Label
    Friend WithEvents lblAmount As System.Windows.Forms.Label
    Friend WithEvents cboReccur5 As System.Windows.Forms.ComboBox
    Friend WithEvents txtLineItemText1 As System.Windows.Forms.TextBox
    Public WithEvents cmdSELECTCUST As System.Windows.Forms.Button
    Friend WithEvents txtLIAmount1 As System.Windows.Forms.TextBox
    Friend WithEvents txtLIAmount2 As System.Windows.Forms.TextBox
    Friend WithEvents txtLineItemText2 As System.Windows.Forms.TextBox
    Friend WithEvents txtLIAmount3 As System.Windows.Forms.TextBox
    Friend WithEvents txtLineItemText3 As System.Windows.Forms.TextBox
    Friend WithEvents txtLIAmount4 As System.Windows.Forms.TextBox
    Friend WithEvents txtLineItemText4 As System.Windows.Forms.TextBox
    Friend WithEvents txtLIAmount5 As System.Windows.Forms.TextBox
    Friend WithEvents txtLineItemText5 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lblTotalAmount As System.Windows.Forms.Label
    Friend WithEvents txtContractStartDate As System.Windows.Forms.TextBox
    Friend WithEvents txtContractEndDate As System.Windows.Forms.TextBox
    Friend WithEvents chkAutoEmail As System.Windows.Forms.CheckBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtSubject As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtBody As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtTerms As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtStartBilling As System.Windows.Forms.TextBox
    Friend WithEvents lblline As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmRecurring))
        Me.lblcapStartDate = New System.Windows.Forms.Label
        Me.DataGrid1 = New System.Windows.Forms.DataGrid
        Me.txtContractStartDate = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtContractEndDate = New System.Windows.Forms.TextBox
        Me.lblcapRecurring = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.lblContact_Id = New System.Windows.Forms.Label
        Me.lblCustomerName = New System.Windows.Forms.Label
        Me.cmdAdd = New System.Windows.Forms.Button
        Me.cmdRemove = New System.Windows.Forms.Button
        Me.cmdClose = New System.Windows.Forms.Button
        Me.lblcapReccuron = New System.Windows.Forms.Label
        Me.cboReccur1 = New System.Windows.Forms.ComboBox
        Me.cboReccur2 = New System.Windows.Forms.ComboBox
        Me.cboReccur3 = New System.Windows.Forms.ComboBox
        Me.cboReccur4 = New System.Windows.Forms.ComboBox
        Me.txtEmailTo = New System.Windows.Forms.TextBox
        Me.cmdNew = New System.Windows.Forms.Button
        Me.lblLineItemText = New System.Windows.Forms.Label
        Me.txtLineItemText1 = New System.Windows.Forms.TextBox
        Me.lblAmount = New System.Windows.Forms.Label
        Me.cboReccur5 = New System.Windows.Forms.ComboBox
        Me.cmdSELECTCUST = New System.Windows.Forms.Button
        Me.txtLIAmount1 = New System.Windows.Forms.TextBox
        Me.txtLIAmount2 = New System.Windows.Forms.TextBox
        Me.txtLineItemText2 = New System.Windows.Forms.TextBox
        Me.txtLIAmount3 = New System.Windows.Forms.TextBox
        Me.txtLineItemText3 = New System.Windows.Forms.TextBox
        Me.txtLIAmount4 = New System.Windows.Forms.TextBox
        Me.txtLineItemText4 = New System.Windows.Forms.TextBox
        Me.txtLIAmount5 = New System.Windows.Forms.TextBox
        Me.txtLineItemText5 = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.lblTotalAmount = New System.Windows.Forms.Label
        Me.chkAutoEmail = New System.Windows.Forms.CheckBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtSubject = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtBody = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtTerms = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.txtStartBilling = New System.Windows.Forms.TextBox
        Me.lblline = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        CType(Me.DataGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblcapStartDate
        '
        Me.lblcapStartDate.Location = New System.Drawing.Point(13, 149)
        Me.lblcapStartDate.Name = "lblcapStartDate"
        Me.lblcapStartDate.Size = New System.Drawing.Size(106, 16)
        Me.lblcapStartDate.TabIndex = 0
        Me.lblcapStartDate.Text = "Contract Start Date:"
        '
        'DataGrid1
        '
        Me.DataGrid1.CaptionVisible = False
        Me.DataGrid1.DataMember = ""
        Me.DataGrid1.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.DataGrid1.Location = New System.Drawing.Point(13, 24)
        Me.DataGrid1.Name = "DataGrid1"
        Me.DataGrid1.Size = New System.Drawing.Size(595, 88)
        Me.DataGrid1.TabIndex = 1
        '
        'txtContractStartDate
        '
        Me.txtContractStartDate.Location = New System.Drawing.Point(116, 147)
        Me.txtContractStartDate.Name = "txtContractStartDate"
        Me.txtContractStartDate.Size = New System.Drawing.Size(92, 20)
        Me.txtContractStartDate.TabIndex = 2
        Me.txtContractStartDate.Text = ""
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(216, 150)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(104, 16)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Contract End Date:"
        '
        'txtContractEndDate
        '
        Me.txtContractEndDate.Location = New System.Drawing.Point(318, 146)
        Me.txtContractEndDate.Name = "txtContractEndDate"
        Me.txtContractEndDate.Size = New System.Drawing.Size(82, 20)
        Me.txtContractEndDate.TabIndex = 4
        Me.txtContractEndDate.Text = ""
        '
        'lblcapRecurring
        '
        Me.lblcapRecurring.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblcapRecurring.Location = New System.Drawing.Point(13, 8)
        Me.lblcapRecurring.Name = "lblcapRecurring"
        Me.lblcapRecurring.Size = New System.Drawing.Size(121, 16)
        Me.lblcapRecurring.TabIndex = 5
        Me.lblcapRecurring.Text = "Recurring Invoices"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(13, 127)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(58, 16)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Customer:"
        '
        'lblContact_Id
        '
        Me.lblContact_Id.Location = New System.Drawing.Point(360, 127)
        Me.lblContact_Id.Name = "lblContact_Id"
        Me.lblContact_Id.Size = New System.Drawing.Size(64, 16)
        Me.lblContact_Id.TabIndex = 7
        Me.lblContact_Id.Text = "-1"
        Me.lblContact_Id.Visible = False
        '
        'lblCustomerName
        '
        Me.lblCustomerName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCustomerName.ForeColor = System.Drawing.Color.FromArgb(CType(192, Byte), CType(0, Byte), CType(0, Byte))
        Me.lblCustomerName.Location = New System.Drawing.Point(79, 127)
        Me.lblCustomerName.Name = "lblCustomerName"
        Me.lblCustomerName.Size = New System.Drawing.Size(232, 16)
        Me.lblCustomerName.TabIndex = 8
        Me.lblCustomerName.Text = "Example Customer Co."
        '
        'cmdAdd
        '
        Me.cmdAdd.Location = New System.Drawing.Point(128, 505)
        Me.cmdAdd.Name = "cmdAdd"
        Me.cmdAdd.Size = New System.Drawing.Size(88, 32)
        Me.cmdAdd.TabIndex = 9
        Me.cmdAdd.Text = "Add"
        '
        'cmdRemove
        '
        Me.cmdRemove.Location = New System.Drawing.Point(320, 505)
        Me.cmdRemove.Name = "cmdRemove"
        Me.cmdRemove.Size = New System.Drawing.Size(88, 32)
        Me.cmdRemove.TabIndex = 10
        Me.cmdRemove.Text = "Remove"
        '
        'cmdClose
        '
        Me.cmdClose.Location = New System.Drawing.Point(416, 505)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(88, 32)
        Me.cmdClose.TabIndex = 11
        Me.cmdClose.Text = "Close"
        '
        'lblcapReccuron
        '
        Me.lblcapReccuron.Location = New System.Drawing.Point(13, 170)
        Me.lblcapReccuron.Name = "lblcapReccuron"
        Me.lblcapReccuron.Size = New System.Drawing.Size(104, 16)
        Me.lblcapReccuron.TabIndex = 12
        Me.lblcapReccuron.Text = "Auto Generate On:"
        Me.lblcapReccuron.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'cboReccur1
        '
        Me.cboReccur1.Location = New System.Drawing.Point(112, 170)
        Me.cboReccur1.Name = "cboReccur1"
        Me.cboReccur1.Size = New System.Drawing.Size(96, 21)
        Me.cboReccur1.TabIndex = 13
        '
        'cboReccur2
        '
        Me.cboReccur2.Location = New System.Drawing.Point(209, 170)
        Me.cboReccur2.Name = "cboReccur2"
        Me.cboReccur2.Size = New System.Drawing.Size(96, 21)
        Me.cboReccur2.TabIndex = 14
        '
        'cboReccur3
        '
        Me.cboReccur3.Location = New System.Drawing.Point(305, 170)
        Me.cboReccur3.Name = "cboReccur3"
        Me.cboReccur3.Size = New System.Drawing.Size(96, 21)
        Me.cboReccur3.TabIndex = 15
        '
        'cboReccur4
        '
        Me.cboReccur4.Location = New System.Drawing.Point(402, 170)
        Me.cboReccur4.Name = "cboReccur4"
        Me.cboReccur4.Size = New System.Drawing.Size(88, 21)
        Me.cboReccur4.TabIndex = 16
        '
        'txtEmailTo
        '
        Me.txtEmailTo.Location = New System.Drawing.Point(151, 391)
        Me.txtEmailTo.Name = "txtEmailTo"
        Me.txtEmailTo.Size = New System.Drawing.Size(150, 20)
        Me.txtEmailTo.TabIndex = 18
        Me.txtEmailTo.Text = ""
        '
        'cmdNew
        '
        Me.cmdNew.Location = New System.Drawing.Point(224, 505)
        Me.cmdNew.Name = "cmdNew"
        Me.cmdNew.Size = New System.Drawing.Size(88, 32)
        Me.cmdNew.TabIndex = 19
        Me.cmdNew.Text = "New"
        '
        'lblLineItemText
        '
        Me.lblLineItemText.Location = New System.Drawing.Point(13, 227)
        Me.lblLineItemText.Name = "lblLineItemText"
        Me.lblLineItemText.Size = New System.Drawing.Size(88, 16)
        Me.lblLineItemText.TabIndex = 20
        Me.lblLineItemText.Text = "Line Item Text:"
        '
        'txtLineItemText1
        '
        Me.txtLineItemText1.Location = New System.Drawing.Point(88, 222)
        Me.txtLineItemText1.Name = "txtLineItemText1"
        Me.txtLineItemText1.Size = New System.Drawing.Size(424, 20)
        Me.txtLineItemText1.TabIndex = 21
        Me.txtLineItemText1.Text = ""
        '
        'lblAmount
        '
        Me.lblAmount.Location = New System.Drawing.Point(13, 346)
        Me.lblAmount.Name = "lblAmount"
        Me.lblAmount.Size = New System.Drawing.Size(138, 16)
        Me.lblAmount.TabIndex = 22
        Me.lblAmount.Text = "Total Amount Of Invoice:"
        '
        'cboReccur5
        '
        Me.cboReccur5.Location = New System.Drawing.Point(491, 170)
        Me.cboReccur5.Name = "cboReccur5"
        Me.cboReccur5.Size = New System.Drawing.Size(88, 21)
        Me.cboReccur5.TabIndex = 24
        '
        'cmdSELECTCUST
        '
        Me.cmdSELECTCUST.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSELECTCUST.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSELECTCUST.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSELECTCUST.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSELECTCUST.Image = CType(resources.GetObject("cmdSELECTCUST.Image"), System.Drawing.Image)
        Me.cmdSELECTCUST.Location = New System.Drawing.Point(313, 115)
        Me.cmdSELECTCUST.Name = "cmdSELECTCUST"
        Me.cmdSELECTCUST.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSELECTCUST.Size = New System.Drawing.Size(28, 29)
        Me.cmdSELECTCUST.TabIndex = 43
        Me.cmdSELECTCUST.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtLIAmount1
        '
        Me.txtLIAmount1.Location = New System.Drawing.Point(516, 222)
        Me.txtLIAmount1.Name = "txtLIAmount1"
        Me.txtLIAmount1.Size = New System.Drawing.Size(72, 20)
        Me.txtLIAmount1.TabIndex = 44
        Me.txtLIAmount1.Text = "0.00"
        '
        'txtLIAmount2
        '
        Me.txtLIAmount2.Location = New System.Drawing.Point(516, 246)
        Me.txtLIAmount2.Name = "txtLIAmount2"
        Me.txtLIAmount2.Size = New System.Drawing.Size(72, 20)
        Me.txtLIAmount2.TabIndex = 46
        Me.txtLIAmount2.Text = "0.00"
        '
        'txtLineItemText2
        '
        Me.txtLineItemText2.Location = New System.Drawing.Point(88, 246)
        Me.txtLineItemText2.Name = "txtLineItemText2"
        Me.txtLineItemText2.Size = New System.Drawing.Size(424, 20)
        Me.txtLineItemText2.TabIndex = 45
        Me.txtLineItemText2.Text = ""
        '
        'txtLIAmount3
        '
        Me.txtLIAmount3.Location = New System.Drawing.Point(516, 270)
        Me.txtLIAmount3.Name = "txtLIAmount3"
        Me.txtLIAmount3.Size = New System.Drawing.Size(72, 20)
        Me.txtLIAmount3.TabIndex = 48
        Me.txtLIAmount3.Text = "0.00"
        '
        'txtLineItemText3
        '
        Me.txtLineItemText3.Location = New System.Drawing.Point(88, 270)
        Me.txtLineItemText3.Name = "txtLineItemText3"
        Me.txtLineItemText3.Size = New System.Drawing.Size(424, 20)
        Me.txtLineItemText3.TabIndex = 47
        Me.txtLineItemText3.Text = ""
        '
        'txtLIAmount4
        '
        Me.txtLIAmount4.Location = New System.Drawing.Point(516, 294)
        Me.txtLIAmount4.Name = "txtLIAmount4"
        Me.txtLIAmount4.Size = New System.Drawing.Size(72, 20)
        Me.txtLIAmount4.TabIndex = 50
        Me.txtLIAmount4.Text = "0.00"
        '
        'txtLineItemText4
        '
        Me.txtLineItemText4.Location = New System.Drawing.Point(88, 294)
        Me.txtLineItemText4.Name = "txtLineItemText4"
        Me.txtLineItemText4.Size = New System.Drawing.Size(424, 20)
        Me.txtLineItemText4.TabIndex = 49
        Me.txtLineItemText4.Text = ""
        '
        'txtLIAmount5
        '
        Me.txtLIAmount5.Location = New System.Drawing.Point(516, 318)
        Me.txtLIAmount5.Name = "txtLIAmount5"
        Me.txtLIAmount5.Size = New System.Drawing.Size(72, 20)
        Me.txtLIAmount5.TabIndex = 52
        Me.txtLIAmount5.Text = "0.00"
        '
        'txtLineItemText5
        '
        Me.txtLineItemText5.Location = New System.Drawing.Point(88, 318)
        Me.txtLineItemText5.Name = "txtLineItemText5"
        Me.txtLineItemText5.Size = New System.Drawing.Size(424, 20)
        Me.txtLineItemText5.TabIndex = 51
        Me.txtLineItemText5.Text = ""
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(13, 250)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(88, 16)
        Me.Label4.TabIndex = 53
        Me.Label4.Text = "Line Item Text:"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(13, 274)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(88, 16)
        Me.Label5.TabIndex = 54
        Me.Label5.Text = "Line Item Text:"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(13, 299)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(88, 16)
        Me.Label6.TabIndex = 55
        Me.Label6.Text = "Line Item Text:"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(13, 322)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(88, 16)
        Me.Label7.TabIndex = 56
        Me.Label7.Text = "Line Item Text:"
        '
        'lblTotalAmount
        '
        Me.lblTotalAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalAmount.ForeColor = System.Drawing.Color.FromArgb(CType(192, Byte), CType(0, Byte), CType(0, Byte))
        Me.lblTotalAmount.Location = New System.Drawing.Point(136, 346)
        Me.lblTotalAmount.Name = "lblTotalAmount"
        Me.lblTotalAmount.Size = New System.Drawing.Size(104, 16)
        Me.lblTotalAmount.TabIndex = 57
        Me.lblTotalAmount.Text = "0.00"
        '
        'chkAutoEmail
        '
        Me.chkAutoEmail.Location = New System.Drawing.Point(16, 393)
        Me.chkAutoEmail.Name = "chkAutoEmail"
        Me.chkAutoEmail.Size = New System.Drawing.Size(152, 16)
        Me.chkAutoEmail.TabIndex = 58
        Me.chkAutoEmail.Text = "Automatically Email To:"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(13, 421)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(128, 16)
        Me.Label3.TabIndex = 59
        Me.Label3.Text = "Subject:"
        '
        'txtSubject
        '
        Me.txtSubject.Location = New System.Drawing.Point(62, 417)
        Me.txtSubject.Name = "txtSubject"
        Me.txtSubject.Size = New System.Drawing.Size(525, 20)
        Me.txtSubject.TabIndex = 60
        Me.txtSubject.Text = ""
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(14, 447)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(44, 16)
        Me.Label8.TabIndex = 61
        Me.Label8.Text = "Body:"
        '
        'txtBody
        '
        Me.txtBody.Location = New System.Drawing.Point(62, 441)
        Me.txtBody.Multiline = True
        Me.txtBody.Name = "txtBody"
        Me.txtBody.Size = New System.Drawing.Size(525, 56)
        Me.txtBody.TabIndex = 62
        Me.txtBody.Text = ""
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(13, 206)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(200, 16)
        Me.Label9.TabIndex = 63
        Me.Label9.Text = "Invoice Information"
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(248, 343)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(136, 16)
        Me.Label10.TabIndex = 64
        Me.Label10.Text = "Terms:"
        '
        'txtTerms
        '
        Me.txtTerms.Location = New System.Drawing.Point(288, 341)
        Me.txtTerms.Name = "txtTerms"
        Me.txtTerms.Size = New System.Drawing.Size(112, 20)
        Me.txtTerms.TabIndex = 65
        Me.txtTerms.Text = ""
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(13, 374)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(160, 16)
        Me.Label11.TabIndex = 66
        Me.Label11.Text = "Email Information"
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(408, 150)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(112, 16)
        Me.Label12.TabIndex = 67
        Me.Label12.Text = "Start Billing On:"
        '
        'txtStartBilling
        '
        Me.txtStartBilling.Location = New System.Drawing.Point(488, 146)
        Me.txtStartBilling.Name = "txtStartBilling"
        Me.txtStartBilling.Size = New System.Drawing.Size(88, 20)
        Me.txtStartBilling.TabIndex = 68
        Me.txtStartBilling.Text = ""
        '
        'lblline
        '
        Me.lblline.BackColor = System.Drawing.Color.Black
        Me.lblline.Location = New System.Drawing.Point(-2, 366)
        Me.lblline.Name = "lblline"
        Me.lblline.Size = New System.Drawing.Size(900, 1)
        Me.lblline.TabIndex = 69
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(-144, 199)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(900, 1)
        Me.Label13.TabIndex = 70
        '
        'frmRecurring
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(618, 543)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.lblline)
        Me.Controls.Add(Me.txtStartBilling)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.txtTerms)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.txtBody)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.txtSubject)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtEmailTo)
        Me.Controls.Add(Me.chkAutoEmail)
        Me.Controls.Add(Me.lblTotalAmount)
        Me.Controls.Add(Me.txtLIAmount5)
        Me.Controls.Add(Me.txtLineItemText5)
        Me.Controls.Add(Me.txtLIAmount4)
        Me.Controls.Add(Me.txtLineItemText4)
        Me.Controls.Add(Me.txtLIAmount3)
        Me.Controls.Add(Me.txtLineItemText3)
        Me.Controls.Add(Me.txtLIAmount2)
        Me.Controls.Add(Me.txtLineItemText2)
        Me.Controls.Add(Me.txtLIAmount1)
        Me.Controls.Add(Me.cmdSELECTCUST)
        Me.Controls.Add(Me.cboReccur5)
        Me.Controls.Add(Me.txtLineItemText1)
        Me.Controls.Add(Me.cmdNew)
        Me.Controls.Add(Me.cboReccur4)
        Me.Controls.Add(Me.cboReccur3)
        Me.Controls.Add(Me.cboReccur2)
        Me.Controls.Add(Me.cboReccur1)
        Me.Controls.Add(Me.lblcapReccuron)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.cmdRemove)
        Me.Controls.Add(Me.cmdAdd)
        Me.Controls.Add(Me.lblCustomerName)
        Me.Controls.Add(Me.lblContact_Id)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lblcapRecurring)
        Me.Controls.Add(Me.txtContractEndDate)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtContractStartDate)
        Me.Controls.Add(Me.DataGrid1)
        Me.Controls.Add(Me.lblcapStartDate)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.lblAmount)
        Me.Controls.Add(Me.lblLineItemText)
        Me.Controls.Add(Me.Label11)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmRecurring"
        Me.Text = "Setup Recurring Invoices"
        CType(Me.DataGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
