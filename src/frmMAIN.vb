' Runs a small strip docked to the top-right corner of the primary screen that opens the other
' forms and lists contacts' special dates in the next nineteen days. Global flags link it to other
' forms: each launcher opens its form only when that form's g_form_ flag is off, Timer1 polls
' g_activateform to open a form or hide the strip, and Timer2 polls g_showbday to rebuild the date
' list. CHECK_BDAY fills the list and dtbday_contactid, an array that maps each list position to a
' contact, and the double-click handler reads that array.
Option Strict Off
Option Explicit On

Imports system.Type
Imports System.Data
Imports System.Data.OleDb
Imports system.Drawing.Drawing2D
Imports Microsoft.Win32
Imports system.Text

Public Class frmMAIN
    Inherits System.Windows.Forms.Form
    Dim pagenum As Long = 0
    ''' <summary>
    ''' Holds the date rows from the latest CHECK_BDAY query; it is cleared before each refill, so
    ''' rows never build up across refreshes.
    ''' </summary>
    Private dtbday As New DataTable
    ''' <summary>
    ''' Maps each lstBDAY item index to a contact id, covering indexes 0 to 1000; it must be written
    ''' in step with every item added to the list.
    ''' </summary>
    Private dtbday_contactid(1000) As Long

    Private Sub frmMAIN_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Me.Left = Screen.PrimaryScreen.Bounds.Width - Me.Width
        Me.Top = 0

        NotifyIcon1.Icon = Me.Icon
        If g_demo = True Then
            NotifyIcon1.Text = "Job Tracker Demo"
            Me.Text = "Job Tracker Demo by BELMEZA Solutions"
        Else
            NotifyIcon1.Text = "Job Tracker"
        End If

        Call HookKeyboard()
        ' Timer1 opens the time clock when the settings ask for it at start.
        If g_autopopup_timeclock = "Y" Then g_activateform = "TIMECLOCK"

        ' Hiding puts the form fully above the screen (Top = -Height - 10) rather than closing it,
        ' so the tray icon click can bring it back.
        If INI_GET(g_inifile, "CONFIG", "HIDE_ICPRO_ON_START", "N") = "Y" Then
            Me.Top = Me.Height * -1 - 10
        End If
        ' A height of 68 shows only the button row; CHECK_BDAY raises it to 120 when there are
        ' dates to show.
        Me.Height = 68

        Call CHECK_BDAY()
    End Sub

    ''' <summary>
    ''' Rebuilds lstBDAY from CONTACTS_DATE rows whose month and day fall within today plus 0 to 18
    ''' days, and resizes the form to show or hide the list.
    ''' </summary>
    Private Sub CHECK_BDAY()
        Dim da As OleDbDataAdapter = New OleDbDataAdapter("", "")
        Dim da1 As OleDbDataAdapter = New OleDbDataAdapter("", "")
        Dim i, indent As Object
        Dim sql, sql1, bl As String
        Dim d, r1 As DataRow
        Dim dt As DateTime
        Dim m, dy As Object
        Dim prevcontactid As Long
        Dim dt_tmp As New DataTable
        Dim cmax As Long = 18

        bl = ""
        ' Adds one month/day pair for each of 19 days, joined by OR. DateAdd handles month and
        ' year ends, so on 30 Dec the pairs run through 17 Jan.
        For i = 0 To cmax
            dt = DateAdd(DateInterval.Day, CDbl(i), System.DateTime.Today)
            m = dt.Month
            dy = dt.Day
            bl = bl & " (SPECIAL_MONTH=" & m & " AND SPECIAL_DAY=" & dy & ")"
            If i < cmax Then
                bl = bl & " OR "
            End If
        Next

        sql = "SELECT * FROM CONTACTS_DATE WHERE " & bl
        ' Sorting by CONTACT_ID within each date keeps one contact's rows together, which lets the
        ' header check below compare only against the previous contact.
        sql = sql & " ORDER BY SPECIAL_MONTH, SPECIAL_DAY, CONTACT_ID "
        dtbday.Clear()
        da.SelectCommand.Connection.ConnectionString = g_database_name
        da.SelectCommand.CommandText = sql
        da.Fill(dtbday)
        bl = ""
        prevcontactid = -1
        lstBDAY.Items.Clear()
        ' i counts list items added so far, so it is also the next index into dtbday_contactid.
        i = 0
        indent = ""
        For Each d In dtbday.Rows
            indent = ""
            ' Written before any header is added; if a header is added, the same id is written
            ' again at the header's index, so both lines open that contact.
            dtbday_contactid(i) = d("CONTACT_ID")
            ' Rows that are not birthdays are grouped under a contact name header and indented,
            ' while birthday rows stand alone without an indent.
            If Not FN(d("SPECIAL_OCCASION")) = "Birthday" Then
                ' prevcontactid changes only in this branch, so a header is added only when the
                ' contact differs from the last row that was not a birthday.
                If Not prevcontactid = d("contact_id") Then
                    prevcontactid = d("contact_id")
                    sql1 = "SELECT * FROM CONTACTS WHERE CONTACT_ID = ?"
                    dt_tmp.Clear()
                    da1.SelectCommand.Connection.ConnectionString = g_database_name
                    da1.SelectCommand.CommandText = sql1
                    da1.SelectCommand.Parameters.Clear()
                    da1.SelectCommand.Parameters.AddWithValue("CONTACT_ID", d("CONTACT_ID"))
                    da1.Fill(dt_tmp)
                    ' A header is added only when exactly one contact matches; otherwise i stays
                    ' put and the occasion line takes the index written at the top of the loop.
                    If dt_tmp.Rows.Count = 1 Then
                        r1 = dt_tmp.Rows(0)
                        i = i + 1
                        dtbday_contactid(i) = d("CONTACT_ID")
                        lstBDAY.Items.Add(FN(r1("FIRSTNAME")) & " " & FN(r1("LASTNAME")))
                    End If
                End If
                indent = "    "
            End If
            ' Each line reads like "occasion - name - 3/14", with month before day.
            bl = FN(d("SPECIAL_OCCASION")) & " - " & FN(d("SPECIAL_NAME")) & " - " & d("SPECIAL_MONTH") & "/" & d("SPECIAL_DAY")
            bl = indent & bl
            lstBDAY.Items.Add(bl)
            i = i + 1
        Next

        If dtbday.Rows.Count > 0 Then
            Me.Height = 120
        Else
            Me.Height = 68
        End If
    End Sub

    Private Sub cmdEXIT_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdEXIT.Click
        ' Only hides the strip above the screen; the application keeps running.
        Me.Top = Me.Height * -1 - 10
    End Sub

    Private Sub cmdCONTACT_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCONTACT.Click
        Dim formx As frmCONTACTS
        ' When the form is already open, only g_form_contact_btf is set, so no second instance is
        ' made.
        If Not g_form_contact Then
            formx = New frmCONTACTS 'Load form
            formx.Show() 'Display form
            formx.Activate() 'Put form in focus
        Else
            g_form_contact_btf = True
        End If
    End Sub
    Private Sub cmdINVOICE_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdINVOICE.Click
        Dim formx As frmINVOICE
        If Not g_form_invoice Then
            formx = New frmINVOICE 'Load form
            formx.Show() 'Display form
            formx.Activate() 'Put form in focus
        Else
            g_form_invoice_btf = True
        End If
    End Sub

    Private Sub cmdTIMECLOCK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdTIMECLOCK.Click
        Dim formx As frmTIMECLOCK
        If Not g_form_timeclock Then
            formx = New frmTIMECLOCK 'Load form
            formx.Show() 'Display form
            formx.Activate() 'Put form in focus
        Else
            g_form_timeclock_btf = True
        End If
    End Sub

    Private Sub cmdSETUP_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSETUP.Click
        Dim formx As frmIC_SETTINGS
        If Not g_form_settings Then
            formx = New frmIC_SETTINGS 'Load form
            formx.Show() 'Display form
        Else
            g_form_settings_btf = True
        End If
    End Sub

    Private Sub cmdPROJQUOTE_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdPROJQUOTE.Click
        Dim formx As frmTIMECLOCK_PROJECTS
        If Not g_form_quote Then
            formx = New frmTIMECLOCK_PROJECTS 'Load form
            ' The current g_contact_id is copied into the projects form before it shows, for that
            ' form to read.
            formx.lblCONTACT_ID.Text = g_contact_id
            formx.Show() 'Display form
            formx.Activate() 'Put form in focus
        Else
            g_form_quote_btf = True
        End If
    End Sub

    Private Sub frmMAIN_Closing(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' The keyboard is unhooked only when closing goes ahead.
        If MsgBox("Are you sure you want to close Job Tracker?", MsgBoxStyle.YesNo, "Job Tracker") = MsgBoxResult.Yes Then
            Call UnhookKeyboard()
        Else
            eventArgs.Cancel = True 'Closing code
        End If
    End Sub

    ''' <summary>
    ''' Restores the strip to the top-right corner and sets the tray text to the plain name, even in
    ''' demo mode.
    ''' </summary>
    Private Sub NotifyIcon1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles NotifyIcon1.Click
        Me.Left = Screen.PrimaryScreen.Bounds.Width - Me.Width
        Me.Top = 0
        NotifyIcon1.Icon = Me.Icon
        NotifyIcon1.Text = "Job Tracker"
        Me.BringToFront()
        Me.Activate()
    End Sub

    Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick
        ' Each request is cleared after it is handled, so it acts once, while any unknown value is
        ' left in place and ignored.
        Select Case g_activateform
            Case "CONTACT"
                Call cmdCONTACT_Click(eventSender, eventArgs)
                g_activateform = ""
            Case "INVOICE"
                Call cmdINVOICE_Click(eventSender, eventArgs)
                g_activateform = ""
            Case "TIMECLOCK"
                Call cmdTIMECLOCK_Click(eventSender, eventArgs)
                g_activateform = ""
            Case "QUOTE"
                Call cmdPROJQUOTE_Click(eventSender, eventArgs)
                g_activateform = ""
            Case "MAIN"
                ' MAIN lets other forms hide this strip in the same way the exit button does.
                Me.Top = Me.Height * -1 - 10
                g_activateform = ""
        End Select
    End Sub

    Private Sub lblClose_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lblClose.Click
        Me.Height = 68
    End Sub

    Private Sub Timer2_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer2.Tick
        If g_showbday = True Then
            ' The flag is reset before the refresh so that one request gives one rebuild.
            g_showbday = False
            Call CHECK_BDAY()
        End If
    End Sub

    Private Sub lstBDAY_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lstBDAY.DoubleClick
        Dim tmp As Integer
        Dim cid As Long
        Dim formx As frmCONTACTS
        tmp = lstBDAY.SelectedIndex
        If tmp < 0 Then Exit Sub
        ' The list index leads straight to the contact id because CHECK_BDAY keeps the array in
        ' step with the list items.
        cid = dtbday_contactid(tmp)
        If Not g_form_contact Then
            formx = New frmCONTACTS 'Load form
            formx.Show() 'Display form
            formx.Activate() 'Put form in focus
            ' The id is set after Show and before REFRESH_CONTACT, so the new form loads this
            ' contact; if the form is already open, this cid is not applied.
            g_contact_id = cid
            formx.REFRESH_CONTACT()
        Else
            g_form_contact_btf = True
        End If
    End Sub

    Private Sub NotifyIcon1_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles NotifyIcon1.DoubleClick
        Call CHECK_BDAY()
    End Sub
End Class
