' Collects a name and address for printing one envelope or mailing labels, and hands them to
' frmPRINT. Each time the form is shown, the fields are first filled from the ENVELOPE section of
' the INI file, then replaced by the CONTACTS row whose ID is in lblCONTACT_ID when such a row
' exists. The two label checkboxes exclude each other, and either one hides the address fields.
' Closing the form writes the fields back to the INI file so the next showing starts from them.
Option Strict Off
Option Explicit On
Friend Class frmENVELOPE
	Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Load resets this to False so that Activated fills the fields only on the first activation
    ''' and keeps user edits when focus returns.
    ''' </summary>
    Dim beginform As Boolean '--temp variable to keep form from reloading

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub chkMYCOMPANY_PRINT_LABEL_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkMYCOMPANY_PRINT_LABEL.CheckStateChanged
        Dim bvisible As Boolean

        ' Unchecking the other box fires its own handler, which sets everything visible. This
        ' handler assigns visibility afterwards, so its False value is the one that remains.
        If chkMYCOMPANY_PRINT_LABEL.CheckState = System.Windows.Forms.CheckState.Checked Then
            chkPRINT_LABEL_ALL.CheckState = CheckState.Unchecked
            bvisible = False
        Else
            bvisible = True
        End If
        lblCONTACT_ID.Visible = bvisible
        txtNAME.Visible = bvisible
        txtADDRESS1.Visible = bvisible
        txtADDRESS2.Visible = bvisible
        txtCSZ.Visible = bvisible
        chkSHOWATT.Visible = bvisible
        txtATTENTION.Visible = bvisible
    End Sub

    Private Sub chkPRINT_LABEL_ALL_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkPRINT_LABEL_ALL.CheckStateChanged
        Dim bvisible As Boolean

        If chkPRINT_LABEL_ALL.CheckState = System.Windows.Forms.CheckState.Checked Then
            chkMYCOMPANY_PRINT_LABEL.CheckState = CheckState.Unchecked
            bvisible = False
        Else
            bvisible = True
        End If
        lblCONTACT_ID.Visible = bvisible
        txtNAME.Visible = bvisible
        txtADDRESS1.Visible = bvisible
        txtADDRESS2.Visible = bvisible
        txtCSZ.Visible = bvisible
        chkSHOWATT.Visible = bvisible
        txtATTENTION.Visible = bvisible

    End Sub
    Private Sub cmdPRINT_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdPRINT.Click
        ' Demo mode stops here before frmPRINT is created.
        If g_demo Then
            MsgBox("Feature not available in Demo!")
            Exit Sub
        End If
        Dim X As New frmPRINT
        X.myreportname = IIf(optENVELOPE.Checked, "ENVELOPE", "MAILINGLABELS")
        X.myenv_name = txtNAME.Text
        ' The attention line goes to the printer only when chkSHOWATT is ticked. The text box
        ' keeps its content either way.
        X.myenv_attention = IIf(chkSHOWATT.CheckState = CheckState.Checked, txtATTENTION.Text, "")
        X.myenv_address1 = txtADDRESS1.Text
        X.myenv_address2 = txtADDRESS2.Text
        X.myenv_csz = txtCSZ.Text
        ' These two flags pass the label mode. Both are False when envelope mode is selected,
        ' because optENVELOPE clears them.
        X.myenv_mycompany = chkMYCOMPANY_PRINT_LABEL.Checked
        X.myenv_all = chkPRINT_LABEL_ALL.Checked
        X.ShowDialog()
    End Sub

    Private Sub frmENVELOPE_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated
        Dim dr As DataRow
        Dim mytable As DataTable = New DataTable
        Dim myadapter As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter("", "")

        If beginform = False Then
            '--set this form info
            beginform = True
            ' These saved values are only defaults. A matching contact row below replaces them.
            txtNAME.Text = INI_GET(g_inifile, "ENVELOPE", "NAME")
            txtADDRESS1.Text = INI_GET(g_inifile, "ENVELOPE", "ADDRESS1")
            txtADDRESS2.Text = INI_GET(g_inifile, "ENVELOPE", "ADDRESS2")
            txtCSZ.Text = INI_GET(g_inifile, "ENVELOPE", "CSZ")
            txtATTENTION.Text = INI_GET(g_inifile, "ENVELOPE", "ATTENTION")
            chkSHOWATT.CheckState = IIf(INI_GET(g_inifile, "ENVELOPE", "CHKATT") = "Y", CheckState.Checked, CheckState.Unchecked)

            '--set the combo box info
            cboLABEL.Items.Clear()
            ' Each combo holds a single choice, selected so the box is never blank.
            cboLABEL.Items.Add("Standard 10 x 3 - 30 per page")
            cboLABEL.SelectedIndex = 0

            cboENVELOPE.Items.Clear()
            cboENVELOPE.Items.Add("No.10: 4-1/8 x 9-1/2 inches")
            cboENVELOPE.SelectedIndex = 0

            '--get contact info
            mytable.Clear()
            ' The adapter's command starts with empty text and an empty connection, so both are
            ' set here before Fill.
            myadapter.SelectCommand.Connection.ConnectionString = g_database_name
            myadapter.SelectCommand.CommandText = "SELECT * FROM CONTACTS WHERE CONTACT_ID=?"
            ' Val turns the label text into a number. Non-numeric text gives 0, and if no row
            ' matches, the INI values stay in the fields.
            myadapter.SelectCommand.Parameters.AddWithValue("CONTACT_ID", Val(lblCONTACT_ID.Text))
            myadapter.Fill(mytable)
            If mytable.Rows.Count > 0 Then
                dr = mytable.Rows(0)
                ' Type "B" prints the company name with an ATT line for the person. Any other type
                ' prints the person's name and clears the attention line.
                Select Case FN(dr("TYPE"))
                    Case "B"
                        txtNAME.Text = FN(dr("COMPANY"))
                        txtADDRESS1.Text = FN(dr("ADDRESS1"))
                        txtADDRESS2.Text = FN(dr("ADDRESS2"))
                        ' This builds "City State Zip" with single spaces, e.g. Springfield, IL,
                        ' 62701 gives "Springfield IL 62701". An empty city leaves a leading
                        ' space.
                        txtCSZ.Text = FN(dr("CITY")) & " "
                        txtCSZ.Text = txtCSZ.Text & FN(dr("STATE")) & " "
                        txtCSZ.Text = txtCSZ.Text & FN(dr("ZIP"))
                        txtATTENTION.Text = "ATT: " & FN(dr("FIRSTNAME")) & " " & FN(dr("LASTNAME"))
                    Case Else '--assume person
                        txtNAME.Text = FN(dr("FIRSTNAME")) & " " & FN(dr("LASTNAME"))
                        txtADDRESS1.Text = FN(dr("ADDRESS1"))
                        txtADDRESS2.Text = FN(dr("ADDRESS2"))
                        txtCSZ.Text = FN(dr("CITY")) & " "
                        txtCSZ.Text = txtCSZ.Text & FN(dr("STATE")) & " "
                        txtCSZ.Text = txtCSZ.Text & FN(dr("ZIP"))
                        txtATTENTION.Text = ""
                End Select
            End If
        End If
    End Sub

    Private Sub frmENVELOPE_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        beginform = False
    End Sub

    Private Sub frmENVELOPE_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Closed
        ' The attention checkbox is saved as "Y" or "N", which Activated reads back as its "Y"
        ' test.
        INI_SAVE(g_inifile, "ENVELOPE", "CHKATT", IIf(chkSHOWATT.CheckState = CheckState.Checked, "Y", "N"))
        INI_SAVE(g_inifile, "ENVELOPE", "NAME", txtNAME.Text)
        INI_SAVE(g_inifile, "ENVELOPE", "ADDRESS1", txtADDRESS1.Text)
        INI_SAVE(g_inifile, "ENVELOPE", "ADDRESS2", txtADDRESS2.Text)
        INI_SAVE(g_inifile, "ENVELOPE", "CSZ", txtCSZ.Text)
        INI_SAVE(g_inifile, "ENVELOPE", "ATTENTION", txtATTENTION.Text)
    End Sub

    Private Sub optENVELOPE_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optENVELOPE.CheckedChanged
        ' Unchecking the boxes fires their handlers, which make the address fields visible again
        ' for the envelope.
        If optENVELOPE.Checked Then
            chkMYCOMPANY_PRINT_LABEL.Enabled = False
            chkMYCOMPANY_PRINT_LABEL.CheckState = CheckState.Unchecked
            chkPRINT_LABEL_ALL.Enabled = False
            chkPRINT_LABEL_ALL.CheckState = CheckState.Unchecked
        End If
    End Sub

    Private Sub optLABEL_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optLABEL.CheckedChanged
        If optLABEL.Checked Then
            chkMYCOMPANY_PRINT_LABEL.Enabled = True
            chkPRINT_LABEL_ALL.Enabled = True
        End If
    End Sub

    Private Sub cmdCLOSE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCLOSE.Click
        Me.Close()
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' For a key message, WParam holds the key code, so Escape can be compared directly.
        Dim nKeyCode As Long = msg.WParam.ToInt32

        Select Case nKeyCode
            Case System.Windows.Forms.Keys.Escape
                ' Returning True marks the key as handled, so the base class does not process
                ' Escape further.
                Me.Close() : Return True
        End Select

        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
End Class
