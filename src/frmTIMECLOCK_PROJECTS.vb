' Edits one contact's projects and each project's ordered list of phases, and writes them to the
' TIMECLOCK_PROJECTS and TIMECLOCK_PROJECT_PHASES tables through a single shared OleDb adapter.
' Choosing a contact fills the project dropdown. Entry 0 of the dropdown is "<New>" and entry i is
' row i-1 of the projects table. Choosing an entry loads that project's phases into the grid.
' Phase edits are typed into the text boxes and held in memory by Add and Remove until Save, which
' first carries renamed project and phase names over to existing TIMECLOCK rows and then writes
' both tables back. The label lblPOS holds the grid row being edited, and -1 means a new phase.
Imports System.Data.OleDb

Friend Class frmTIMECLOCK_PROJECTS
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Every query in the form uses this adapter. Before each use its connection string is set from
    ''' g_database_name and its command text is replaced, so a command builder attached to it works
    ''' from whichever SELECT was assigned last.
    ''' </summary>
    Dim da As New OleDbDataAdapter("", "")
    Dim dtCONTACT As New DataTable
    ''' <summary>
    ''' Holds the current contact's projects, ordered by name. Row i matches dropdown index i + 1.
    ''' </summary>
    Dim dtTCPROJ As New DataTable
    ''' <summary>
    ''' Holds the phases of the selected project. Its DefaultView, sorted by PHASE_ORDER, is what
    ''' the grid shows, and it is what lblPOS and the grid row index point into.
    ''' </summary>
    Dim dtTCPROJ2 As New DataTable
    ''' <summary>
    ''' Several methods share this row variable as a loop or new-row variable, and each assigns it
    ''' before reading it.
    ''' </summary>
    Dim dr As DataRow

  Private SQL As String
  ''' <summary>
  ''' Set on the first Activated so that the grid styles and the first load happen only once; Load
  ''' clears it.
  ''' </summary>
  Private beginform As Boolean
