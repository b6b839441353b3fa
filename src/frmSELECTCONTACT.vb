' Lets the user pick a contact from a grid, filtered by group or import batch, by personal or
' business type, and by the first letter of the last name or company. Load builds the Groups menu
' from the GROUPS table and the Imported menu from the distinct CONTACTS.IMPORTBATCH values. It
' then restores the last group and type from the INI file and calls GENERATE_QUERY. The menu
' handlers set the shared fields l_group and l_type, save them, and call GENERATE_QUERY again,
' which counts and loads the matching active contacts and rebuilds the grid columns. A click, a
' double click or Enter on a row stores its key in g_contact_id and closes the form, while the two
' buttons open envelope or print forms for the highlighted contact.
Option Strict Off
Option Explicit On
Imports System.Data.OleDb
Public Class frmSELECTCONTACT

	Public Sub New()
		MyBase.New()

		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub

    Dim actwin As Boolean
    Dim menu_click As String

    ''' <summary>
    ''' Current view type: "P" personal, "B" business or "I" imported batch. GENERATE_QUERY uses it
    ''' to choose the TYPE filter, the sort column and the grid columns.
    ''' </summary>
    Dim l_type As String = "P"
    ''' <summary>
    ''' Holds a group name, an import batch name, or one of the pseudo-groups "*All Groups" and
    ''' "*Not Grouped". In GENERATE_QUERY, a name with no GROUPS row adds no group filter.
    ''' </summary>
    Dim l_group As String = "*All Groups"
    ''' <summary>
    ''' GROUPS rows in name order. Row n backs menu item n + 1 under mnuGROUPS, and MENU_GROUP_CLICK
    ''' relies on that offset to find a group's GROUPTYPE.
    ''' </summary>
    Dim dtGroups As New DataTable
    Dim dtImp As New DataTable
    ''' <summary>
    ''' Opens the envelope form for the highlighted row. An empty grid or a missing current row
    ''' throws inside the Try, and the prompt is shown instead.
    ''' </summary>
    Private Sub cmdPRINTENV_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdPRINTENV.Click
        Dim f As frmENVELOPE

        Try
            f = New frmENVELOPE

            Dim dt As DataTable = Me.DataGrid1.DataSource
            Dim cid As String = "CONTACT_ID"
            Dim i As Integer
            ' A join of CONTACTS with GROUPLINK may name the key column CONTACTS.CONTACT_ID
            ' instead of CONTACT_ID, so the prefixed name is used when present.
            For i = 0 To dt.Columns.Count - 1
                If dt.Columns(i).ColumnName = "CONTACTS.CONTACT_ID" Then
                    cid = "CONTACTS.CONTACT_ID"
                    Exit For
                End If
            Next

            ' DefaultView is indexed instead of Rows, so the row matches what the grid shows after
            ' the user sorts it by a header.
            f.lblCONTACT_ID.Text = dt.DefaultView(Me.DataGrid1.CurrentRowIndex).Item(cid)
            f.ShowDialog()

        Catch ex As Exception
            MsgBox("Please highlight a contact!")
        End Try

    End Sub



    ''' <summary>
    ''' Opening the Business menu already switches to the business view, the same as clicking it.
    ''' </summary>
    Public Sub MENU_BUSINESS_Popup(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles MENU_BUSINESS.Popup
        MENU_BUSINESS_Click(eventSender, eventArgs)
    End Sub

    Public Sub MENU_BUSINESS_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles MENU_BUSINESS.Click
        SET_VIEW_TYPE("B")
    End Sub

    Public Sub MENU_PERSONAL_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MENU_PERSONAL.Click
        SET_VIEW_TYPE("P")
    End Sub

    ''' <summary>
    ''' Switches between the personal and business views. It ticks the menus, stores the type in the
    ''' INI file (also under the pseudo-group's own key), writes it to the group's GROUPTYPE,
    ''' reloads dtGroups and reruns the query with no letter filter.
    ''' </summary>
    Private Sub SET_VIEW_TYPE(ByVal p_type As String)
        Dim sSQL As String

        If p_type = "P" Then
            Me.MENU_BUSINESS.Checked = False
            Me.MENU_PERSONAL.Checked = True
        End If
        If p_type = "B" Then
            Me.MENU_BUSINESS.Checked = True
            Me.MENU_PERSONAL.Checked = False
        End If

        INI_SAVE(g_inifile, "CONFIG", "DEFAULTTYPE", p_type)
        If l_group = "*All Groups" Then
            INI_SAVE(g_inifile, "CONFIG", "ALL_GROUPS", p_type)
        End If
        If l_group = "*Not Grouped" Then
            INI_SAVE(g_inifile, "CONFIG", "NOT_GROUPED", p_type)
        End If

        l_type = p_type

        'save the change for the group
        sSQL = "UPDATE GROUPS SET GROUPTYPE='" & p_type & "' WHERE GROUPNAME='" & Replace(l_group, "'", "''") & "'"
        ' Doubling single quotes keeps a name such as Kid's Club a valid literal. For a
        ' pseudo-group or an import batch, the WHERE matches only a GROUPS row carrying that same
        ' name.
        execute_sql(sSQL)

        ' Reloading keeps dtGroups in step with the GROUPTYPE just written, which MENU_GROUP_CLICK
        ' reads on the next group change.
        LOAD_GROUP_FROM_DB()

        GENERATE_QUERY(0, False)


    End Sub

    ''' <summary>
    ''' Refills dtGroups from GROUPS in name order, the same order Load uses to build the menu.
    ''' Clear comes first so the rows do not pile up when SET_VIEW_TYPE calls this again.
    ''' </summary>
    Private Sub LOAD_GROUP_FROM_DB()
        Dim sSQL As String
        Dim dadapter As OleDbDataAdapter
        dadapter = New OleDbDataAdapter("", "")


        sSQL = "SELECT * FROM GROUPS ORDER BY GROUPNAME"

        dtGroups.Clear()
        ' Fill opens the connection from g_database_name itself and closes it again when done.
        dadapter.SelectCommand.Connection.ConnectionString = g_database_name
        dadapter.SelectCommand.CommandText = sSQL

        dadapter.Fill(dtGroups)


    End Sub

    Private Sub frmSELECTCONTACT_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim grp_mnu(1) As System.Windows.Forms.MenuItem
        Dim i_mnu(1) As System.Windows.Forms.MenuItem

        Dim i, id As Integer
        Dim sSQL As String

        Dim egrp As String

        Dim dadapter As OleDbDataAdapter
        dadapter = New OleDbDataAdapter("", "")

        actwin = False

        'reload menu from group table
        LOAD_GROUP_FROM_DB()



        'ALL GROUPS
        grp_mnu(0) = New System.Windows.Forms.MenuItem
        grp_mnu(0).Text = "*All Groups"
        grp_mnu(0).Checked = True
        grp_mnu(0).Index = -1
        AddHandler grp_mnu(0).Click, AddressOf MENU_GROUP_CLICK
        Me.mnuGROUPS.MenuItems.Add(grp_mnu(0))

        ' ReDim without Preserve gives a fresh array on each pass. The items live on in
        ' mnuGROUPS.MenuItems, so the array only holds the item being set up.
        If dtGroups.Rows.Count > 0 Then
            For i = 0 To dtGroups.Rows.Count - 1
                ReDim grp_mnu(i + 1)
                grp_mnu(i + 1) = New System.Windows.Forms.MenuItem

                grp_mnu(i + 1).Text = dtGroups.Rows(i).Item("GROUPNAME")
                grp_mnu(i + 1).Checked = False
                AddHandler grp_mnu(i + 1).Click, AddressOf MENU_GROUP_CLICK
                Me.mnuGROUPS.MenuItems.Add(grp_mnu(i + 1))
            Next
        End If

        'NO GROUP
        ReDim grp_mnu(dtGroups.Rows.Count + 1)
        ' *Not Grouped lands at menu index Rows.Count + 1, which MENU_GROUP_CLICK turns into
        ' grp_row = Rows.Count. For example, with three groups it sits at index 4 and gives
        ' grp_row 3.
        grp_mnu(dtGroups.Rows.Count + 1) = New System.Windows.Forms.MenuItem
        grp_mnu(dtGroups.Rows.Count + 1).Text = "*Not Grouped"
        grp_mnu(dtGroups.Rows.Count + 1).Checked = False
        AddHandler grp_mnu(dtGroups.Rows.Count + 1).Click, AddressOf MENU_GROUP_CLICK
        Me.mnuGROUPS.MenuItems.Add(grp_mnu(dtGroups.Rows.Count + 1))



        'LETS ADD THE IMPORTED GROUPS
        sSQL = "SELECT DISTINCT(IMPORTBATCH) AS IB FROM CONTACTS ORDER BY IMPORTBATCH"

        dtImp.Clear()
        dadapter.SelectCommand.Connection.ConnectionString = g_database_name
        dadapter.SelectCommand.CommandText = sSQL
        dadapter.Fill(dtImp)

        id = 0


        If dtImp.Rows.Count > 0 Then
            For i = 0 To dtImp.Rows.Count - 1
                ' Rows whose batch value is NULL, or fails the FN test, get no item. id counts
                ' only the items added, so each new item goes into i_mnu at slot id + 1.
                If Not FN(dtImp.Rows(i).Item("IB")) = "" And Not IsDBNull(dtImp.Rows(i).Item("IB")) Then
                    ReDim i_mnu(id + 1)
                    i_mnu(id + 1) = New System.Windows.Forms.MenuItem

                    i_mnu(id + 1).Text = dtImp.Rows(i).Item("IB")
                    i_mnu(id + 1).Checked = False
                    AddHandler i_mnu(id + 1).Click, AddressOf MENU_IMPORTED_CLICK
                    Me.mnuIMPORTED.MenuItems.Add(i_mnu(id + 1))
                    id = id + 1
                End If
            Next
        End If

        'check to see if we need to select default
        egrp = INI_GET(g_inifile, "CONFIG", "DEFAULTGROUP", "")
        ' The saved DEFAULTGROUP is matched against the item text. If it matches no item, l_group
        ' keeps its starting value "*All Groups".
        If egrp.Trim <> "" Then
            For i = 0 To Me.mnuGROUPS.MenuItems.Count - 1
                Me.mnuGROUPS.MenuItems(i).Checked = False
                If Me.mnuGROUPS.MenuItems(i).Text = egrp Then
                    Me.mnuGROUPS.MenuItems(i).Checked = True
                    l_group = egrp
                End If
            Next
        End If

        ' Pseudo-groups restore their type from their own INI key, while any other group uses the
        ' last DEFAULTTYPE, not its GROUPS.GROUPTYPE. An empty INI value keeps the current l_type,
        ' which is "P" on first load.
        Select Case l_group
            Case "*All Groups"
                egrp = INI_GET(g_inifile, "CONFIG", "ALL_GROUPS", "")
                l_type = IIf(egrp.Trim <> "", egrp, l_type)
            Case "*Not Grouped"
                egrp = INI_GET(g_inifile, "CONFIG", "NOT_GROUPED", "")
                l_type = IIf(egrp.Trim <> "", egrp, l_type)
            Case Else
                egrp = INI_GET(g_inifile, "CONFIG", "DEFAULTTYPE", "")
                l_type = IIf(egrp.Trim <> "", egrp, l_type)
        End Select

        Me.Left = Me.Left - 20

        ' A p_keycode of 0 lies outside A to Z, so the first list has no letter filter.
        GENERATE_QUERY(0, False)
    End Sub


    ''' <summary>
    ''' Handles a click on any Groups item. It reads the item text, ticks only that item, picks the
    ''' type for it, and saves both group and type to the INI file before requerying.
    ''' </summary>
    Private Sub MENU_GROUP_CLICK(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim egrp As String
        Dim ugrp As String = sender.ToString
        Dim t As Integer = InStr(ugrp, "Text:")

        Dim grp_row As Long = -1


        ' MenuItem.ToString ends with "Text: " followed by the caption, so the text after that
        ' marker is the clicked item's name. For example, "..., Text: Family" gives "Family".
        egrp = Trim(Mid(ugrp, t + 5, Len(ugrp)))


        l_group = egrp

        If Me.mnuGROUPS.MenuItems.Count > 0 Then
            For t = 0 To Me.mnuGROUPS.MenuItems.Count - 1
                If Me.mnuGROUPS.MenuItems(t).Text = egrp Then
                    Me.mnuGROUPS.MenuItems(t).Checked = True
                    ' Menu index 0 is *All Groups, so index t backs dtGroups row t - 1. For
                    ' example, with three groups the second group sits at index 2 and gives
                    ' grp_row 1.
                    grp_row = t - 1

                Else
                    Me.mnuGROUPS.MenuItems(t).Checked = False
                End If
            Next t
        End If

        ' grp_row stays -1 for *All Groups, and also when no item text matches.
        Select Case grp_row
            Case -1
                l_type = INI_GET(g_inifile, "CONFIG", "ALL_GROUPS", "P")
            ' Case -1 is tested first, so with no groups "*Not Grouped" (grp_row 0) still reaches this
            ' case.
            Case dtGroups.Rows.Count
                l_type = INI_GET(g_inifile, "CONFIG", "NOT_GROUPED", "P")
            Case Else
                l_type = FN(dtGroups.Rows(grp_row).Item("GROUPTYPE"))
        End Select

        INI_SAVE(g_inifile, "CONFIG", "DEFAULTGROUP", egrp)
        INI_SAVE(g_inifile, "CONFIG", "DEFAULTTYPE", l_type)
        GENERATE_QUERY(0, False)
    End Sub
    ''' <summary>
    ''' Picks an import batch and ticks only its item. l_type "I" makes GENERATE_QUERY add a
    ''' CONTACTS.IMPORTBATCH filter bound to the batch name. Nothing is written to the INI file, and
    ''' Load restores only Groups items.
    ''' </summary>
    Private Sub MENU_IMPORTED_CLICK(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim egrp As String
        Dim ugrp As String = sender.ToString
        Dim t As Integer = InStr(ugrp, "Text:")


        egrp = Trim(Mid(ugrp, t + 5, Len(ugrp)))
        l_group = egrp

        If Me.mnuIMPORTED.MenuItems.Count > 0 Then
            For t = 0 To Me.mnuIMPORTED.MenuItems.Count - 1
                If Me.mnuIMPORTED.MenuItems(t).Text = egrp Then
                    Me.mnuIMPORTED.MenuItems(t).Checked = True
                Else
                    Me.mnuIMPORTED.MenuItems(t).Checked = False
                End If
            Next t
        End If
        l_type = "I"

        GENERATE_QUERY(0, False)
    End Sub

    ''' <summary>
    ''' Builds and runs the count and row queries for the current l_group and l_type, sets the
    ''' caption and menu ticks, and rebinds DataGrid1 with new column styles. A p_keycode from
    ''' Keys.A to Keys.Z adds a first-letter filter. p_force first counts personal against business
    ''' contacts and switches to the larger type.
    ''' </summary>
    Private Sub GENERATE_QUERY(ByVal p_keycode As Long, ByVal p_force As Boolean)

        Dim my_query, q_caption As String
        Dim my_business_query, my_personal_query, q_from As String

        Dim sid As Long
        Dim cnt_business, cnt_personal As Long


        Dim dadapter As OleDbDataAdapter
        dadapter = New OleDbDataAdapter("", "")

        Dim dt As New DataTable

        Dim gSQL As String = ""

        If l_group = "*All Groups" Then
            q_from = "CONTACTS"
            gSQL = ""

        Else
            dt.Clear()
            dadapter.SelectCommand.Connection.ConnectionString = g_database_name
            dadapter.SelectCommand.CommandText = "SELECT * FROM GROUPS WHERE GROUPNAME=?"
            ' The group name is bound as a parameter, so quotes in it need no escaping here.
            dadapter.SelectCommand.Parameters.Add("GROUPNAME", OleDbType.VarWChar).Value = l_group
            dadapter.Fill(dt)
            ' Cleared so the later queries, which hold a placeholder only when l_type is "I", do
            ' not carry this parameter.
            dadapter.SelectCommand.Parameters.Clear()

            If dt.Rows.Count > 0 Then
                sid = dt.Rows(0).Item("GROUP_ID")
                q_from = "CONTACTS,GROUPLINK"
                gSQL = " AND CONTACTS.CONTACT_ID=GROUPLINK.CONTACT_ID"
                ' For example, GROUP_ID 7 yields " AND CONTACTS.CONTACT_ID=GROUPLINK.CONTACT_ID
                ' AND GROUPLINK.GROUP_ID=7", which keeps only the contacts linked to that group.
                gSQL = gSQL & " AND GROUPLINK.GROUP_ID=" & sid
            Else
                q_from = "CONTACTS"
                gSQL = ""
            End If

        End If

        ' Type "A" contacts count toward both totals, and a tie picks business: 12 personal and 12
        ' business gives "B". The result also replaces an "I" type.
        If p_force = True Then
            my_personal_query = "SELECT COUNT(*) AS CNT FROM " & q_from & " WHERE"
            my_personal_query = my_personal_query & " CONTACTS.TYPE IN ('P','A')"
            my_personal_query += gSQL
            my_personal_query = my_personal_query & " AND CONTACTS.INACTIVE <> 'Y' "

            dt.Clear()
            dadapter.SelectCommand.Connection.ConnectionString = g_database_name
            dadapter.SelectCommand.CommandText = my_personal_query
            dadapter.Fill(dt)

            ' COUNT(*) without GROUP BY returns exactly one row, so Rows(0) exists even when
            ' nothing matches.
            cnt_personal = dt.Rows(0).Item("CNT")


            my_business_query = "SELECT COUNT(*) AS CNT FROM " & q_from & " WHERE"
            my_business_query = my_business_query & " CONTACTS.TYPE IN ('B','A')"
            my_business_query += gSQL
            my_business_query = my_business_query & " AND CONTACTS.INACTIVE <> 'Y' "

            dt.Clear()
            dadapter.SelectCommand.Connection.ConnectionString = g_database_name
            dadapter.SelectCommand.CommandText = my_business_query
            dadapter.Fill(dt)


            cnt_business = dt.Rows(0).Item("CNT")

            If cnt_personal > cnt_business Then
                l_type = "P"
            Else
                l_type = "B"
            End If
            INI_SAVE(g_inifile, "CONFIG", "DEFAULTTYPE", l_type)

        End If

        'PERSONAL
        If l_type = "P" Then
            q_caption = "Select Contact - " & l_group & " (Individual)"
            Me.MENU_PERSONAL.Checked = True
            Me.MENU_BUSINESS.Checked = False
        End If

        'BUSINESS
        If l_type = "B" Then
            q_caption = "Select Contact - " & l_group & " (Business)"
            Me.MENU_PERSONAL.Checked = False
            Me.MENU_BUSINESS.Checked = True
        End If

        'IMPORTED
        If l_type = "I" Then
            q_caption = "Select Contact - " & l_group & " (Imported)"
            Me.MENU_PERSONAL.Checked = False
            Me.MENU_BUSINESS.Checked = True
        End If

        Me.Text = q_caption

        Dim q_sort As String
        Dim w_type As String

        Dim MyTableStyle As DataGridTableStyle
        Dim TextCol As DataGridTextBoxColumn
        Dim TextBoxCol As DataGridTextBox
        Dim TextCol1 As DataGridTextBoxColumn
        Dim TextBoxCol1 As DataGridTextBox
        Dim TextCol2 As DataGridTextBoxColumn
        Dim TextBoxCol2 As DataGridTextBox
        Dim TextCol3 As DataGridTextBoxColumn
        Dim TextBoxCol3 As DataGridTextBox
        Dim TextCol4 As DataGridTextBoxColumn
        Dim TextBoxCol4 As DataGridTextBox
        Dim TextCol5 As DataGridTextBoxColumn
        Dim TextBoxCol5 As DataGridTextBox

        Dim i_SELECT_COUNT, i_SELECT As String
        Dim id As Long

        ' Type "A" contacts appear in both the personal and business views. The imported view
        ' takes all three types and sorts by company.
        Select Case l_type
            Case "P"
                w_type = w_type & " AND CONTACTS.TYPE IN ('P','A')"
                q_sort = "ORDER BY LASTNAME"
            Case "B"
                w_type = w_type & " AND CONTACTS.TYPE IN ('B','A')"
                q_sort = "ORDER BY COMPANY"
            Case "I"
                ' The ? in gSQL is the only placeholder in the SQL built below. The parameter
                ' added here stays on the adapter, so both the count and row queries bind the
                ' batch name to it.
                gSQL = gSQL & " AND CONTACTS.IMPORTBATCH=?"
                dadapter.SelectCommand.Parameters.Add("IMPORTBATCH", OleDbType.VarWChar).Value = l_group
                w_type = w_type & " AND CONTACTS.TYPE IN ('P','B','A')"
                q_sort = "ORDER BY COMPANY"
        End Select

        ' Keys.A to Keys.Z equal the character codes of "A" to "Z", so Chr turns the key into its
        ' letter. Pressing M in the personal view yields CONTACTS.LASTNAME LIKE "M%", which
        ' matches last names starting with M.
        If p_keycode >= Keys.A And p_keycode <= Keys.Z Then
            If l_type = "P" Then
                my_query = my_query & " CONTACTS.LASTNAME LIKE " & """" & Chr(p_keycode) & "%" & """"
            Else
                my_query = my_query & " CONTACTS.COMPANY LIKE " & """" & Chr(p_keycode) & "%" & """"
            End If
        Else
            ' An always-true placeholder lets every later clause start with AND. CONTACT_ID is
            ' never NULL, so no contact is dropped.
            my_query = my_query & " CONTACTS.CONTACT_ID=CONTACTS.CONTACT_ID"
        End If


        ' Example for the personal view, group 7 and key M: SELECT COUNT(*) AS CNT FROM
        ' CONTACTS,GROUPLINK WHERE CONTACTS.LASTNAME LIKE "M%" AND CONTACTS.TYPE IN ('P','A') AND
        ' CONTACTS.CONTACT_ID=GROUPLINK.CONTACT_ID AND GROUPLINK.GROUP_ID=7 AND CONTACTS.INACTIVE
        ' <> 'Y'.
        i_SELECT_COUNT = "SELECT COUNT(*) AS CNT FROM " & q_from & " WHERE"
        i_SELECT_COUNT = i_SELECT_COUNT & my_query
        i_SELECT_COUNT = i_SELECT_COUNT & w_type
        i_SELECT_COUNT = i_SELECT_COUNT & gSQL
        i_SELECT_COUNT = i_SELECT_COUNT & " AND CONTACTS.INACTIVE <> 'Y' "

        dt.Clear()
        dadapter.SelectCommand.Connection.ConnectionString = g_database_name
        dadapter.SelectCommand.CommandText = i_SELECT_COUNT
        dadapter.Fill(dt)

        ' The label shows every match, counted before any demo trimming.
        Me.lblCNT.Text = dt.Rows(0).Item("CNT")

        ' Uses the same WHERE clause as the count plus the sort, so the grid and the label agree
        ' apart from demo trimming.
        i_SELECT = "SELECT * FROM " & q_from & " WHERE"
        i_SELECT = i_SELECT & my_query
        i_SELECT = i_SELECT & w_type
        i_SELECT = i_SELECT & gSQL
        i_SELECT = i_SELECT & " AND CONTACTS.INACTIVE <> 'Y' "
        i_SELECT = i_SELECT & q_sort

        dt.Clear()
        dadapter.SelectCommand.Connection.ConnectionString = g_database_name
        dadapter.SelectCommand.CommandText = i_SELECT
        dadapter.Fill(dt)


        ' The demo lists only the first five sorted rows: 40 matches leave a count of 40 and 5
        ' rows in the grid.
        If g_demo = True And dt.Rows.Count > 5 Then
            ' The loop bounds are fixed when it starts. With 8 rows it runs three times, each time
            ' removing whatever row now sits at index 5.
            For id = 5 To dt.Rows.Count - 1
                dt.Rows.RemoveAt(5)

            Next
        End If


        MyTableStyle = New DataGridTableStyle()
        ' A new DataTable has an empty TableName, so an empty MappingName makes this style apply
        ' to dt.
        MyTableStyle.MappingName = ""
        MyTableStyle.RowHeadersVisible = False

        ' Every column's text box gets datagrid_myclick, so a single click on a cell picks that
        ' contact.
        If l_type = "B" Or l_type = "I" Then
            'Company Name
            TextCol = New DataGridTextBoxColumn
            TextCol.MappingName = "COMPANY"
            TextCol.HeaderText = "Company Name"
            TextCol.Width = 215
            TextBoxCol = TextCol.TextBox
            AddHandler TextBoxCol.Click, AddressOf datagrid_myclick
            MyTableStyle.GridColumnStyles.Add(TextCol)

            'Lname Column
            TextCol1 = New DataGridTextBoxColumn
            TextCol1.MappingName = "LASTNAME"
            TextCol1.HeaderText = "Last Name"
            TextCol1.Width = 80
            TextBoxCol1 = TextCol1.TextBox
            AddHandler TextBoxCol1.Click, AddressOf datagrid_myclick
            MyTableStyle.GridColumnStyles.Add(TextCol1)

            'Fname Column
            TextCol2 = New DataGridTextBoxColumn
            TextCol2.MappingName = "FIRSTNAME"
            TextCol2.HeaderText = "First Name"
            TextCol2.Width = 80
            TextBoxCol2 = TextCol2.TextBox
            AddHandler TextBoxCol2.Click, AddressOf datagrid_myclick
            MyTableStyle.GridColumnStyles.Add(TextCol2)

            'Phone Column
            TextCol3 = New DataGridTextBoxColumn
            TextCol3.MappingName = "WORKPHONE"
            TextCol3.HeaderText = "Business #"
            TextCol3.Width = 90
            TextBoxCol3 = TextCol3.TextBox
            AddHandler TextBoxCol3.Click, AddressOf datagrid_myclick
            MyTableStyle.GridColumnStyles.Add(TextCol3)
        End If

        If l_type = "P" Then
            'Lname Column
            TextCol1 = New DataGridTextBoxColumn
            TextCol1.MappingName = "LASTNAME"
            TextCol1.HeaderText = "Last Name"
            TextCol1.Width = 93
            TextBoxCol1 = TextCol1.TextBox
            AddHandler TextBoxCol1.Click, AddressOf datagrid_myclick
            MyTableStyle.GridColumnStyles.Add(TextCol1)

            'Fname Column
            TextCol2 = New DataGridTextBoxColumn
            TextCol2.MappingName = "FIRSTNAME"
            TextCol2.HeaderText = "First Name"
            TextCol2.Width = 93
            TextBoxCol2 = TextCol2.TextBox
            AddHandler TextBoxCol2.Click, AddressOf datagrid_myclick
            MyTableStyle.GridColumnStyles.Add(TextCol2)

            'HOME Phone Column
            TextCol3 = New DataGridTextBoxColumn
            TextCol3.MappingName = "HOMEPHONE"
            TextCol3.HeaderText = "Phone #"
            TextCol3.Width = 93
            TextBoxCol3 = TextCol3.TextBox
            AddHandler TextBoxCol3.Click, AddressOf datagrid_myclick
            MyTableStyle.GridColumnStyles.Add(TextCol3)

            'WORK Phone Column
            TextCol4 = New DataGridTextBoxColumn
            TextCol4.MappingName = "WORKPHONE"
            TextCol4.HeaderText = "Business #"
            TextCol4.Width = 93
            TextBoxCol4 = TextCol4.TextBox
            AddHandler TextBoxCol4.Click, AddressOf datagrid_myclick
            MyTableStyle.GridColumnStyles.Add(TextCol4)

            'CELL Phone Column
            TextCol5 = New DataGridTextBoxColumn
            TextCol5.MappingName = "CELLPHONE"
            TextCol5.HeaderText = "Cell #"
            TextCol5.Width = 93
            TextBoxCol5 = TextCol5.TextBox
            AddHandler TextBoxCol5.Click, AddressOf datagrid_myclick
            MyTableStyle.GridColumnStyles.Add(TextCol5)
        End If


        ' Clearing first leaves only the style built for this query on the grid.
        DataGrid1.TableStyles.Clear()
        DataGrid1.TableStyles.Add(MyTableStyle)


        ' dt is a new table on each call, so the grid is rebound to it instead of reusing the
        ' previous table.
        DataGrid1.DataSource = dt
        DataGrid1.Refresh()

    End Sub


    ''' <summary>
    ''' Finds the key column's name, prefixed or not, stores the current row's key in g_contact_id
    ''' and closes the form. DataGrid1_DoubleClick and the Enter key in ProcessCmdKey do the same.
    ''' </summary>
    Private Sub datagrid_myclick(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim myDT As DataTable
        Dim I As Integer
        Dim myCID As String

        myDT = Me.DataGrid1.DataSource
        For I = 0 To myDT.Columns.Count - 1
            If myDT.Columns(I).ColumnName = "CONTACT_ID" Then
                myCID = "CONTACT_ID"
            End If
            If myDT.Columns(I).ColumnName = "CONTACTS.CONTACT_ID" Then
                myCID = "CONTACTS.CONTACT_ID"
            End If

        Next I

        ' Each match overwrites myCID, so if both names exist, the one in the later column wins.
        g_contact_id = myDT.DefaultView(Me.DataGrid1.CurrentRowIndex).Item(myCID)

        Me.Close()
    End Sub

    ''' <summary>
    ''' Same pick as datagrid_myclick, triggered by a double click on the grid.
    ''' </summary>
    Private Sub DataGrid1_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataGrid1.DoubleClick
        Dim myDT As DataTable
        Dim I As Integer
        Dim myCID As String

        myDT = Me.DataGrid1.DataSource
        For I = 0 To myDT.Columns.Count - 1
            If myDT.Columns(I).ColumnName = "CONTACT_ID" Then
                myCID = "CONTACT_ID"
            End If
            If myDT.Columns(I).ColumnName = "CONTACTS.CONTACT_ID" Then
                myCID = "CONTACTS.CONTACT_ID"
            End If

        Next I

        g_contact_id = myDT.DefaultView(Me.DataGrid1.CurrentRowIndex).Item(myCID)

        Me.Close()
    End Sub

    'Needed for DataGrid keydown actions
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' Handled at form level so letters (without Ctrl or Alt, which go on to the menus), Space,
        ' Backspace, Enter and Escape act before the grid uses them. Returning True stops further
        ' handling.
        Dim t As Long = msg.WParam.ToInt32

        ' The WParam of a key message carries the virtual-key code, which the Keys values match,
        ' while keyData adds the modifier flags tested here.
        If t >= Keys.A And t <= Keys.Z And (keyData And (Keys.Control Or Keys.Alt)) = 0 Then
            GENERATE_QUERY(t, False)
            Return True
        End If


        ' Space and Backspace fall outside A-Z, so the query runs without a letter
        ' filter.
        If t = Keys.Space Or t = Keys.Back Then
            GENERATE_QUERY(t, False)
            Return True
        End If
        ' Enter picks the current row, the same way a click does; with no rows it does
        ' nothing.
        If t = Keys.Enter Then
            Dim myDT As DataTable
            Dim i As Integer
            Dim myCID As String

            myDT = Me.DataGrid1.DataSource
            If myDT.Rows.Count = 0 Then Return True
            For i = 0 To myDT.Columns.Count - 1
                If myDT.Columns(i).ColumnName = "CONTACT_ID" Then
                    myCID = "CONTACT_ID"
                End If
                If myDT.Columns(i).ColumnName = "CONTACTS.CONTACT_ID" Then
                    myCID = "CONTACTS.CONTACT_ID"
                End If

            Next

            g_contact_id = myDT.DefaultView(Me.DataGrid1.CurrentRowIndex).Item(myCID)

            Me.Close()
            Return True
        End If
        ' Escape closes the form without setting g_contact_id.
        If t = Keys.Escape Then
            Me.Close()
            Return True
        End If


        ' Other keys, such as the arrows and Tab, get the default handling, so grid navigation
        ' still works.
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    ''' <summary>
    ''' Prints the CONTACT report for the highlighted contact without a preview. Any failure, such
    ''' as an empty grid, ends in the prompt.
    ''' </summary>
    Private Sub cmdPRINT_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdPRINT.Click
        Dim i As Integer
        Dim f As frmPRINT

        Dim myCID As String

        Try
            Dim myDT As DataTable

            myDT = Me.DataGrid1.DataSource
            For i = 0 To myDT.Columns.Count - 1
                If myDT.Columns(i).ColumnName = "CONTACT_ID" Then
                    myCID = "CONTACT_ID"
                End If
                If myDT.Columns(i).ColumnName = "CONTACTS.CONTACT_ID" Then
                    myCID = "CONTACTS.CONTACT_ID"
                End If

            Next

            f = New frmPRINT
            f.mypreview = False
            f.myreportname = "CONTACT"
            f.mycontact_id = myDT.DefaultView(Me.DataGrid1.CurrentRowIndex).Item(myCID)
            f.ShowDialog()

        Catch ex As Exception
            MsgBox("Please highlight a contact!")
        End Try

    End Sub

End Class
