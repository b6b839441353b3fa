' Records clock-in and clock-out entries in the TIMECLOCK table for the contact shown in
' lblCONTACT_ID and keeps the form's grid and totals in step with them. CLOCK_IN inserts a new row
' whose PROJECT_PHASE is "<open>", and CLOCK_OUT completes the last row of dtTIMECLOCK with end
' time, phase, text, rate and hours. Both write through da, using an OleDbCommandBuilder built
' from whatever SELECT was last put in its command text, then call REFRESH_LIST(True).
' REFRESH_LIST rebuilds dtTIMECLOCK from the TIMECLOCK_SQL text and calls REFRESH_TOTALS. Every
' query reassigns da's connection string and command text first, and f_sql remembers the last list
' query so unchanged selections are not reloaded.
Imports JOBTRACK.basMAIN
Imports JOBTRACK.basLIBRARY
Imports JOBTRACK.basDEMO

Partial Friend Class frmTIMECLOCK
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Refuses to start when no project is chosen, when the demo limit is reached, or when any
    ''' "&lt;open&gt;" row exists, then inserts the new open row and reloads the list.
    ''' </summary>
    Private Sub CLOCK_IN()

        'REQUIRE A VALID PROJECT

        If cboPROJECT.Text = "" Then
            MsgBox("Please select a project!")
            Exit Sub
        End If

        'DEMO RULES

        If g_demo = True Then
            ' In demo mode the whole table is counted, so the limit applies to all entries, not
            ' just this contact's.
            Dim l_sql As String = "SELECT COUNT(*) AS CNT FROM TIMECLOCK"
            dt.Clear()
            da.SelectCommand.Connection.ConnectionString = g_database_name
            da.SelectCommand.CommandText = l_sql
            da.Fill(dt)

            ' With 5 rows already stored the sixth clock-in is refused; with 4 it goes ahead.
            If dt.Rows(0)("CNT") >= 5 Then
                MsgBox("Only 5 entries are allowed in this demo!")
                Exit Sub
            End If
        End If

        'IS a project already open

        Dim l_sql0 = "SELECT * FROM TIMECLOCK WHERE PROJECT_PHASE = '<open>'"

        ' The search is not filtered by contact, so an open entry anywhere in TIMECLOCK blocks
        ' clocking in.
        dt.Clear()
        da.SelectCommand.Connection.ConnectionString = g_database_name
        da.SelectCommand.CommandText = l_sql0
        da.Fill(dt)

        If dt.Rows.Count > 0 Then
            MsgBox("Must Clock Out before you can clock in again", MsgBoxStyle.OkOnly, "")
            REFRESH_LIST()
            Exit Sub
        End If

        'FIGURE out next work_id

        Dim l_sql1 = "SELECT MAX(WORK_ID) AS WID FROM TIMECLOCK"
        ' The next WORK_ID is the table's highest plus one, so ids keep rising even if the list
        ' shows only some rows.
        dt.Clear()
        da.SelectCommand.Connection.ConnectionString = g_database_name
        da.SelectCommand.CommandText = l_sql1
        da.Fill(dt)

        dr = dt.Rows(0)

        Dim l_wid As Long
        ' MAX over an empty table returns NULL, which starts numbering at 1.
        If IsDBNull(dr("WID")) Then
            l_wid = 1
        Else
            l_wid = dr("WID") + 1
        End If

        'NEW RECORD IS STARTED FROM EMPTY RECORD

        Dim l_sql2 = "SELECT * FROM TIMECLOCK WHERE WORK_ID = -1"

        'NEW START TIME

        Dim l_today As Date = Now
        txtDATE_WORKED.Text = Format(l_today, "M/dd/yyyy")
        txtTIME_START.Text = ROUNDTIME(Format(l_today, "hh:mm tt"))

        ' This SELECT is not filled; it only gives the command builder below the TIMECLOCK table
        ' to build its INSERT from.
        da.SelectCommand.Connection.ConnectionString = g_database_name
        da.SelectCommand.CommandText = l_sql2
        dr = dtTIMECLOCK.NewRow
        dr("WORK_ID") = l_wid
        dr("CONTACT_ID") = lblCONTACT_ID.Text
        dr("COMPANY") = lblCOMPANY.Text
        dr("PROJECT") = cboPROJECT.Text

        'Open Project marker

        dr("PROJECT_PHASE") = "<open>"
        ' Placeholder that stays until CLOCK_OUT recomputes WORK_TIME with GET_WORK_TIME.
        dr("WORK_TIME") = "XXXXX"

        'Worked date

        dr("DATE_WORKED") = txtDATE_WORKED.Text
        dr("DATE_DOW") = Format(l_today, "ddd")

        'New start time

        dr("TIME_START") = ROUNDTIME(Format(l_today, "hh:mm tt"))

        'No end time yet
        dr("TIME_END") = ""

        'Default our current rate per hour

        dr("RATE_PER_HOUR") = lblSUMM_PHASE_RATE.Text

        'Not billed yet

        dr("BILLED") = "N"

        'init with hours of 0

        dr("HOURS") = 0

        'not invoice yet

        dr("INVNO") = 0

        ' Mono's DataGrid fails when a row comes into an empty list it shows, so it lets go meanwhile.
        DataGrid1.DataSource = Nothing
        ' The row is added in the Added state, so da.Update below writes it as an INSERT.
        dtTIMECLOCK.Rows.Add(dr)
        DataGrid1.DataSource = dtTIMECLOCK
        DataGrid1.CurrentRowIndex = dtTIMECLOCK.Rows.Count - 1

        'Set the build command

        Dim l_cmd As New System.Data.OleDb.OleDbCommandBuilder(da)

        'update the database

        da.Update(dtTIMECLOCK)

        ' REFRESH_LIST overwrites cboPROJECT.Text from the reloaded rows, so the chosen project is
        ' saved here and put back afterwards.
        Dim l_project As String = cboPROJECT.Text

        'reload data from database refresh datatable

        REFRESH_LIST(True)

        'go to the last row

        If dtTIMECLOCK.Rows.Count > 0 Then DataGrid1.CurrentRowIndex = dtTIMECLOCK.Rows.Count - 1
        cboPROJECT.Text = l_project

        '----------------------------------------------------'
        ' Move cursor (focus) to work completed... (if poss) '
        '----------------------------------------------------'
        Try
            ' Any error from setting focus is ignored so the clock-in still completes.
            txtWORK_COMPLETED.Focus()
        Catch : End Try

    End Sub

    ''' <summary>
    ''' Returns True once the last row of dtTIMECLOCK is written back. It returns False when the
    ''' user cancels, when no project is set, or when the list has no rows, which ends without a
    ''' message.
    ''' </summary>
    Private Function CLOCK_OUT(ByVal p_switch As Boolean) As Boolean

        'REQUIRE A VALID PROJECT

        If Trim(cboPROJECT.Text) = "" Or Trim(cboPROJECT.Text) = "<open>" Then
            MsgBox("You must select a project.", vbOKOnly, "Msg")
            CLOCK_OUT = False
            cboPROJECT.Focus()
            REFRESH_LIST()
            Exit Function
        End If

        If dtTIMECLOCK.Rows.Count = 0 Then
            Exit Function
        End If

        ' The entry closed is always the last row of the current list, whichever row is selected
        ' in the grid.
        Dim l_wid As Long = dtTIMECLOCK.Rows(dtTIMECLOCK.Rows.Count - 1)("WORK_ID")

        'REQUIRE THAT WORK COMPLETED BE USED

        If Trim(txtWORK_COMPLETED.Text) = "" Then
            Dim l_result As MsgBoxResult
            Dim l_msg As String

            ' SPIT UP QUESTION
            l_msg = "You have not entered a work completed, clock out anyway?"

            ' Any answer but Yes puts the cursor back in the work-completed box and returns False.
            l_result = MsgBox(l_msg, MsgBoxStyle.YesNo, "")

            If l_result <> MsgBoxResult.Yes Then
                txtWORK_COMPLETED.Focus()
                CLOCK_OUT = False
                Exit Function
            End If
        End If

        '--------------------------------------------'
        ' verify that we are not clocking out twice. '
        '--------------------------------------------'

        Dim l_re_clockout = False

        'CHECK IF WE HAVE ALREADY CLOCKED OUT

        l_wid = dtTIMECLOCK.Rows(dtTIMECLOCK.Rows.Count - 1)("WORK_ID")

        dr = dtTIMECLOCK.Rows(dtTIMECLOCK.Rows.Count - 1)
        If Trim(FN(dr("TIME_END"))) <> "" Then
            ' Answering Yes keeps l_re_clockout False, so the end time and hours are overwritten
            ' again. Answering No and then Yes to the second question updates only the
            ' work-completed text. Answering No twice returns False.
            If MsgBox("You have already clocked out! Would you like to re-clock out?", MsgBoxStyle.YesNo, "") <> MsgBoxResult.Yes Then
                Dim l_result As MsgBoxResult

                l_result = MsgBox("Update Work Completed?", MsgBoxStyle.YesNo, "")
                If l_result <> MsgBoxResult.Yes Then
                    CLOCK_OUT = False
                    Exit Function
                End If

                l_re_clockout = True
            End If
        End If

        Dim l_now As Date = Now
        ' Only when the last row is the entry shown in lblWORK_ID are its end time, project,
        ' phase, text, rate and hours overwritten, or only its text when the user chose to update
        ' just that. Otherwise only WORK_TIME is recomputed below.
        If l_wid = lblWORK_ID.Text And Not l_re_clockout Then
            txtTIME_END.Text = ROUNDTIME(Format(l_now, "hh:mm tt"))
        End If

        ' WORK_ID is numeric and joined in directly. This SELECT is what the command builder uses
        ' to build the UPDATE.
        Dim l_sql As String = "SELECT * FROM TIMECLOCK WHERE WORK_ID = " & l_wid

        da.SelectCommand.Connection.ConnectionString = g_database_name
        da.SelectCommand.CommandText = l_sql

        dr = dtTIMECLOCK.Rows(dtTIMECLOCK.Rows.Count - 1)

        Dim l_start As String
        Dim l_end As String

        l_start = dr("TIME_START")
        ' l_end comes from the same l_now as txtTIME_END, so the stored end time and the shown one
        ' agree.
        l_end = ROUNDTIME(Format(l_now, "hh:mm tt"))

        If l_wid = lblWORK_ID.Text And l_re_clockout Then
            dr("WORK_COMPLETED") = txtWORK_COMPLETED.Text
        ElseIf l_wid = lblWORK_ID.Text Then
            dr("TIME_END") = TOAMPM(l_end)
            dr("PROJECT") = cboPROJECT.Text
            dr("PROJECT_PHASE") = cboPROJECT_PHASE.Text
            dr("WORK_COMPLETED") = txtWORK_COMPLETED.Text
            dr("RATE_PER_HOUR") = lblSUMM_PHASE_RATE.Text
            ' For example, a start of "11:00 PM" and an end of "01:30 AM" store 2.5 hours, because
            ' GET_HOURS_WORKED wraps past midnight.
            dr("HOURS") = GET_HOURS_WORKED(l_start, l_end)
        End If

        ' WORK_TIME is recomputed on every path, even when the row's other fields are left alone.
        dr("WORK_TIME") = GET_WORK_TIME(dr("DATE_WORKED"), l_start)

        'Set the build command

        Dim l_cmd As New System.Data.OleDb.OleDbCommandBuilder(da)

        'update the database

        da.Update(dtTIMECLOCK)

        'reload dataset

        If p_switch = False Then
            ' When p_switch is True the list, grid position and project text are not reloaded
            ' after the update.
            Dim l_project As String = cboPROJECT.Text

            'reload data from database refresh datatable

            REFRESH_LIST(True)

            DataGrid1.CurrentRowIndex = dtTIMECLOCK.Rows.Count - 1
            cboPROJECT.Text = l_project
        End If

        CLOCK_OUT = True
    End Function

    ''' <summary>
    ''' Returns the hours between two time strings, rounded to four decimals. An end earlier than
    ''' the start is taken as the next day.
    ''' </summary>
    Function GET_HOURS_WORKED(ByVal p_ts As String, ByVal p_te As String) As Double
        Dim l_minute_start As Double
        Dim l_minute_end As Double
        Dim l_hours As Double

        l_minute_start = GET_MINUTE(p_ts)
        l_minute_end = GET_MINUTE(p_te)

        If l_minute_end < l_minute_start Then
            ' GET_MINUTE("23:59") + 1 is 1440, the minutes in a day. A start at minute 1380 and an
            ' end at minute 90 give (90 + 60) / 60 = 2.5.
            l_hours = (l_minute_end + ((GET_MINUTE("23:59") + 1 - l_minute_start))) / 60
        Else
            l_hours = (l_minute_end - l_minute_start) / 60
        End If

        ' For example, 20 minutes is 0.333333 hours, and Int(3333.33 + 0.5) / 10000 gives 0.3333.
        GET_HOURS_WORKED = Int((l_hours * 10000) + 0.5) / 10000

    End Function

    ''' <summary>
    ''' Converts a time string to minutes after midnight, so "2:15 PM" gives 14 * 60 + 15 = 855.
    ''' Seconds and any date part are dropped.
    ''' </summary>
    Function GET_MINUTE(ByVal p_time As String) As Long
        Dim l_time As Date
        Dim l_hour As Integer
        Dim l_min As Integer

        Try
            l_time = CDate(p_time)
            l_hour = l_time.Hour
            l_min = l_time.Minute

            GET_MINUTE = (l_hour * 60) + l_min
        Catch ex As Exception
            ' An unparseable time shows the error and counts as minute 0, so the hours are still
            ' computed from midnight.
            MsgBox(ex.Message)
            GET_MINUTE = 0
        End Try

    End Function

    ''' <summary>
    ''' Restores the form to the contact and project of the entry with the highest WORK_ID. When the
    ''' table is empty, nothing is set.
    ''' </summary>
    Private Function LOAD_ENTRY() As Boolean

        'GET LAST ITEM...
        Dim l_sql As String
        ' The subquery picks the single newest entry across all contacts.
        l_sql = "SELECT * FROM TIMECLOCK WHERE WORK_ID  = (SELECT MAX(WORK_ID) FROM TIMECLOCK)"
        data1.Clear()
        da.SelectCommand.Connection.ConnectionString = g_database_name
        da.SelectCommand.CommandText = l_sql
        da.Fill(data1)

        Dim l_project As String

        If data1.Rows.Count > 0 Then
            dr = data1.Rows(0)
            lblCONTACT_ID.Text = dr("CONTACT_ID")
            l_project = dr("PROJECT")
            lblCOMPANY.Text = dr("COMPANY")

            'load contact to get company etc.
            lblHRFOR.Text = lblCOMPANY.Text

            'WE SET CONTACT_ID ABOVE

            LOAD_CONTACT(CLng(lblCONTACT_ID.Text))

            ' LOAD_PROJECTS clears the combo's items, so the saved project text is set only after
            ' it runs.
            LOAD_PROJECTS()
            cboPROJECT.Text = l_project
        End If

    End Function

    ''' <summary>
    ''' Fills cboPROJECT with the projects stored for the current contact and empties the phase
    ''' list, since the phases depend on the project chosen.
    ''' </summary>
    Private Sub LOAD_PROJECTS()
        Dim dr As System.Data.DataRow
        Dim l_sql As String

        l_sql = "SELECT *  FROM TIMECLOCK_PROJECTS WHERE CONTACT_ID = ? ORDER BY PROJECT"
        dtPROJECT.Clear()
        da.SelectCommand.Connection.ConnectionString = g_database_name
        da.SelectCommand.CommandText = l_sql
        ' OleDb matches "?" placeholders by position. Parameters are cleared before and after so
        ' the later queries on the same command, which have no placeholders, do not carry these
        ' values.
        da.SelectCommand.Parameters.Clear()
        da.SelectCommand.Parameters.AddWithValue("?", CLng(lblCONTACT_ID.Text))
        Try
            da.Fill(dtPROJECT)
        Finally
            da.SelectCommand.Parameters.Clear()
        End Try

        cboPROJECT.Items.Clear()
        For Each dr In dtPROJECT.Rows
            cboPROJECT.Items.Add(FN(dr("PROJECT")))
        Next

        ' Phases from a previously chosen project are dropped until LOAD_PROJECT_PHASES runs
        ' again.
        cboPROJECT_PHASE.Items.Clear()

    End Sub

    ''' <summary>
    ''' Fills cboPROJECT_PHASE with the current project's phases in PHASE_ORDER.
    ''' </summary>
    Private Sub LOAD_PROJECT_PHASES()
        Dim l_sql As String

        l_sql = "SELECT * FROM TIMECLOCK_PROJECT_PHASES WHERE CONTACT_ID = ?"
        l_sql = l_sql & " AND PROJECT=? ORDER BY PHASE_ORDER"

        dtPROJECT_PHASES.Clear()
        da.SelectCommand.Connection.ConnectionString = g_database_name
        da.SelectCommand.CommandText = l_sql
        da.SelectCommand.Parameters.Clear()
        da.SelectCommand.Parameters.AddWithValue("?", CLng(lblCONTACT_ID.Text))
        ' Parameters must be added in placeholder order, CONTACT_ID first and then PROJECT.
        da.SelectCommand.Parameters.AddWithValue("?", cboPROJECT.Text)
        Try
            da.Fill(dtPROJECT_PHASES)
        Finally
            da.SelectCommand.Parameters.Clear()
        End Try

        cboPROJECT_PHASE.Items.Clear()
        For Each dr In dtPROJECT_PHASES.Rows
            cboPROJECT_PHASE.Items.Add(FN(dr("PROJECT_PHASE")))
        Next

    End Sub

    ''' <summary>
    ''' Reloads dtTIMECLOCK and rebinds the grid. Unless force is True, it skips the reload when the
    ''' SQL is unchanged. With p_work_id it selects that entry, otherwise the last row and resets
    ''' the project combos. Any exception is swallowed, so a failed load leaves the form as it was
    ''' at that point.
    ''' </summary>
    Private Sub REFRESH_LIST(Optional ByVal force As Boolean = False, Optional ByVal p_work_id As Long = -1)
        Try
            Dim dr As System.Data.DataRow

            If IsDBNull(lblCONTACT_ID.Text) Then
                Exit Sub
            End If

            ' Without a contact there is no list to load; CLng would also fail on empty text.
            If lblCONTACT_ID.Text = "" Then
                Exit Sub
            End If

            Application.DoEvents()

            Dim l_key As String
            ' The checks run in order, so if several options were checked, WEEK would win. If none
            ' is checked, l_key stays Nothing.
            If optALL.Checked = True Then
                l_key = "ALL"
            End If

            If optDATERANGE.Checked = True Then
                l_key = "DATERANGE"
            End If

            If optWEEK.Checked = True Then
                l_key = "WEEK"
            End If

            Dim l_sql As String
            l_sql = TIMECLOCK_SQL(CLng(lblCONTACT_ID.Text), l_key, chkFILTERBYPROJECT.Checked, cboPROJECT.Text, cboPROJECT_PHASE.Text, txtDATEFROM.Text, txtDATETO.Text, False)

            If force = False Then

                'do not reload if the selection has not changed
                If f_sql = l_sql Then
                    Exit Sub
                End If

            End If

            'reload dataset

            'CLEAR OUT LIST OF TIMESHEET FOR THIS CONACT
            'NOTE: WE HAVE TO CLEAR OUT DATAGRID OTHERWISE WONT GET RID OF COLUMN LAYOUT

            If p_work_id <> -1 Then
                DataGrid1.DataSource = New System.Data.DataTable
                DataGrid1.Refresh()
            End If

            'create sql on master selection criteria (BASED ON CONTACT_ID)

            ' Mono's DataGrid fails when the list it shows is emptied and filled, so it lets go meanwhile.
            DataGrid1.DataSource = Nothing
            ' Clearing the columns lets Fill rebuild the schema from whatever columns the new
            ' query returns.
            dtTIMECLOCK.Columns.Clear()
            dtTIMECLOCK.Clear()
            da.SelectCommand.Connection.ConnectionString = g_database_name
            da.SelectCommand.CommandText = l_sql
            da.Fill(dtTIMECLOCK)
            ' f_sql is updated only after a successful fill, so a failed load is retried on the
            ' next call.
            f_sql = l_sql
            DataGrid1.DataSource = dtTIMECLOCK

            'jump to the last row based on selection criteria

            If p_work_id = -1 Then
                ' Not with no rows: Mono's DataGrid fails on -1 and then ignores every later row.
                If dtTIMECLOCK.Rows.Count > 0 Then DataGrid1.CurrentRowIndex = dtTIMECLOCK.Rows.Count - 1
            Else
                ' l_ctr counts rows to find the grid index of p_work_id. If that id is absent, the
                ' grid keeps its default row.
                Dim l_ctr As Long
                l_ctr = 0
                For Each dr In dtTIMECLOCK.Rows
                    If dr("WORK_ID") = p_work_id Then
                        DataGrid1.CurrentRowIndex = l_ctr
                        Exit For
                    End If
                    l_ctr = l_ctr + 1
                Next
            End If

            DataGrid1.Refresh()

            '---------------------------------------'
            ' resets the project and project_phase" '
            '---------------------------------------'
            If p_work_id = -1 Then
                If dtTIMECLOCK.Rows.Count > 0 Then
                    ' If the last row is still "<open>", the project comes from that row but the
                    ' phase from the row before it, since the open row's phase is only the marker.
                    If dtTIMECLOCK.Rows(dtTIMECLOCK.Rows.Count - 1)("PROJECT_PHASE") <> "<open>" Then
                        cboPROJECT.Text = dtTIMECLOCK.Rows(dtTIMECLOCK.Rows.Count - 1)("PROJECT")
                        cboPROJECT_PHASE.Text = dtTIMECLOCK.Rows(dtTIMECLOCK.Rows.Count - 1)("PROJECT_PHASE")
                    Else
                        If dtTIMECLOCK.Rows.Count > 1 Then
                            cboPROJECT.Text = dtTIMECLOCK.Rows(dtTIMECLOCK.Rows.Count - 1)("PROJECT")
                            cboPROJECT_PHASE.Text = dtTIMECLOCK.Rows(dtTIMECLOCK.Rows.Count - 2)("PROJECT_PHASE")
                        End If
                    End If
                End If
            End If

            ' Totals run after every reload, with no forced phase.
            REFRESH_TOTALS("")

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Shows hours for the list, for the date of the selected row and for one phase, plus their
    ''' amounts. p_projphase forces the phase; when it is blank, the selected row's phase is used.
    ''' </summary>
    Private Sub REFRESH_TOTALS(ByVal p_projphase As String)
        Dim l_row As Long
        Dim l_amount As Double

        l_row = DataGrid1.CurrentRowIndex
        ' Mono's DataGrid gives 0, not -1, for an empty list.
        If l_row >= dtTIMECLOCK.Rows.Count Then l_row = -1

        Dim l_date As Date = Today

        If l_row >= 0 Then
            'get the date from the current row
            l_date = dtTIMECLOCK.Rows(l_row)("DATE_WORKED")
        End If

        Dim l_projphase As String

        'force the given phase (if necessary)
        If dtTIMECLOCK.Rows.Count > 0 Then
            If p_projphase.Trim = "" Then
                l_projphase = dtTIMECLOCK.Rows(l_row)("PROJECT_PHASE")
            Else
                l_projphase = p_projphase
            End If
        Else
            l_projphase = "---   "
        End If

        If l_projphase = "<open>" Then
            If dtTIMECLOCK.Rows.Count > 1 Then
                ' An "<open>" phase is replaced by the phase of the row above the selected one, or
                ' "----" when there is only one row.
                l_projphase = dtTIMECLOCK.Rows(l_row - 1)("PROJECT_PHASE")
            Else
                l_projphase = "----"
            End If
        End If

        'SET THE DAY OF THE WEEK

        If Format(l_date, "M/dd/yyyy") = Format(Today, "M/dd/yyyy") Then
            lblcapDAY.Text = "Today:"
        Else
            lblcapDAY.Text = Format(l_date, "dddd") & ":"
        End If

        'SET THE PROJECT PHASE
        lblSUMM_PHASE.Text = l_projphase

        Dim l_rateperhr As Double
        Dim l_hours As Double
        Dim l_hours_today As Double
        Dim l_hours_phase As Double

        l_amount = 0
        l_hours = 0
        l_hours_today = 0
        l_hours_phase = 0

        For Each dr In dtTIMECLOCK.Rows

            l_rateperhr = dr("RATE_PER_HOUR")

            l_hours = l_hours + dr("HOURS")
            If Format(l_date, "M/dd/yyyy") = Format(dr("DATE_WORKED"), "M/dd/yyyy") Then
                l_hours_today = l_hours_today + dr("HOURS")
            End If

            If l_projphase = dr("PROJECT_PHASE") Then
                l_hours_phase = l_hours_phase + dr("HOURS")
            End If

            ' Each row's amount uses its own stored RATE_PER_HOUR, so past entries keep the rate
            ' they were saved with.
            l_amount = l_amount + (l_rateperhr * dr("HOURS"))
        Next

        ' Rounded to two decimals for display, so 7.3333 becomes Int(733.33 + 0.5) / 100 = 7.33.
        l_hours = Int((l_hours * 100) + 0.5) / 100
        l_hours_today = Int((l_hours_today * 100) + 0.5) / 100
        l_hours_phase = Int((l_hours_phase * 100) + 0.5) / 100

        Dim l_actualcost As Double

        ' Actual cost uses the current phase rate label, not the rates stored per row; for
        ' example, 7.33 hrs at 50 gives 366.5, shown as "$366.50".
        l_actualcost = l_hours_phase * lblSUMM_PHASE_RATE.Text
        l_actualcost = Int((l_actualcost * 100) + 0.5) / 100

        lblTOTAL_HOURS.Text = l_hours & " hrs"
        lblTOTAL_TODAY.Text = l_hours_today & " hrs"
        lblSUMM_PHASE_HOURS.Text = l_hours_phase & " hrs"
        lblSUMM_PHASE_ACTUAL_COST.Text = Format(l_actualcost, "$#####0.00")
        lblTOTALAMOUNT.Text = Format(l_amount, "$#####0.00")

    End Sub

    Private Sub datagrid_mydoubleclick(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Enter in the phase box moves straight to the work-completed text.
    ''' </summary>
    Private Sub cboPROJECT_PHASE_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles cboPROJECT_PHASE.KeyDown
        If eventArgs.KeyCode = System.Windows.Forms.Keys.Enter Then
            txtWORK_COMPLETED.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Splits the week text at its first dash, trimming the part before into txtDATEFROM and the
    ''' part after into txtDATETO. Text with no dash changes nothing.
    ''' </summary>
    Private Sub cboSELWEEK_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboSELWEEK.SelectedIndexChanged
        Dim l_dash
        l_dash = InStr(cboSELWEEK.Text, "-")
        If l_dash > 0 Then
            txtDATEFROM.Text = Trim(Mid(cboSELWEEK.Text, 1, l_dash - 1))
            txtDATETO.Text = Trim(Mid(cboSELWEEK.Text, l_dash + 1, Len(cboSELWEEK.Text)))

            ' The dates are filled in before cmdGET_Click runs, so it sees the new range.
            Call cmdGET_Click(eventSender, eventArgs)

            'REFRESH CURRENTLY WEEK

            If l_option = True Then
                REFRESH_LIST()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Closes the form without clocking out any open entry.
    ''' </summary>
    Private Sub cmdCLOSE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCLOSE.Click
        Me.Close()
    End Sub

End Class
