Partial Friend Class frmADDLINEITEM
	Inherits System.Windows.Forms.Form
	
	Public Sub New()
		MyBase.New()
		InitializeComponent()
	End Sub
	
	Private Sub cmdCLOSE_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCLOSE.Click
        Me.Close()
	End Sub
	
	Private Sub cmdNOTHING_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdNOTHING.Click
		' This button is the form's AcceptButton, so Enter moves to the next field instead of
		' saving.
		SendKeys.Send("{TAB}")
	End Sub
	
	Private Sub cmdTIMECLOCK_Click()
	End Sub
	
	Private Sub txtDESCRIPTION_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtDESCRIPTION.Enter
		'UPGRADE_WARNING: TextBox event txtDESCRIPTION.Enter has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
	End Sub
	
	Private Sub txtDESCRIPTION_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtDESCRIPTION.Leave
		'UPGRADE_WARNING: TextBox event txtDESCRIPTION.Leave has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
	End Sub
	
	Private Sub txtQTY_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtQTY.Enter

	End Sub
	
	Private Sub txtUNITPRICE_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtUNITPRICE.Enter
		'UPGRADE_WARNING: TextBox event txtUNITPRICE.Enter has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
	End Sub
	
	Private Sub txtUNITPRICE_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtUNITPRICE.Leave
		'UPGRADE_WARNING: TextBox event txtUNITPRICE.Leave has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
	End Sub
	
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Dim aRow As DataRow
        ' The hidden lblLINEITEM holds "-1" for a new line item; any other value is taken as the
        ' row index of the existing row to edit.
        If CDbl(lblLINEITEM.Text) = -1 Then
            aRow = basMAIN.g_myarray.NewRow
        Else
            aRow = basMAIN.g_myarray.Rows(CInt(lblLINEITEM.Text))
        End If

        ' Both texts must parse as numbers or CDbl throws before the row is touched; then the form
        ' stays open and the row is left as it was. Example: 2.5 hours at 40 gives 100.
        aRow("TOTALPRICE") = CDbl(txtQTY.Text) * CDbl(txtUNITPRICE.Text)
        If chkHOURS.Checked = False Then
            aRow("QTY") = txtQTY.Text
            aRow("UNIT") = ""
        Else
            aRow("QTY") = txtQTY.Text
            aRow("UNIT") = "Hrs"
        End If
        aRow("DESCRIPTION") = txtDESCRIPTION.Text
        aRow("UNITPRICE") = txtUNITPRICE.Text
        ' A new row is added only here, after all columns are set; an existing row is edited in
        ' place.
        If CDbl(lblLINEITEM.Text) = -1 Then
            basMAIN.g_myarray.Rows.Add(aRow)
        End If
        Me.Close()
    End Sub
    Private Sub frmADDLINEITEM_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub

    Protected Overloads Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        Dim iKeyCode As Long
        iKeyCode = msg.WParam.ToInt32

        ' Escape closes the form without writing anything to the table.
        If iKeyCode = Keys.Escape Then
            Me.Close()
            Return True
        Else
            Return MyBase.ProcessCmdKey(msg, keyData)
        End If
    End Function
End Class