' Form displays timeclock projects

    Private Sub cmdADD_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdADD.Click
        'Add phase
        If lblCONTACT_ID.Text = -1 Then
            ' A value of -1 in lblCONTACT_ID means no contact has been chosen yet; the label text
            ' is compared as a number.
            MsgBox("Please select a Contact!")
            Exit Sub

        ElseIf txtPROJECT_PHASE.Text.Trim = "" Then
            MsgBox("Please enter a phase!", , "")
            Exit Sub

        Else
            ' Stores the phase first. Moving the grid's current cell then raises
            ' CurrentCellChanged, which fills the edit boxes from a grid row, so lblPOS and the
            ' boxes have to be reset after that to leave the form ready for another new phase.
            cmdADD_CLICK_SAVE()

            Dim currcell As DataGridCell
            currcell.ColumnNumber = 10
            dgPROJECT_PHASES.CurrentCell = currcell

            lblPOS.Text = -1
            CLEAR_SCREEN()

            txtPROJECT_PHASE.Text = ""
            txtCOST.Text = 0.0#
            txtRATE.Text = 0.0#
            txtNOTES.Text = ""
            chkPHASE_COMPLETE.Checked = False
            chkPHASE_PAID.Checked = False
            txtPROJECT_PHASE.Focus()


        End If
    End Sub
    ''' <summary>
    ''' Writes the edit boxes into dtTCPROJ2 only, not the database. It adds a new row when lblPOS
    ''' is negative and otherwise changes the view row at that index. A blank phase name does
    ''' nothing, so Save can call this even when no phase is being edited.
    ''' </summary>
    Private Sub cmdADD_CLICK_SAVE()
        'Save Just the Phase
        If txtPROJECT_PHASE.Text.Trim = "" Then
            Exit Sub
        End If

        Dim currow As Long = lblPOS.Text
        If currow < 0 Then

            dr = dtTCPROJ2.NewRow()
            dr.Item("CONTACT_ID") = lblCONTACT_ID.Text
            dr.Item("PROJECT") = txtPROJECT.Text
            dr.Item("PROJECT_PHASE") = txtPROJECT_PHASE.Text
            ' An empty RENAMED_PHASE marks a phase with no earlier saved name, so the rename pass
            ' in cmdSAVE skips it.
            dr.Item("RENAMED_PHASE") = ""
            dr.Item("COST") = txtCOST.Text
            dr.Item("RATE") = txtRATE.Text
            dr.Item("NOTES") = txtNOTES.Text
            dr.Item("PHASE_COMPLETE") = chkPHASE_COMPLETE.Checked
            dr.Item("PHASE_PAID") = chkPHASE_PAID.Checked
            dr.Item("EST_HOURS") = txtEST_HOURS.Text
            ' Uses the count before the add, e.g. 3 for rows numbered 1 to 3.
            ' REFRESH_PROJECT_PHASES then renumbers every row 1..n in view order.
            dr.Item("PHASE_ORDER") = dtTCPROJ2.DefaultView.Count
            ' Mono's DataGrid stops taking a current row when a first row comes into its empty
            ' list, so it lets go meanwhile; REFRESH_PROJECT_PHASES below binds it again.
            dgPROJECT_PHASES.DataSource = Nothing
            dtTCPROJ2.Rows.Add(dr)

        Else
            ' currow is an index into the sorted view and matches the grid row. RENAMED_PHASE and
            ' PHASE_ORDER are left alone, so the name as loaded stays available to the rename pass
            ' in cmdSAVE.
            With dtTCPROJ2.DefaultView.Item(currow)
                .Item("CONTACT_ID") = lblCONTACT_ID.Text
                .Item("PROJECT") = txtPROJECT.Text
                .Item("PROJECT_PHASE") = txtPROJECT_PHASE.Text
                .Item("COST") = txtCOST.Text
                .Item("RATE") = txtRATE.Text
                .Item("PHASE_COMPLETE") = chkPHASE_COMPLETE.Checked
                .Item("PHASE_PAID") = chkPHASE_PAID.Checked
                .Item("NOTES") = txtNOTES.Text
                .Item("EST_HOURS") = txtEST_HOURS.Text
            End With

        End If

        ' Rebinding shows the change, and CALC_PROJ_COST then recomputes the project total from
        ' every phase in the view.
        REFRESH_PROJECT_PHASES()
        CALC_PROJ_COST()
    End Sub
    ''' <summary>
    ''' Reloads the contact to set the window title, then reloads the contact's projects into
    ''' dbcPROJECTS. Callers choose SelectedIndex afterwards, and that loads the phases. A database
    ''' error is shown, and the rest of the refresh is skipped.
    ''' </summary>
    Private Sub TC_PROJECTS_REFRESH()
        'Refresh Project Item dropdown
        Try
            SQL = "SELECT * FROM CONTACTS WHERE CONTACT_ID = " & lblCONTACT_ID.Text
            Call dtCONTACT.Clear()
            da.SelectCommand.Connection.ConnectionString = g_database_name
            da.SelectCommand.CommandText = SQL
            da.Fill(dtCONTACT)

            If dtCONTACT.Rows.Count > 0 Then
                With dtCONTACT.Rows(0)
                    ' A TYPE of "A" is resolved here in the in-memory row only: with a blank
                    ' company the title uses the person's name (P), otherwise the company name
                    ' (B).
                    If .Item("TYPE") = "A" Then
                        If FN(dtCONTACT.Rows(0).Item("COMPANY")).ToString.Trim = "" Then
                            .Item("TYPE") = "P"
                        Else
                            .Item("TYPE") = "B"
                        End If
                    End If

                    If .Item("TYPE") = "B" Then
                        Me.Text = "Project Quotes For: " & FN(dtCONTACT.Rows(0).Item("COMPANY"))
                    End If

                    If .Item("TYPE") = "P" Then
                        Me.Text = "Project Quotes For: " & FN(dtCONTACT.Rows(0).Item("LASTNAME")) & ", " & FN(dtCONTACT.Rows(0).Item("FIRSTNAME"))
                    End If

                End With
            End If


            SQL = "SELECT * FROM TIMECLOCK_PROJECTS WHERE CONTACT_ID = " & lblCONTACT_ID.Text & " ORDER BY PROJECT"
            Call dtTCPROJ.Clear()
            da.SelectCommand.Connection.ConnectionString = g_database_name
            da.SelectCommand.CommandText = SQL
            da.Fill(dtTCPROJ)

            dbcPROJECTS.Items.Clear()

            ' Index 0 is the fixed "<New>" entry, so project row i lands at index i + 1, and other
            ' methods subtract one to reach it.
            dbcPROJECTS.Items.Add("<New>")
            For Each dr In dtTCPROJ.Rows
                dbcPROJECTS.Items.Add(dr.Item("PROJECT"))
            Next

        Catch ex As Exception
            MsgBox(ex.Message)

        End Try
    End Sub

    Private Sub cmdCLOSE_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCLOSE.Click
        'close form
        Me.Close()
    End Sub

    ''' <summary>
    ''' Marks the grid's current phase as deleted in dtTCPROJ2; the database row goes only when Save
    ''' runs da.Update. The view drops the row, so the grid is rebound, the total recomputed and the
    ''' edit boxes cleared.
    ''' </summary>
    Private Sub cmdREMOVE_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdREMOVE.Click
        'remove phase item
        If lblCONTACT_ID.Text = -1 Then
            MsgBox("Please select a Contact!")
            Exit Sub
        End If

        ' CurrentRowIndex is -1 when the grid has no current row, and then nothing happens.
        Dim i As Long = dgPROJECT_PHASES.CurrentRowIndex
        If i >= 0 Then
            With dtTCPROJ2.DefaultView.Item(i)
                .Delete()
            End With
            REFRESH_PROJECT_PHASES()
            CALC_PROJ_COST()

            lblPOS.Text = -1

            CLEAR_SCREEN()
        End If
    End Sub
    ''' <summary>
    ''' Sums COST over the rows the view shows, which leaves out deleted phases; e.g. 120 and 45.5
    ''' give "165.50" in txtPROJECT_COST.
    ''' </summary>
    Private Sub CALC_PROJ_COST()
        '' CALC COST
        Dim TMP_PROJ_COST As Double = 0.0#
    For Each drv As DataRowView In dtTCPROJ2.DefaultView
      TMP_PROJ_COST = TMP_PROJ_COST + drv.Item("COST")
    Next
    txtPROJECT_COST.Text = Format(TMP_PROJ_COST, "#####0.00")
  End Sub
  ''' <summary>
  ''' While the phase box has focus, pressing Enter presses Add.
  ''' </summary>
  Private Sub txtPROJECT_PHASE_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtPROJECT_PHASE.Enter

    AcceptButton = cmdADD

  End Sub

  Private Sub txtCOST_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtCOST.Leave
    Try
    Catch
    End Try
  End Sub
  Private Sub frmTIMECLOCK_PROJECTS_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    beginform = False
  End Sub
    ''' <summary>
    ''' Runs its body only on the first activation. It builds a read-only grid style with five
    ''' columns, takes the contact from g_contact_id if none is shown, then loads the projects and
    ''' selects either the first real project or "&lt;New&gt;".
    ''' </summary>
    Private Sub frmTIMECLOCK_PROJECTS_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated
        'refresh/fill datagrid with results
        If beginform = True Then Exit Sub
        beginform = True

        Dim objTBL_STLE As New DataGridTableStyle
        Dim objCOL_STLE As DataGridTextBoxColumn
        objTBL_STLE.MappingName = ""
        objTBL_STLE.RowHeadersVisible = True
        objTBL_STLE.RowHeaderWidth = 15
        ' The grid only displays data; phases are edited in the text boxes and written back by
        ' cmdADD_CLICK_SAVE.
        objTBL_STLE.ReadOnly = True
        objTBL_STLE.AllowSorting = False

        objCOL_STLE = New DataGridTextBoxColumn
        With objCOL_STLE
            .MappingName = "PROJECT_PHASE"
            .HeaderText = "Project Phase"
            .Width = 170

            AddHandler CType(.TextBox, DataGridTextBox).DoubleClick, AddressOf Me.datagrid_mydoubleclick

        End With
        objTBL_STLE.GridColumnStyles.Add(objCOL_STLE)

        objCOL_STLE = New DataGridTextBoxColumn
        With objCOL_STLE
            .MappingName = "NOTES"
            .HeaderText = "Notes"
            .Width = 340
            AddHandler CType(.TextBox, DataGridTextBox).DoubleClick, AddressOf Me.datagrid_mydoubleclick

        End With
        objTBL_STLE.GridColumnStyles.Add(objCOL_STLE)

        objCOL_STLE = New DataGridTextBoxColumn
        With objCOL_STLE
            .MappingName = "COST"
            .HeaderText = "Cost"
            .Width = 50
            .Format = "#####0.00"

            AddHandler CType(.TextBox, DataGridTextBox).DoubleClick, AddressOf Me.datagrid_mydoubleclick

        End With
        objTBL_STLE.GridColumnStyles.Add(objCOL_STLE)

        Dim objCH_STLE As DataGridBoolColumn
        objCH_STLE = New DataGridBoolColumn
        With objCH_STLE
            .MappingName = "PHASE_COMPLETE"
            .HeaderText = "Done"
            .Width = 40
        End With
        objTBL_STLE.GridColumnStyles.Add(objCH_STLE)

        Dim objCH_PH_PAID_STLE As DataGridBoolColumn
        objCH_PH_PAID_STLE = New DataGridBoolColumn
        With objCH_PH_PAID_STLE
            .MappingName = "PHASE_PAID"
            .HeaderText = "Paid"
            .Width = 40
        End With
        objTBL_STLE.GridColumnStyles.Add(objCH_PH_PAID_STLE)

        dgPROJECT_PHASES.TableStyles.Clear()
        dgPROJECT_PHASES.TableStyles.Add(objTBL_STLE)

        ' A g_contact_id of -1 means no contact was passed in, and lblCONTACT_ID then keeps its
        ' own value.
        If g_contact_id <> -1 Then
            If lblCONTACT_ID.Text = -1 Then
                lblCONTACT_ID.Text = g_contact_id
            End If
            TC_PROJECTS_REFRESH()

            If dbcPROJECTS.Items.Count > 1 Then
                dbcPROJECTS.SelectedIndex = 1
            Else
                dbcPROJECTS.SelectedIndex = 0
            End If

        Else
            TC_PROJECTS_REFRESH()
        End If
        ' Setting SelectedIndex raises dbcPROJECTS_SelectedIndexChanged, which loads the phases.
        ' Index 1 is the first project, and 0 is "<New>" when the contact has no projects.
        If dbcPROJECTS.Items.Count <= 1 Then
            dbcPROJECTS.SelectedIndex = 0
        Else
            dbcPROJECTS.SelectedIndex = 1
        End If
  End Sub
  Private Sub datagrid_mydoubleclick(ByVal sender As Object, ByVal e As System.EventArgs)
    Exit Sub
  End Sub

  ''' <summary>
  ''' Loads the chosen project into the header boxes and its phases into dtTCPROJ2; index 0 starts a
  ''' blank new project.
  ''' </summary>
  Private Sub dbcPROJECTS_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dbcPROJECTS.SelectedIndexChanged
        'fill data grid -- change of project
        Dim intPOS As Integer = dbcPROJECTS.SelectedIndex
        If intPOS < 0 Then Exit Sub
        ' Mono's DataGrid fails when the list it shows is emptied and filled, so it lets go meanwhile.
        dgPROJECT_PHASES.DataSource = Nothing

        If intPOS = 0 Then
            'Add New Project
            txtPROJECT.Text = ""
            txtPROJECT_COST.Text = 0.0#
            txtCOST.Text = 0
            txtRATE.Text = 0
            txtNOTES.Text = ""
            txtPROJECT_PHASE.Text = ""
            txtRENAMED_PROJECT.Text = ""
            lblPOS.Text = -1

            ' The CONTACT_ID = -1 query is used here to give dtTCPROJ2 the table's columns for a
            ' project that has no phases yet.
            SQL = "SELECT * FROM TIMECLOCK_PROJECT_PHASES WHERE CONTACT_ID = -1"
            Call dtTCPROJ2.Clear()
            da.SelectCommand.Connection.ConnectionString = g_database_name
            da.SelectCommand.CommandText = SQL
            da.Fill(dtTCPROJ2)
            REFRESH_PROJECT_PHASES()

        Else
    ' intPOS - 1 maps the dropdown index back to the dtTCPROJ row, skipping "<New>".
    txtPROJECT.Text = FN(dtTCPROJ.Rows(intPOS - 1).Item("PROJECT"))
    txtPROJECT_COST.Text = Format(CDbl(dtTCPROJ.Rows(intPOS - 1).Item("PROJECT_COST")), "#####0.00")
        ' txtRENAMED_PROJECT keeps the name as loaded, and cmdSAVE compares it with txtPROJECT to
        ' detect a rename.
        txtRENAMED_PROJECT.Text = FN(dtTCPROJ.Rows(intPOS - 1).Item("PROJECT"))


            ' Single quotes in the project name are doubled so they stay inside the SQL string
            ' literal, e.g. Owner's Suite becomes Owner''s Suite.
            SQL = "SELECT * FROM TIMECLOCK_PROJECT_PHASES WHERE CONTACT_ID = " & lblCONTACT_ID.Text & " AND PROJECT='" & Replace(dbcPROJECTS.Text, "'", "''") & "' ORDER BY PROJECT_PHASE"
            Call dtTCPROJ2.Clear()
            da.SelectCommand.Connection.ConnectionString = g_database_name
            da.SelectCommand.CommandText = SQL
            da.Fill(dtTCPROJ2)
      ' Each phase's loaded name is copied into RENAMED_PHASE, so that a later change to
      ' PROJECT_PHASE can be detected and carried over to TIMECLOCK rows at save.
      For Each dr In dtTCPROJ2.Rows
        dr.Item("RENAMED_PHASE") = dr.Item("PROJECT_PHASE")
      Next


            'REFRESH
            REFRESH_PROJECT_PHASES()
            lblPOS.Text = -1
            If dtTCPROJ2.DefaultView.Count > 0 Then
                ' Selecting row 0 raises CurrentCellChanged, which fills the edit boxes;
                ' CLEAR_SCREEN below blanks them again so the form starts on a new phase.
                dgPROJECT_PHASES.CurrentRowIndex = 0
            End If
            CALC_PROJ_COST()
            txtPROJECT.Focus()

            Dim currcell As DataGridCell
            currcell.ColumnNumber = 10
            dgPROJECT_PHASES.CurrentCell = currcell
            CLEAR_SCREEN()
        End If
  End Sub

  ''' <summary>
  ''' Rebinds the grid, first to an empty view and then to dtTCPROJ2's view sorted by PHASE_ORDER.
  ''' It then writes PHASE_ORDER as 1..n in view order, which closes the gaps and ties left by adds
  ''' and deletes.
  ''' </summary>
  Private Sub REFRESH_PROJECT_PHASES()
        'refresh project item datagrid -- blank
        Dim objDT As New DataTable
        Dim objDV As DataView = objDT.DefaultView
        objDV.AllowNew = False

        Dim lngROW_NUMBER As Long = 0    'PHASE ORDER
        dgPROJECT_PHASES.DataSource = objDV

        ' With AllowNew off, the grid shows no blank row for adding.
        dtTCPROJ2.DefaultView.Sort = "PHASE_ORDER"
        dtTCPROJ2.DefaultView.AllowNew = False
        dgPROJECT_PHASES.DataSource = dtTCPROJ2.DefaultView

        dgPROJECT_PHASES.Refresh()

        For Each drv As DataRowView In dtTCPROJ2.DefaultView
            lngROW_NUMBER = lngROW_NUMBER + 1
            drv.Item("PHASE_ORDER") = lngROW_NUMBER
        Next

    End Sub


    ''' <summary>
    ''' Validates and stores the phase being edited, then works in this order: it renames TIMECLOCK
    ''' entries for a renamed project, renames TIMECLOCK entries for renamed phases under the new
    ''' project name, inserts or updates the project row, and finally saves all phase rows. The
    ''' project rename runs first because the phase updates match on the new name. For example, if
    ''' Alpha is renamed Beta and phase Design becomes Layout, Alpha rows move to Beta first and
    ''' then Beta/Design rows are matched.
    ''' </summary>
    Private Sub cmdSAVE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSAVE.Click
    Dim L_POS As Long
    Dim da_cb As OleDb.OleDbCommandBuilder
    Dim dt As DataTable

        If lblCONTACT_ID.Text = -1 Then
            MsgBox("Please select a Contact!")
            Exit Sub

        ElseIf txtPROJECT.Text.Trim = "" Then
            MsgBox("Please enter a project name!")
            Exit Sub
        End If


        ' Kept so that the branches below know whether the project already existed when Save was
        ' pressed; 0 means "<New>".
        L_POS = dbcPROJECTS.SelectedIndex

        cmdADD_CLICK_SAVE()

        'IF CHANGING ITEM_NAME and the Item_Name is not a BLANK LINE 
        dt = New DataTable
        If L_POS > 0 And txtPROJECT.Text.Trim <> "" Then
      If FN(txtRENAMED_PROJECT.Text) = "" Then 'DO NOTHING 
      Else
        If txtRENAMED_PROJECT.Text <> txtPROJECT.Text Then
          SQL = "UPDATE TIMECLOCK SET PROJECT='" & Replace(txtPROJECT.Text, "'", "''") & "' WHERE CONTACT_ID=" & lblCONTACT_ID.Text
          SQL = SQL & " AND PROJECT='" & Replace(txtRENAMED_PROJECT.Text, "'", "''") & "'"
          dt.Clear()
          da.SelectCommand.Connection.ConnectionString = g_database_name
          da.SelectCommand.CommandText = SQL
          ' Fill is used here only to run the UPDATE; no rows come back into dt.
          da.Fill(dt)
        End If
      End If
        End If
      'THIS CHECKS RENAMED PHASE
      For Each dr In dtTCPROJ2.Rows
        ' Fields of a deleted row can't be read, so deleted rows are skipped. A blank
        ' RENAMED_PHASE means the phase was added in this session.
        If dr.RowState = DataRowState.Deleted Then Continue For
        If FN(dr.Item("RENAMED_PHASE")).ToString.Trim = "" Then Continue For
        If dr.Item("PROJECT_PHASE") <> dr.Item("RENAMED_PHASE") Then

          SQL = "UPDATE TIMECLOCK SET PROJECT_PHASE='" & Replace(dr.Item("PROJECT_PHASE").ToString, "'", "''") & "' WHERE CONTACT_ID=" & lblCONTACT_ID.Text
          SQL = SQL & " AND PROJECT='" & Replace(txtPROJECT.Text, "'", "''") & "' AND PROJECT_PHASE='" & Replace(dr.Item("RENAMED_PHASE").ToString, "'", "''") & "'"

          dt.Clear()
          da.SelectCommand.Connection.ConnectionString = g_database_name
          da.SelectCommand.CommandText = SQL
          da.Fill(dt)
          ' Cleared so that a second Save doesn't repeat the same rename.
          dr.Item("RENAMED_PHASE") = ""


        End If
      Next
        'Update Project Items -- not here!


        ' AND PROJECT:
        'update PROJECT_NAME
        SQL = "SELECT * FROM TIMECLOCK_PROJECTS WHERE CONTACT_ID = -1"
        ' This query is used only so the command builder below can derive the insert and update
        ' commands for TIMECLOCK_PROJECTS from it.
        da.SelectCommand.Connection.ConnectionString = g_database_name
        da.SelectCommand.CommandText = SQL
        ' Index 0 adds a new project row; any other index edits row index - 1 in place.
        If dbcPROJECTS.SelectedIndex = 0 Then
        dr = dtTCPROJ.NewRow()
        dr.Item("CONTACT_ID") = lblCONTACT_ID.Text
        dr.Item("PROJECT") = txtPROJECT.Text
        dr.Item("PROJECT_COST") = CDbl(txtPROJECT_COST.Text)
      dr.Item("RENAMED_PROJECT") = txtPROJECT.Text
        dtTCPROJ.Rows.Add(dr)

        Else  'EXISTING ROW
        dr = dtTCPROJ.Rows(dbcPROJECTS.SelectedIndex - 1)
        dr.Item("CONTACT_ID") = lblCONTACT_ID.Text
        dr.Item("PROJECT") = txtPROJECT.Text
        dr.Item("PROJECT_COST") = CDbl(txtPROJECT_COST.Text)
      dr.Item("RENAMED_PROJECT") = ""  ''RETURN TO NORMAL!
    End If

    ' The builder generates the commands from the current SELECT when da.Update needs them.
    da_cb = New OleDb.OleDbCommandBuilder(da)
    da.Update(dtTCPROJ)
      'finally we need to save the TC_PROJECT_ITEMS
      ' Now pointed at TIMECLOCK_PROJECT_PHASES so the phase rows are saved to that table.
      SQL = "SELECT * FROM TIMECLOCK_PROJECT_PHASES WHERE CONTACT_ID = -1"
      da.SelectCommand.Connection.ConnectionString = g_database_name
      da.SelectCommand.CommandText = SQL
      Dim da_cb_phases As OleDbCommandBuilder = New OleDbCommandBuilder(da)

      ' A new project has no name as loaded: its phases may have been added before the name was
      ' typed, so they take it here too.
      If FN(txtRENAMED_PROJECT.Text) = "" And L_POS > 0 Then 'DO NOTHING 
      Else
        ' For a new project txtRENAMED_PROJECT is cleared on load, so it differs from the typed
        ' name and the phases take that name; for an existing project this happens only on a
        ' rename.
        If txtRENAMED_PROJECT.Text <> txtPROJECT.Text Then
          'UPDATE PROJECT NAME!
      For Each dr In dtTCPROJ2.Rows
        If dr.RowState = DataRowState.Deleted Then Continue For
        dr.Item("PROJECT") = txtPROJECT.Text
      Next
        End If
      End If
      ' Sends the phase adds, edits and deletions, including rows marked by Remove.
      da.Update(dtTCPROJ2)


    ' The project list is reloaded so that a new or renamed project appears in the dropdown.
    Application.DoEvents()
    g_project = txtPROJECT.Text
    Call TC_PROJECTS_REFRESH()
        CLEAR_SCREEN()
    End Sub

  ''' <summary>
  ''' Resets the phase edit boxes for a new, empty phase (lblPOS -1) and puts the project name back
  ''' as the dropdown's text.
  ''' </summary>
  Private Sub CLEAR_SCREEN()

    lblPOS.Text = -1
    dbcPROJECTS.Text = txtPROJECT.Text
    txtPROJECT_PHASE.Text = ""
    chkPHASE_COMPLETE.Checked = False
    chkPHASE_PAID.Checked = False
    txtCOST.Text = "0.00"
    txtRENAMED_PHASE.Text = ""

    txtRATE.Text = "0.00"
    txtEST_HOURS.Text = "0"
    txtNOTES.Text = ""
  End Sub

    ''' <summary>
    ''' Deletes the project and its phases, but only when no TIMECLOCK entry still uses the project
    ''' name and only after a Yes/No confirmation. The deletes run through Fill, which executes them
    ''' without returning rows.
    ''' </summary>
    Private Sub cmdDELETE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDELETE.Click

    Dim dt As DataTable
    If lblCONTACT_ID.Text = -1 Then
      MsgBox("Please select a Contact!")
      Exit Sub
    End If
    dt = New DataTable
    SQL = "SELECT * FROM TIMECLOCK WHERE CONTACT_ID=" & lblCONTACT_ID.Text
        SQL = SQL & " AND PROJECT='" & Replace(txtPROJECT.Text, "'", "''") & "'"
        dt.Clear()
        da.SelectCommand.Connection.ConnectionString = g_database_name
        da.SelectCommand.CommandText = SQL
        da.Fill(dt)

        If dt.Rows.Count > 0 Then
            MsgBox("Cannot Delete Project!  Items Exist for this Project")
            Exit Sub
        Else
            Select Case MsgBox("Delete this project?", MsgBoxStyle.YesNo, "")
                Case MsgBoxResult.No
                    Exit Sub
                ' A Yes answer falls through to the deletes below.
                Case MsgBoxResult.Yes

            End Select


            SQL = "DELETE FROM TIMECLOCK_PROJECTS WHERE CONTACT_ID=" & lblCONTACT_ID.Text
            SQL = SQL & " AND PROJECT='" & Replace(txtPROJECT.Text, "'", "''") & "'"
            dt.Clear()
            da.SelectCommand.Connection.ConnectionString = g_database_name
            da.SelectCommand.CommandText = SQL
            da.Fill(dt)

            SQL = "DELETE FROM TIMECLOCK_PROJECT_PHASES WHERE CONTACT_ID=" & lblCONTACT_ID.Text
            SQL = SQL & " AND PROJECT='" & Replace(txtPROJECT.Text, "'", "''") & "'"
            dt.Clear()
            da.SelectCommand.Connection.ConnectionString = g_database_name
            da.SelectCommand.CommandText = SQL
            da.Fill(dt)


            MsgBox("Project Deleted!")
            TC_PROJECTS_REFRESH()
            ' Selecting "<New>" clears the form, because the deleted project is gone from the
            ' reloaded list.
            dbcPROJECTS.SelectedIndex = 0

        End If

    End Sub

    ''' <summary>
    ''' Escape closes the form from any control; other keys go to the normal handling.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        'process esc = close form
        Select Case msg.WParam.ToInt32()
            Case Keys.Escape
                Call Me.Close()
                Return True
            Case Else
                Return MyBase.ProcessCmdKey(msg, keyData)
        End Select
    End Function
  Private Sub dgPROJECT_PHASES_Navigate(ByVal sender As Object, ByVal ne As System.Windows.Forms.NavigateEventArgs) Handles dgPROJECT_PHASES.Navigate
    Exit Sub
  End Sub

    ''' <summary>
    ''' Keeps lblPOS in step with the grid's current row and copies that phase into the edit boxes.
    ''' A row of -1 means there is no current row, and the boxes are then blanked for a new phase.
    ''' The loaded name also goes into txtRENAMED_PHASE. A value that won't convert, such as a null
    ''' cost, is reported, and the boxes after it keep their old contents.
    ''' </summary>
    Private Sub dgPROJECT_PHASES_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgPROJECT_PHASES.CurrentCellChanged
        Dim l_currentrow As Long
        lblPOS.Text = dgPROJECT_PHASES.CurrentRowIndex
        Try
            l_currentrow = dgPROJECT_PHASES.CurrentRowIndex
            If l_currentrow = -1 Then
                txtPROJECT_PHASE.Text = ""
                txtCOST.Text = 0
                txtRATE.Text = 0
                txtNOTES.Text = ""
                txtPROJECT_PHASE.Focus()
                Exit Sub
            End If
      Dim drv As DataRowView = Me.dtTCPROJ2.DefaultView.Item(l_currentrow)
    With drv

        txtPROJECT_PHASE.Text = FN(.Item("PROJECT_PHASE"))
            txtEST_HOURS.Text = .Item("est_hours")
        txtCOST.Text = Format(CDbl(.Item("COST")), "#####0.00")
        txtRATE.Text = Format(CDbl(.Item("RATE")), "#####0.00")
        txtNOTES.Text = FN(.Item("NOTES"))
        chkPHASE_COMPLETE.Checked = .Item("PHASE_COMPLETE")
        chkPHASE_PAID.Checked = .Item("PHASE_PAID")
    End With
            txtRENAMED_PHASE.Text = FN(drv.Item("PROJECT_PHASE"))
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Moves the current phase up one place by swapping its PHASE_ORDER with the row above, then
    ''' rebinds and keeps the moved phase selected. This relies on the view being sorted by
    ''' PHASE_ORDER, which REFRESH_PROJECT_PHASES sets.
    ''' </summary>
    Private Sub cmdUP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUP.Click
        '' PUSH UP
        Dim LNG_CNT As Long = dtTCPROJ2.DefaultView.Count
        Dim LNG_CRC As Long = dgPROJECT_PHASES.CurrentRowIndex
        Dim LNG_POS As Long
        '' FORCE THE ARRAY TO BE IN ORDER!!
        If LNG_CNT > 0 Then
            ' Renumbers the rows 1..n so the orders are distinct before the swap.
            For LNG_POS = 0 To LNG_CNT - 1
                dtTCPROJ2.DefaultView.Item(LNG_POS).Item("PHASE_ORDER") = LNG_POS + 1
            Next
        End If

        ' Nothing moves when the current row is row 0 or there is no current row (-1).
        If LNG_CRC <= 0 Then Exit Sub
        ''IF 'AT THE TOP , CANNOT PUSH UP
        Dim SAV_CURR As Long
        ' The view re-sorts on each change. For example, with A,B,C numbered 1,2,3 and C current,
        ' C set to -10000 gives C,A,B; index 2 is now B and gets 3; C, now at index 0, gets 2,
        ' which gives A,C,B.
        SAV_CURR = dtTCPROJ2.DefaultView.Item(LNG_CRC).Item("PHASE_ORDER")
        dtTCPROJ2.DefaultView.Item(LNG_CRC).Item("PHASE_ORDER") = -10000
        dtTCPROJ2.DefaultView.Item(LNG_CRC).Item("PHASE_ORDER") = SAV_CURR
        dtTCPROJ2.DefaultView.Item(0).Item("PHASE_ORDER") = SAV_CURR - 1
        REFRESH_PROJECT_PHASES()
        dgPROJECT_PHASES.CurrentRowIndex = LNG_CRC - 1

    End Sub


    ''' <summary>
    ''' Moves the current phase down one place by the same re-sorting swap with the row below, then
    ''' rebinds and keeps the moved phase selected.
    ''' </summary>
    Private Sub cmdDN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDN.Click

        '' PUSH DOWN
        Dim LNG_CNT As Long = dtTCPROJ2.DefaultView.Count
        Dim LNG_CRC As Long = dgPROJECT_PHASES.CurrentRowIndex
        Dim LNG_POS As Long
        '' FORCE THE ARRAY TO BE IN ORDER!!
        If LNG_CNT > 0 Then
            For LNG_POS = 0 To LNG_CNT - 1
                dtTCPROJ2.DefaultView.Item(LNG_POS).Item("PHASE_ORDER") = LNG_POS + 1
            Next
        End If

        ' The last row can't move down, and a single phase has nowhere to go.
        If LNG_CRC >= LNG_CNT - 1 Then Exit Sub
        If LNG_CNT < 2 Then Exit Sub
        ''IF 'AT THE BOTTOM END
        Dim SAV_CURR As Long
        ' For example, with A,B,C numbered 1,2,3 and A current, A set to 1000000 moves it to the
        ' end, giving B,C,A; index 0 is now B and gets 1; A, now last, gets 2, which gives B,A,C.
        SAV_CURR = dtTCPROJ2.DefaultView.Item(LNG_CRC).Item("PHASE_ORDER")
        dtTCPROJ2.DefaultView.Item(LNG_CRC).Item("PHASE_ORDER") = 1000000
        dtTCPROJ2.DefaultView.Item(LNG_CRC).Item("PHASE_ORDER") = SAV_CURR
        dtTCPROJ2.DefaultView.Item(LNG_CNT - 1).Item("PHASE_ORDER") = SAV_CURR + 1
        REFRESH_PROJECT_PHASES()
        dgPROJECT_PHASES.CurrentRowIndex = LNG_CRC + 1

    End Sub

    ''' <summary>
    ''' Shows a modal dialog and reads g_contact_id afterwards. A value of -1 leaves the form as it
    ''' was; otherwise that contact's projects are loaded and the first one is selected.
    ''' </summary>
    Private Sub cmdSELECTCUST_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSELECTCUST.Click
        'select customer and refresh project items
        Dim MyForm As frmSELECTCONTACT
        MyForm = New frmSELECTCONTACT
        MyForm.ShowDialog()
        MyForm.Dispose()
        If g_contact_id <> -1 Then
      lblCONTACT_ID.Text = g_contact_id
      Call TC_PROJECTS_REFRESH()

      If dbcPROJECTS.Items.Count > 1 Then
        dbcPROJECTS.SelectedIndex = 1
      Else
        dbcPROJECTS.SelectedIndex = 0

      End If
        End If
    End Sub

    ''' <summary>
    ''' CurrentCellChanged fires only when the cell changes, so a click on the current row reloads
    ''' its values through the same handler.
    ''' </summary>
    Private Sub dgPROJECT_PHASES_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgPROJECT_PHASES.Click
        dgPROJECT_PHASES_CurrentCellChanged(sender, e)
    End Sub

    ''' <summary>
    ''' Cost is recomputed as hours times rate, e.g. 4 and 25.00 give 100. If either box isn't a
    ''' number, the conversion throws and the cost keeps its old value.
    ''' </summary>
    Private Sub txtRATE_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRATE.LostFocus

        Try
            txtCOST.Text = CDbl(txtEST_HOURS.Text) * CDbl(txtRATE.Text)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' g_form_quote_btf is a one-shot request: it is cleared before the form is brought to the
    ''' front, so each request takes effect only once.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ''''''ADDED TO BRING CLOSE BUTTON TO FRONT - BECAUSE IT GOES BACK TO BACK AFTER ACTIVATING ANOTHER SCREEN

        If g_form_quote_btf = True Then
            g_form_quote_btf = False
            BringToFront()
        End If

    End Sub


''' <summary>
''' Works with HandleCreated below: a modeless instance sets g_form_quote when its window is created
''' and clears it when disposed, while a modal one leaves the flag alone.
''' </summary>
Private Sub frmTIMECLOCK_PROJECTS_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Disposed
    If Modal <> True Then g_form_quote = False
End Sub

Private Sub frmTIMECLOCK_PROJECTS_HandleCreated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.HandleCreated
    If Modal <> True Then g_form_quote = True
End Sub
End Class
