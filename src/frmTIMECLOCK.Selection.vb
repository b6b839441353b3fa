' Supports the time-clock form's date-range, project and phase selection, transfers time entries
' to another contact, and tracks the form's lifetime. The optALL, optDATERANGE, optWEEK and
' cboSELWEEK focus handlers set the shared l_option flag, and optALL refreshes the list only while
' it is set. Project and phase selection fill summary labels from dtPROJECT and dtPROJECT_PHASES
' by matching the selected index to a row, then refresh the list or totals. Form-level da, dt, dr
' and dtTIMECLOCK are shared with the transfer routine, and global flags record whether the form
' exists and ask it to come to front.
Imports System.Data.OleDb

Partial Friend Class frmTIMECLOCK
    Inherits System.Windows.Forms.Form


    '==============================================================================================
    Private Sub optALL_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optALL.CheckedChanged

        ' Checking one option button unchecks another, so both raise this event; only the newly
        ' checked button continues.
        If optALL.Checked = False Then Exit Sub

        txtDATEFROM.Visible = False
        txtDATETO.Visible = False
        cboSELWEEK.Visible = False
        cmdGET.Visible = False
        lblDASH.Visible = False

        '--------------------------------------------------
        lblcurCURRENTWEEK.Text = "*All Dates*"

        Application.DoEvents()

        ' l_option is True only while one of the option buttons or cboSELWEEK has focus, so the
        ' list reloads when the user picks All, not when the option is set from code.
        If l_option = True Then
            REFRESH_LIST(False, -1)
        End If

    End Sub

    Private Sub mnuTRANSFER_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTRANSFER.Click

        MsgBox("REDO")


        If MsgBox("Would you like to transfer these line items to another account?", _
                MsgBoxStyle.YesNo, "") <> MsgBoxResult.Yes Then Exit Sub


        Dim frm As frmSELECTCONTACT
        Dim cNAME As String
        Dim datatransfer As OleDbCommandBuilder

        frm = New frmSELECTCONTACT
        frm.ShowDialog()
        frm.Dispose()

        '------------------
        dt.Clear()

        ' dt is cleared first so row 0 is the contact whose id is in g_contact_id after the dialog
        ' closes.
        da.SelectCommand.Connection.ConnectionString = g_database_name
        da.SelectCommand.CommandText = "SELECT * FROM CONTACTS WHERE CONTACT_ID = " & g_contact_id

        da.Fill(dt)

        ' If no contact matches, the handler jumps to its end and nothing is changed.
        If dt.Rows.Count <= 0 Then GoTo ENDIT

        dr = dt.Rows(0)

        cNAME = "----"
        ' Types B and A show COMPANY, type P shows LASTNAME, a comma and a space, then FIRSTNAME,
        ' and any other type keeps "----".
        If dr("TYPE") = "B" Or dr("TYPE") = "A" Then cNAME = dr("COMPANY")
        If dr("TYPE") = "P" Then cNAME = dr("LASTNAME") & ", " & dr("FIRSTNAME")

        '------------------
        If MsgBox("Transfer line items to " & cNAME, _
                MsgBoxStyle.YesNo, "") = MsgBoxResult.No Then Exit Sub


        da.SelectCommand.Connection.ConnectionString = g_database_name
        ' OleDbCommandBuilder derives its UPDATE command from this SELECT, so the command text
        ' must name the TIMECLOCK table before the builder is created.
        da.SelectCommand.CommandText = "SELECT * FROM TIMECLOCK WHERE CONTACT_ID = -1"

        ' Every row currently loaded in dtTIMECLOCK is moved to the chosen contact and its display
        ' name; rows that are not loaded stay with the old contact.
        For Each dr In dtTIMECLOCK.Rows

            dr("CONTACT_ID") = g_contact_id
            dr("COMPANY") = cNAME
        Next

        ' The builder attaches to da and supplies the update commands that da.Update uses to write
        ' the changed rows back.
        datatransfer = New OleDbCommandBuilder(da)
        da.Update(dtTIMECLOCK)

        DataGrid1.DataSource = dtTIMECLOCK

        ' The contact, list and project list are reloaded so the form shows the receiving account.
        LOAD_CONTACT(g_contact_id)
        REFRESH_LIST(False, -1)

        LOAD_PROJECTS()

        MsgBox("Items Transferred", MsgBoxStyle.OkOnly, "")

