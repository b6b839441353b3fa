' Lets the user choose which groups a contact belongs to, shown as a checked list of all group
' names, and saves the ticks as rows in the GROUPLINK table. On first show the list is filled from
' GROUPS sorted by name, then the contact's existing links are ticked; the add, rename and delete
' menu items rebuild it the same way. The OK button replaces the contact's links wholesale, while
' Close or Escape leave them untouched. Each routine builds its own adapter on the connection
' string in g_database_name, and list positions are taken to match the rows of GROUPS in name
' order.
Option Strict Off
Option Explicit On
Friend Class frmGROUPS
	Inherits System.Windows.Forms.Form

	
	Private Sub cmdCLOSE_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCLOSE.Click
		Me.Close()
	End Sub
	
	Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
        ' ONLY UPDATE GROUP LINK TABLE IF CONTACT EXISTS
        ' OTHERWISE THIS IS A NEW CONTACT - DO NOTHING
        If CDbl(lblCONTACT_ID.Text) <= 0 Then Me.Close() : Exit Sub


        Dim J As Long, cmd As OleDb.OleDbCommandBuilder
        Dim daGROUPLINK As New OleDb.OleDbDataAdapter("", "")
        Dim dtrROW As DataRow
        Dim tblVIEW As New DataTable
        Dim daGROUPS As New OleDb.OleDbDataAdapter("", "")
        Dim tblGROUPS As New DataTable


        'FIRST, DELETE ALL PREVIOUS LINKS
        tblVIEW.Clear()
        daGROUPLINK.SelectCommand.Connection.ConnectionString = g_database_name
        daGROUPLINK.SelectCommand.CommandText = "SELECT * FROM GROUPLINK WHERE CONTACT_ID=?"
        daGROUPLINK.SelectCommand.Parameters.AddWithValue("?", CDbl(lblCONTACT_ID.Text))
        daGROUPLINK.Fill(tblVIEW)


        If tblVIEW.Rows.Count > 0 Then
            ' Delete only marks each row as deleted; the rows stay in tblVIEW, so the loop is not
            ' disturbed, and Update later sends them as deletions.
            For Each dtrROW In tblVIEW.Rows
                'NOW DELETE ALL GROUP LINKS ASSOCIATED WITH THIS CONTACT
                dtrROW.Delete()
            Next dtrROW
        End If

        'iterate through all the items in the CheckedListBox
        With lstGROUPS
            For J = 0 To .Items.Count - 1
                If .GetItemChecked(J) Then
                    ' The table and adapter are reused on every pass, so the previous row and the
                    ' previous name parameter are cleared first; without Parameters.Clear a second
                    ' '?' value would pile up.
                    tblGROUPS.Clear()
                    daGROUPS.SelectCommand.Connection.ConnectionString = g_database_name
                    daGROUPS.SelectCommand.CommandText = "SELECT * FROM GROUPS WHERE GROUPNAME=?"
                    daGROUPS.SelectCommand.Parameters.Clear()
                    daGROUPS.SelectCommand.Parameters.AddWithValue("?", .Items.Item(J))
                    daGROUPS.Fill(tblGROUPS)

                    ' A ticked name with no matching GROUPS row is skipped without any message.
                    If tblGROUPS.Rows.Count > 0 Then
                        dtrROW = tblVIEW.NewRow()
                        dtrROW("GROUP_ID") = tblGROUPS.Rows.Item(0)("GROUP_ID")
                        dtrROW("CONTACT_ID") = lblCONTACT_ID.Text
                        tblVIEW.Rows.Add(dtrROW)
                    End If
                End If
            Next J
        End With

        ' The command builder derives the delete and insert commands from the GROUPLINK select.
        ' For example, if contact 7 was linked to groups 2 and 5 and only 5 stays ticked, both old
        ' rows are marked deleted and one new row for 5 is added, so Update runs two deletes and
        ' one insert.
        cmd = New OleDb.OleDbCommandBuilder(daGROUPLINK)
        daGROUPLINK.Update(tblVIEW)

        Me.Close()
    End Sub
	
	''' <summary>
	''' This runs once, when the form is first shown; returning to the form keeps the user's unsaved
	''' ticks. The menu commands rebuild the list after their own dialogs.
	''' </summary>
	Private Sub frmGROUPS_Shown(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Shown
		
		REFRESH_GROUPS()
		SELECT_GROUPS()
        lstGROUPS.Focus()
	End Sub
	
	''' <summary>
	''' Clears and refills lstGROUPS in GROUPNAME order with nothing ticked; SELECT_GROUPS and
	''' MENU_DELETE rely on item J matching row J of this same ordered query.
	''' </summary>
	Private Sub REFRESH_GROUPS()
        Dim daGROUPS As New OleDb.OleDbDataAdapter("", "")
        Dim dtrROW As DataRow
        Dim tblGROUPS As New DataTable


        tblGROUPS.Clear()
        daGROUPS.SelectCommand.Connection.ConnectionString = g_database_name
		daGROUPS.SelectCommand.CommandText = "SELECT * FROM GROUPS ORDER BY GROUPNAME"
		daGROUPS.Fill(tblGROUPS)
		
		
		lstGROUPS.Items.Clear()
		If tblGROUPS.Rows.Count > 0 Then
			For Each dtrROW In tblGROUPS.Rows
				lstGROUPS.Items.Add(dtrROW.Item("GROUPNAME"))
			Next dtrROW
		End If
		
	End Sub
	
	Private Sub SELECT_GROUPS()
		
        Dim J As Long, daGROUPLINK As New OleDb.OleDbDataAdapter("", "")
        Dim daGROUPS As New OleDb.OleDbDataAdapter("", "")
        Dim dtrVIEW, dtrROW As DataRow
        Dim tblGROUPS As New DataTable
        Dim tblVIEW As New DataTable
		
		Dim GROUP_ID As Long
		Dim SQL As Object
		
        tblGROUPS.Clear()
        daGROUPS.SelectCommand.Connection.ConnectionString = g_database_name
		daGROUPS.SelectCommand.CommandText = "SELECT * FROM GROUPS ORDER BY GROUPNAME"
		daGROUPS.Fill(tblGROUPS)
		
		SQL = "SELECT * FROM GROUPLINK WHERE CONTACT_ID=?"
		
		'READ DATA BASED UPON SQL STRING
		tblVIEW.Clear()
        daGROUPLINK.SelectCommand.Connection.ConnectionString = g_database_name
		daGROUPLINK.SelectCommand.CommandText = SQL
		daGROUPLINK.SelectCommand.Parameters.AddWithValue("?", CDbl(lblCONTACT_ID.Text))
		daGROUPLINK.Fill(tblVIEW)
		
		'iterate through recordset for group links
		J = 0
		' J walks the groups in the same name order as the list, so it is the list index. With
		' groups A (id 4), B (id 1) and C (id 9) and a single link to 9, only J = 2, item C, is
		' ticked.
		For Each dtrROW In tblGROUPS.Rows
			GROUP_ID = CLng(dtrROW("GROUP_ID"))
			
			For Each dtrVIEW In tblVIEW.Rows
				' This only ever ticks and never unticks, so it expects a freshly rebuilt list.
				If dtrVIEW("GROUP_ID") = GROUP_ID Then lstGROUPS.SetItemChecked(J, True)
			Next dtrVIEW
			J = J + 1
		Next dtrROW

	End Sub
	
	Public Sub MENU_ADD_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MENU_ADD.Click
		Dim frm As New frmADDGROUP
		
		frm.ShowDialog()
		
		' Rebuilding from the database drops any ticks not yet saved with OK.
		REFRESH_GROUPS()
		SELECT_GROUPS()
	End Sub
	
	Public Sub MENU_DELETE_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MENU_DELETE.Click
        Dim daGROUP As New OleDb.OleDbDataAdapter("", "")
		
		
		Dim GROUPNAME As String
        Dim GROUP_ID As Long
        Dim tblGROUP As New DataTable
		
		If lstGROUPS.SelectedIndex < 0 Then Exit Sub
		
		tblGROUP.Clear()
        daGROUP.SelectCommand.Connection.ConnectionString = g_database_name
		daGROUP.SelectCommand.CommandText = "SELECT * FROM GROUPS ORDER BY GROUPNAME"
		daGROUP.Fill(tblGROUP)
		
		GROUPNAME = lstGROUPS.Text
		' The id is taken by position from a fresh ordered query, which is right only while the
		' list still mirrors GROUPS.
		GROUP_ID = CLng(tblGROUP.Rows(lstGROUPS.SelectedIndex)("GROUP_ID"))
		
		If MsgBox("Delete Group '" & GROUPNAME & "'?", vbYesNo, "Msg: " & GROUP_ID) = MsgBoxResult.Yes Then
			' Links are removed first so no GROUPLINK row is left pointing at the removed group.
			DELETE_FROM_TABLE("GROUPLINK", "GROUP_ID", GROUP_ID)
			DELETE_FROM_TABLE("GROUPS", "GROUP_ID", GROUP_ID)
			
			REFRESH_GROUPS()
			SELECT_GROUPS()
		End If
	End Sub
	
	Public Sub MENU_RENAME_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MENU_RENAME.Click
		Dim SEL_INDEX As Long
        Dim tblGROUP As New DataTable
        Dim daGROUP As New OleDb.OleDbDataAdapter("", "")
		Dim frm As New frmRENAMEGROUP
		
		SEL_INDEX = lstGROUPS.SelectedIndex
		If SEL_INDEX < 0 Then Exit Sub
		
		tblGROUP.Clear()
        daGROUP.SelectCommand.Connection.ConnectionString = g_database_name
		daGROUP.SelectCommand.CommandText = "SELECT * FROM GROUPS WHERE GROUPNAME = ?"
		daGROUP.SelectCommand.Parameters.AddWithValue("?", lstGROUPS.Items(SEL_INDEX))
		daGROUP.Fill(tblGROUP)
		
		frm.lblGROUPNAME.Text = lstGROUPS.Items(SEL_INDEX)
		' Rows(0) assumes the selected name is still in GROUPS; an empty result throws here.
		frm.lblGROUP_ID.Text = tblGROUP.Rows(0)("GROUP_ID")
		frm.ShowDialog()
		REFRESH_GROUPS()
		SELECT_GROUPS()
	End Sub
	
	Private Sub frmGROUPS_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		
	End Sub
	
	Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
		' Escape closes the form like cmdCLOSE, so no ticks are saved; returning True stops
		' further handling of the key.
		Select Case msg.WParam.ToInt32
			Case System.Windows.Forms.Keys.Escape
				Me.Close()
				Return True
		End Select
		Return MyBase.ProcessCmdKey(msg, keyData)
	End Function
End Class