ENDIT:

    End Sub

    Private Sub mnuRENAMEPROJECT_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim LIST_index As Long
        LIST_index = DataGrid1.CurrentRowIndex
        ' CurrentRowIndex is negative when the grid has no current row.
        If LIST_index < 0 Then Exit Sub

        '---------------------------
        'RENAME PROJECT

        MsgBox("REDO")


    End Sub

    '==============================================================================================
    Private Sub frmTIMECLOCK_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated

        ' Only the first activation with beginform False loads the entry; the flag is set before
        ' LOAD_ENTRY, so a failed load is not retried when the form is activated again.
        If beginform = True Then
            Exit Sub
        End If

        beginform = True

        DataGrid1.DataSource = New DataTable


        If LOAD_ENTRY() = False Then
            Exit Sub
        End If

        '-------------------------------------------------
        txtWORK_COMPLETED.Text = ""
        txtWORK_COMPLETED.Focus()


    End Sub


    '================================================================================
    Private Sub cboPROJECT_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPROJECT.SelectedIndexChanged


        Dim LIST_index As Long

        '----------------------------------------
        Call LOAD_PROJECT_PHASES()

        '-----------------------
        LIST_index = cboPROJECT.SelectedIndex
        If LIST_index < 0 Then
            Exit Sub
        End If

        ' The combo items are assumed to be in the same order as dtPROJECT rows; a cost of 1234.5
        ' shows as "$1234.50".
        txtPROJECT_COST.Text = Format(CDbl(dtPROJECT.Rows(LIST_index).Item("PROJECT_COST")), "$#####0.00")

        lblHRFOR.Text = lblCOMPANY.Text
        lblHRFORPROJECT.Text = cboPROJECT.Text
        ' Mid keeps only the first 20 characters of the project name for the summary label.
        lblSUMM_PROJECT.Text = Mid(cboPROJECT.Text, 1, 20)

        '--------------------------

        REFRESH_LIST(False, -1)


    End Sub

    '==============================================================================================
    Private Sub chkFILTERBYPROJECT_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkFILTERBYPROJECT.CheckedChanged

        Dim cPROJECT_PHASE As String

        ' The phase text is saved and put back because REFRESH_LIST may change the phase combo.
        cPROJECT_PHASE = cboPROJECT_PHASE.Text

        REFRESH_LIST(False, -1)

        cboPROJECT_PHASE.Text = cPROJECT_PHASE

    End Sub

    '==============================================================================================
    Private Sub cboPROJECT_PHASE_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPROJECT_PHASE.SelectedIndexChanged

        Dim LIST_index As Integer

        LIST_index = cboPROJECT_PHASE.SelectedIndex
        ' A cleared or reloaded list leaves no item selected.
        If LIST_index < 0 Then Exit Sub
        '-------------------
        lblSUMM_PHASE_RATE.Text = Format(dtPROJECT_PHASES.Rows(LIST_index).Item("RATE"), "#####0.00")
        ' The selected index must match the row order of dtPROJECT_PHASES; a rate of 45 shows as
        ' "45.00" and a cost of 300 as "$300.00".
        lblSUMM_PHASE_QUOTED_COST.Text = Format(dtPROJECT_PHASES.Rows(LIST_index).Item("COST"), "$#####0.00")
        '-------------------
        REFRESH_TOTALS(cboPROJECT_PHASE.Text)


    End Sub

    '==============================================================================================
    Private Sub optALL_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optALL.GotFocus

        l_option = True

    End Sub

    '==============================================================================================
    Private Sub optALL_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optALL.LostFocus

        l_option = False

    End Sub

    '==============================================================================================
    Private Sub optDATERANGE_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optDATERANGE.GotFocus

        l_option = True
    End Sub
    '==============================================================================================
    Private Sub optDATERANGE_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optDATERANGE.LostFocus

        l_option = False

    End Sub

    '==============================================================================================
    Private Sub optWEEK_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optWEEK.GotFocus
        l_option = True

    End Sub
    '==============================================================================================
    Private Sub optWEEK_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optWEEK.LostFocus

        l_option = False

    End Sub

    '==============================================================================================
    Private Sub cboSELWEEK_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboSELWEEK.GotFocus

        l_option = True

    End Sub
    '==============================================================================================
    Private Sub cboSELWEEK_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboSELWEEK.LostFocus

        l_option = False

    End Sub

    '==============================================================================================
    Private Sub txtDATETO_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDATETO.TextChanged


    End Sub

    '==============================================================================================
    Private Sub txtDATEFROM_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDATEFROM.LostFocus
        Try
            ' Text that CDate can read is rewritten as unpadded month, two-digit day and
            ' four-digit year; text it can't read raises an error that is swallowed, so what was
            ' typed stays.
            txtDATEFROM.Text = Format(CDate(txtDATEFROM.Text), "M/dd/yyyy")
        Catch
        End Try

    End Sub
    '==============================================================================================
    Private Sub txtDATETO_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDATETO.LostFocus
        Try
            ' Same normalisation as the From box; text that can't be parsed is left as typed.
            txtDATETO.Text = Format(CDate(txtDATETO.Text), "M/dd/yyyy")
        Catch
        End Try

    End Sub


    '==============================================================================================
    Private Sub REBUILD_WORK_TIMES(ByVal sender As System.Object, ByVal e As System.EventArgs)


        'do this to the entire database

        '=================================================================
        Dim da As New OleDbDataAdapter("", "")
        Dim dt As DataTable
        Dim cmd As OleDbCommandBuilder
        Dim dr As DataRow

        Dim cSQL As String = "SELECT * FROM TIMECLOCK"

        dt = New DataTable
        dt.Clear()

        ' These locals hide the form-level da, dt and dr, so the shared grid data is left alone.
        da.SelectCommand.Connection.ConnectionString = g_database_name
        da.SelectCommand.CommandText = cSQL

        da.Fill(dt)

        For Each dr In dt.Rows

            ' WORK_TIME is rebuilt for every TIMECLOCK row as the date in yyyyMMdd form followed
            ' by TOMIL of TIME_START, the same key GET_WORK_TIME builds for one entry; the date
            ' part sorts in date order as text.
            dr("WORK_TIME") = Format(CDate(dr("DATE_WORKED")), "yyyyMMdd") & TOMIL(dr("TIME_START"))

        Next

        ' The builder supplies the UPDATE command that writes every recomputed row back in one
        ' da.Update call.
        cmd = New OleDbCommandBuilder(da)
        da.Update(dt)

        MsgBox("done")

    End Sub

    '==============================================================================================
    Private Function GET_WORK_TIME(ByVal p_dateworked As Date, ByVal p_timestart As String) As String

        Return Format(p_dateworked, "yyyyMMdd") & TOMIL(p_timestart)

    End Function

    '=================================================================================================

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' The flag is a one-shot request: it is cleared before BringToFront, so each request
        ' raises the form once per timer tick.
        If g_form_timeclock_btf = True Then
            g_form_timeclock_btf = False
            Me.BringToFront()
        End If

    End Sub

    '=================================================================================================
    Private Sub frmTIMECLOCK_HandleCreated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.HandleCreated
        ' g_form_timeclock stays True from handle creation until the form is disposed, letting
        ' other code see whether the time clock is open.
        g_form_timeclock = True

    End Sub

    Private Sub frmTIMECLOCK_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        g_form_timeclock = False
        ' When g_quit_icpro_when_closingtc is "Y", End stops the whole application as soon as this
        ' form is disposed.
        If g_quit_icpro_when_closingtc = "Y" Then End
    End Sub
End Class
