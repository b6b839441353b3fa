' Loads startup settings from the INI file into module-level globals, builds the Jet OLEDB
' connection string and runs the main form, then serves as a shared helper library. Every query
' helper here assigns g_database_name to its adapter, so SET_DATABASE_CONNECTION must run before
' any of them. The time helpers chain together: TOMIL normalises a time to 24-hour HH:mm,
' ROUNDTIME snaps it to a 3-minute grid and returns it through TOAMPM, and LOAD_TIMEAMPM fills
' pickers with the same 3-minute hh:mm AM/PM values. Other helpers format phones, names, addresses
' and dates, build time-clock SQL and fill combo boxes from the TIMECLOCK tables.
Option Strict Off
Option Explicit On

Imports System.Data.OleDb
Module basMAIN

	Structure group_type
		Dim groupname As String
		Dim groupid As Short
		Dim grouptype As String
	End Structure
	
	Public g_database_name As String
	''' <summary>
	''' The INI path is fixed to the program's startup folder, and MAIN reads all of its settings
	''' from this file through INI_GET.
	''' </summary>
	Public g_inifile As String = Application.StartupPath & "\JTCONFIG.INI"
	''' <summary>
	''' Prefix for every connection string: SET_DATABASE_CONNECTION appends the database file path
	''' straight after "Data source=" to form g_database_name.
	''' </summary>
	Public g_access_cnx As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data source="
	''' <summary>
	''' Default database path. MAIN overwrites it with DATABASE_PATH from the INI file, and
	''' SET_DATABASE_CONNECTION restores this default when that value is empty.
	''' </summary>
	Public g_access_mdb As String = Application.StartupPath & "\JTDATA.MDB"
    Public g_exe As String = "JobTracker"
    Public g_alreadyrunning As Boolean
	Public linecount As Object

	''' <summary>
	''' These arrays are declared with upper bound 300, so each holds 301 entries, indices 0 to 300.
	''' </summary>
	Public linecr(300) As String
	Public linecrcount As Integer
	Public lines(300) As String
    Public g_myarray As New DataTable
	Public exitpreview As Boolean
    Public lastpageclick As String
    Public pageclick As String
    Public bpreview As Boolean

    Public mycurrentx As Object
    Public mycurrenty As Integer
    Public mycurrenttop As Integer
    Public newpagetriggered As Boolean

	Public p_repname As String
	Public p_line1 As String
	Public p_line2 As String
    Public g_contact_id As Integer
    Public g_contact_name As String 'TIMECLOCK

	Public g_type As String
	Public g_type_override As String
	Public g_selectindex As Integer
	Public g_typeindex As Integer

	Public g_invno As Integer

	Public g_my_company As String
	Public g_my_lastname As String
	Public g_my_firstname As String
	Public g_my_address As String
	Public g_my_city As String
	Public g_my_state As String
	Public g_my_zip As String
	Public g_my_areacode As String
	Public g_my_companylogo As String
	Public g_my_businessphone As String
	Public g_hide_icpro_on_start As String
	Public g_autopopup_timeclock As String
	Public g_exit_timeclock_when_clockout As String
	Public g_exit_icpro_when_clockout As String
	Public g_quit_icpro_when_closingtc As String
	Public g_hide_when_close_pressed As String
	Public g_formatcontactfields As String
	Public g_project As String 'TIMECLOCK
	Public g_project_phase As String 'TIMECLOCK
	Public g_attachtc As String 'TIMECLOCK
	Public g_addtnotes As String 'TIMECLOCK
	Public g_activateform As String 'TIMECLOCK
	Public g_showbday As Boolean 'TIMECLOCK

	Public g_form_contact As Boolean
    Public g_form_contact_btf As Boolean

    Public g_form_timeclock As Boolean
    Public g_form_timeclock_btf As Boolean

    Public g_form_invoice As Boolean
    Public g_form_invoice_btf As Boolean

    Public g_form_quote As Boolean
    Public g_form_quote_btf As Boolean

    Public g_form_settings As Boolean
    Public g_form_settings_btf As Boolean
	
	''' <summary>
	''' Startup entry point, and its order matters: settings must be loaded before
	''' SET_DATABASE_CONNECTION, which reads g_access_mdb, and the connection string must exist
	''' before frmMAIN runs any query.
	''' </summary>
	Sub MAIN()
        ' End stops the process at once when another copy is found, before any setting is read.
        If PrevInstance() Then End

        ' -1 stands for no stored contact. A non-blank CONTACT_ID must be numeric, since CLng
        ' converts it.
        g_contact_id = -1
        Dim st As String
        st = INI_GET(g_inifile, "CONFIG", "CONTACT_ID")
        If st.Trim <> "" Then
            g_contact_id = CLng(st)
        End If
        g_type = "P" 'PROSPECT
        g_selectindex = 0

        g_my_company = INI_GET(g_inifile, "MYCOMPANY", "COMPANY_NAME")
        g_my_address = INI_GET(g_inifile, "MYCOMPANY", "ADDRESS")
        g_my_city = INI_GET(g_inifile, "MYCOMPANY", "CITY")
        g_my_state = INI_GET(g_inifile, "MYCOMPANY", "STATE")
        g_my_zip = INI_GET(g_inifile, "MYCOMPANY", "ZIP")
        g_my_companylogo = INI_GET(g_inifile, "MYCOMPANY", "COMPANYLOGO")
        g_my_businessphone = INI_GET(g_inifile, "MYCOMPANY", "BUSINESSPHONE")
        g_my_areacode = INI_GET(g_inifile, "MYCOMPANY", "AREACODE")

        g_hide_icpro_on_start = INI_GET(g_inifile, "CONFIG", "HIDE_ICPRO_ON_START")
        g_autopopup_timeclock = INI_GET(g_inifile, "CONFIG", "AUTOPOPUP_TIMECLOCK")
        g_exit_timeclock_when_clockout = INI_GET(g_inifile, "CONFIG", "EXIT_TIMECLOCK_WHEN_CLOCKOUT")
        g_exit_icpro_when_clockout = INI_GET(g_inifile, "CONFIG", "EXIT_ICPRO_WHEN_CLOCKOUT")
        g_quit_icpro_when_closingtc = INI_GET(g_inifile, "CONFIG", "QUIT_ICPRO_WHEN_CLOSINGTC")
        g_formatcontactfields = INI_GET(g_inifile, "CONFIG", "AUTO_FORMAT_CONTACT_FIELDS")
        ' This replaces the startup-folder default, even with an empty value;
        ' SET_DATABASE_CONNECTION later turns an empty value back into the default.
        g_access_mdb = INI_GET(g_inifile, "CONFIG", "DATABASE_PATH")

        ' The stored type replaces the "P" set above; only a missing or empty value falls back to
        ' "P".
        g_type = INI_GET(g_inifile, "CONFIG", "G_TYPE")
        If g_type = "" Then
            g_type = "P"
        End If
        ' Val yields 0 for an empty or non-numeric value, so the index then defaults to the first
        ' entry.
        g_selectindex = Val(INI_GET(g_inifile, "CONFIG", "G_SELECTINDEX"))

        SET_DATABASE_CONNECTION()

        ' Application.Run blocks until the main form closes, so MAIN returns only at shutdown.
        Application.Run(New frmMAIN)
	End Sub
	
	''' <summary>
	''' Builds g_database_name. When g_demo is False, it uses the configured path or the
	''' startup-folder default. Otherwise it uses a fixed demo file in the startup folder and
	''' appends a Jet database password clause.
	''' </summary>
	Sub SET_DATABASE_CONNECTION()
        If g_demo = False Then
            If g_access_mdb = "" Then
                g_access_mdb = Application.StartupPath & "\JTDATA.MDB"
            End If
            g_database_name = g_access_cnx & g_access_mdb
        Else
            g_access_mdb = Application.StartupPath & "\JTDATADEMO.MDB"
            g_database_name = g_access_cnx & g_access_mdb & ";Jet OLEDB:Database Password=YOUR_DATABASE_PASSWORD;"
        End If
	End Sub
	
	''' <summary>
	''' Rounds a time to the nearest multiple of 3 minutes and returns it as hh:mm AM/PM through
	''' TOAMPM. Minutes since midnight are compared with the multiple of 3 at or below them:
	''' remainder 1 rounds down, remainder 2 rounds up. Example: 10:46 is 646 minutes, base 645, so
	''' 10:45; 10:47 is 647, remainder 2, so 648, which is 10:48. Empty input returns empty; a parse
	''' failure shows a message box and returns empty.
	''' </summary>
	Function ROUNDTIME(ByVal p_time As String) As String 'p_time is in hh:mm format.
		Dim thestd As String
		Try
			If p_time = "" Then
				ROUNDTIME = "" : Exit Function
			End If
			' TOMIL first normalises any parseable form, such as "2:05 PM", to 24-hour HH:mm so
			' CDate reads a plain time of day; its empty result on bad input makes CDate throw
			' into the Catch.
			p_time = TOMIL(p_time)
			Dim r As Date = CDate(p_time)
			Dim h As Long = r.Hour
			Dim m As Long = r.Minute
            Dim lmin As Long = h * 60 + m
			' Int floors the quotient, giving the multiple of 3 at or below the minute count.
			Dim lmin1 As Long = Int(lmin / 3) * 3
			Dim lmin2 As Long = lmin1 + 3
			If lmin - lmin1 = 1 Then lmin = lmin1
			If lmin - lmin1 = 2 Then lmin = lmin2
			' Rounding up can reach 1440 minutes: 23:59 is 1439, base 1437, remainder 2, giving
			' 1440 and hour 24, which the check below turns into 00:00.
			h = Int(lmin / 60) : m = lmin - h * 60
			' Str puts a leading space before positive numbers, so the length is taken after Trim.
			' Single-digit minutes get a leading zero, so 10 and 5 become 10:05.
			thestd = CStr(h) & ":" & IIf(Len(Trim(Str(m))) = 1, "0", "") & m
            If thestd = "24:00" Then thestd = "00:00"
			ROUNDTIME = TOAMPM(thestd)
		Catch ex As Exception
			MsgBox(ex.Message)
			ROUNDTIME = ""
		End Try
	End Function
	
	''' <summary>
	''' Converts any time CDate can parse to 24-hour HH:mm with two-digit hour and minute, e.g.
	''' "2:05 PM" becomes "14:05". Empty input is returned as is, and unparseable input gives an
	''' empty string.
	''' </summary>
	Function TOMIL(ByVal p_st As String) As String 'p_st is in hh:mm format.
		Dim thestd As String
        Dim r As Date
		Dim h As Integer
		If p_st = "" Then
			TOMIL = p_st : Exit Function
		Else
			Try
				h = CDate(p_st).Hour : thestd = Format(h, "00")
				' The custom format ":00" prints the colon and then the minute padded to two
				' digits, so 5 becomes ":05".
				r = CDate(p_st) : thestd = thestd & Format(r.Minute, ":00")
				TOMIL = thestd
			Catch
				TOMIL = "" : Exit Function
			End Try
		End If
	End Function
	
	''' <summary>
	''' Fills both list controls with the same 480 times, 12 hours times 20 three-minute slots,
	''' first AM then PM, each as hh:mm AM/PM with a two-digit hour. The 3-minute step matches
	''' ROUNDTIME's grid, so a rounded time has a matching list entry. Both lists are cleared first,
	''' so repeated calls do not duplicate items.
	''' </summary>
	Function LOAD_TIMEAMPM(ByRef ctrl As Object, ByRef ctrl2 As Object)
		ctrl.items.clear()
		ctrl2.items.clear()
		Dim hcount As Long
		Dim mcount As Long
        For hcount = 0 To 11
            For mcount = 0 To 59 Step 3
                Dim h As Long
                ' Hour 0 is shown as 12, so each half runs from 12:00 to 11:57.
                h = hcount : If hcount = 0 Then h = 12
                Dim sth As String = CStr(IIf(h < 10, "0" & h.ToString, h.ToString))
                Dim stm As String = CStr(IIf(mcount < 10, "0" & mcount.ToString, mcount.ToString))
                Dim sttime As String = sth & ":" & stm & " AM"
                ctrl.items.add(sttime)
                ctrl2.items.add(sttime)
            Next
        Next
        For hcount = 0 To 11
            For mcount = 0 To 59 Step 3
                Dim h As Long
                h = hcount : If hcount = 0 Then h = 12
                Dim sth As String = CStr(IIf(h < 10, "0" & h.ToString, h.ToString))
                Dim stm As String = CStr(IIf(mcount < 10, "0" & mcount.ToString, mcount.ToString))
                Dim sttime As String = sth & ":" & stm & " PM"
                ctrl.items.add(sttime)
                ctrl2.items.add(sttime)
            Next
        Next
	End Function
	
	''' <summary>
	''' Normalises any CDate-parseable date to M/dd/yyyy, with the month unpadded and the day
	''' padded. Empty or unparseable input gives an empty string, which TIMECLOCK_SQL relies on to
	''' drop its date range.
	''' </summary>
	Function VD(ByVal st As String) As String
		Try
            VD = Format(CDate(st), "M/dd/yyyy")
        Catch
            VD = ""
        End Try
	End Function
	
	''' <summary>
	''' Formats a phone number from its digits alone. An 11-digit number starting with 1 loses the
	''' 1. Ten digits become (AAA) BBB-CCCC, and seven digits get the configured area code in front
	''' when one is set. Any other digit count returns the trimmed input unchanged. Example: "1 234
	''' 567 8901" gives 12345678901, then 2345678901, then (234) 567-8901.
	''' </summary>
	Function VPHONE(ByVal P_st As String) As String
        VPHONE = ""
		If P_st.Trim.Length = 0 Then VPHONE = "" : Exit Function
		Dim y As Long
		Dim validphone As String = ""
		P_st = P_st.Trim
		Dim t As String
        For y = 1 To P_st.Length 'FROM VISUAL FOXPRO
            t = Mid(P_st, y, 1)
            ' Comparing one-character strings keeps only the characters 0 through 9, and every
            ' other character is dropped.
            If t >= "0" And t <= "9" Then validphone = validphone & t
        Next
		
		If Len(validphone) = 11 And Mid(validphone, 1, 1) = "1" Then
			validphone = Mid(validphone, 2, 10)
		End If
		
		If Len(validphone) = 7 And Not g_my_areacode.Trim = "" Then
			validphone = "(" & g_my_areacode & ") " & Mid(validphone, 1, 3) & "-" & Mid(validphone, 4, 4)
			VPHONE = validphone : Exit Function
		End If
		If Len(validphone) = 10 Then
			validphone = "(" & Mid(validphone, 1, 3) & ") " & Mid(validphone, 4, 3) & "-" & Mid(validphone, 7, 4)
            VPHONE = validphone : Exit Function
		End If
		If P_st.Trim = "" Then
            VPHONE = "" : Exit Function
		End If
        VPHONE = P_st
	End Function
	
	''' <summary>
	''' Converts any parseable time to 12-hour hh:mm with its AM/PM designator, e.g. "14:05" becomes
	''' "02:05 PM". The value is first rebuilt as 24-hour HH:mm, so any date part is dropped. Empty
	''' input returns empty, and unparseable input returns an empty string.
	''' </summary>
	Function TOAMPM(ByVal p_st As String) As String 'p_st is in hh:mm format.
		Dim thestd As String
		Dim h As Integer
		Dim r As DateTime
        If p_st = "" Then
            TOAMPM = p_st : Exit Function
        Else
			Try
				h = CDate(p_st).Hour : thestd = Format(h, "00")
				r = CDate(p_st) : thestd = thestd & Format(r.Minute, ":00")
				thestd = Format(CDate(thestd), "hh:mm tt")
                TOAMPM = thestd
			Catch
                TOAMPM = "" : Exit Function
			End Try
		End If
	End Function
	
	''' <summary>
	''' Builds the Jet SQL for one contact's time-clock rows. Detail mode selects whole rows ordered
	''' by WORK_TIME. Summary mode groups by PROJECT_PHASE with total hours and the total of hours
	''' times rate. The project is always filtered, even when empty, while the phase filter applies
	''' only when p_filtproj is True and a phase is given.
	''' </summary>
	Function TIMECLOCK_SQL(ByVal p_contact_id As Long, ByVal p_opt As String, ByVal p_filtproj As Boolean, ByVal p_project As String, ByVal p_project_phase As String, ByVal p_df As String, ByVal p_dt As String, ByVal p_summary As Boolean) As String
		' VD turns bad dates into empty strings, so an invalid bound drops the date range below.
		p_df = VD(p_df)
		p_dt = VD(p_dt)
		' "(All)" is the first item LOAD_PROJECT_PHASES puts in the phase list, and here it means
		' no phase filter.
		If p_project_phase = "(All)" Then p_project_phase = ""
		Dim st As String
		
		If Not p_summary Then
			st = "SELECT * FROM TIMECLOCK WHERE CONTACT_ID = " & p_contact_id
		Else
			st = "SELECT DISTINCT(PROJECT_PHASE) AS PROJECT_PHASE, SUM(HOURS) AS HOURS, SUM(HOURS * RATE_PER_HOUR) AS TOT FROM TIMECLOCK WHERE CONTACT_ID = " & p_contact_id
		End If
		
		' This parses as (p_opt = "ALL") = False. The range applies only for an option other than
		' "ALL" or empty, and only when both dates are valid. Jet date literals are enclosed in #
		' signs.
		If p_opt = "ALL" = False And p_opt = "" = False Then
			If p_df.Trim = "" = False And p_dt.Trim = "" = False Then
				st = st & " AND DATE_WORKED >=#" & p_df & "# AND DATE_WORKED<=#" & p_dt & "#"
			End If
		End If
		
        ' Single quotes are doubled so a value containing an apostrophe stays inside the string
        ' literal.
        Dim st2 As String = " AND PROJECT='" & Replace(p_project, "'", "''") & "'"
		
		If p_project_phase.Trim = "" = False And p_filtproj = True Then
			st2 = st2 & " AND PROJECT_PHASE='" & Replace(p_project_phase, "'", "''") & "'"
		End If
		
		st = st & st2
		
		If p_summary = False Then
			st = st & " ORDER BY WORK_TIME"
		Else
			st = st & " GROUP BY PROJECT_PHASE ORDER BY PROJECT_PHASE"
		End If
		TIMECLOCK_SQL = st
	End Function
	
	''' <summary>
	''' Returns the total HOURS logged for one contact, project and phase. SUM over no matching rows
	''' yields a null, which is returned as 0, and an empty result table also gives 0. Fill opens
	''' and closes the connection itself.
	''' </summary>
	Function TIMECLOCK_GETHOURS(ByVal p_contact_id As Long, ByVal p_project As String, ByVal p_projectphase As String) As Double
        ' The adapter is created with empty command text and connection string, and both are set
        ' below before Fill runs.
        Dim data_adapter As New OleDbDataAdapter("", "")
        Dim table As DataTable = New DataTable()
        Dim st As Object

        st = "SELECT SUM(HOURS) AS CUMHOURS, SUM(HOURS * RATE_PER_HOUR) AS CUMTOT FROM TIMECLOCK WHERE CONTACT_ID = " & p_contact_id

        st = st & " AND PROJECT='" & Replace(p_project, "'", "''") & "' AND PROJECT_PHASE='" & Replace(p_projectphase, "'", "''") & "'"

        table.Columns.Clear()
        table.Clear()
        data_adapter.SelectCommand.Connection.ConnectionString = g_database_name
        data_adapter.SelectCommand.CommandText = st
        data_adapter.Fill(table)
        If table.Rows.Count > 0 Then
            If IsDBNull(table.Rows(0)("CUMHOURS")) Then
                Return 0
            Else
                Return table.Rows(0)("CUMHOURS")
            End If
        Else
            Return (0)
        End If

	End Function
	
	''' <summary>
	''' Looks up the rate of one project phase for a contact in TIMECLOCK_PROJECT_PHASES. It returns
	''' 0 when no row matches or RATE is null; if several rows match, the first one returned is
	''' used.
	''' </summary>
	Function TIMECLOCK_GETPHASERATE(ByVal p_contact_id As Long, ByVal p_project As String, ByVal p_projectphase As String) As Double
        Dim data_adapter As New OleDbDataAdapter("", "")
        Dim table As DataTable = New DataTable()
        Dim st As Object

        st = "SELECT RATE FROM TIMECLOCK_PROJECT_PHASES WHERE CONTACT_ID = " & p_contact_id

        st = st & " AND PROJECT='" & Replace(p_project, "'", "''") & "' AND PROJECT_PHASE='" & Replace(p_projectphase, "'", "''") & "'"

        table.Columns.Clear()
        table.Clear()
        data_adapter.SelectCommand.Connection.ConnectionString = g_database_name
        data_adapter.SelectCommand.CommandText = st
        data_adapter.Fill(table)
        If table.Rows.Count > 0 Then
            If IsDBNull(table.Rows(0)("RATE")) Then
                Return 0
            Else
                Return table.Rows(0)("RATE")
            End If
        Else
            Return (0)
        End If
	End Function
	
    ''' <summary>
    ''' Appends seven-day ranges to the combo box, newest first, from the week containing today back
    ''' past the earliest DATE_WORKED. daysback is the number of days from the chosen start weekday
    ''' back to today. Example: "Sat - Fri" on a Friday (6) gives daysback 6, so the first range
    ''' runs from last Saturday to today. An unmatched range string leaves daysback at 0. The combo
    ''' is not cleared here.
    ''' </summary>
    Sub ADJUST_WEEK(ByVal p_weekrange As String, ByVal cbo As System.Windows.Forms.ComboBox)
        Dim data_adapter As New OleDbDataAdapter("", "")
        Dim table As DataTable = New DataTable()
        Dim st As String
        Dim mindt As Date
        st = "SELECT MIN(DATE_WORKED) AS MINDT FROM TIMECLOCK"
        table.Clear()
        data_adapter.SelectCommand.Connection.ConnectionString = g_database_name
        data_adapter.SelectCommand.CommandText = st
        data_adapter.Fill(table)
        ' If the minimum cannot be read or converted, today is used, so dayssince is 0 and the
        ' loop adds two ranges.
        Try
            mindt = FN(table.Rows(0)("MINDT"))
        Catch ex As Exception
            mindt = Now
        End Try
        Dim mydday As Integer = Weekday(Now)
        Dim daysback As Integer
        '1:Sunday, 2:Monday, 3:Tuesday, 4:Wednesday, 5:Thursday, 6:Friday, 7:Saturday
        Select Case p_weekrange
            Case "Sat - Fri"
                ' Saturday is 7, the highest weekday value, so the subtraction used for the other
                ' ranges does not fit here. On any other day, stepping back mydday days lands on
                ' the previous Saturday, e.g. Sunday (1) goes back one day.
                If mydday = 7 Then
                    daysback = 0 'SATURDAY OF THE WEEK
                Else
                    daysback = mydday 'SATURDAY OF LAST WEEK
                End If
            Case "Sun - Sat"
                daysback = mydday - 1 'SUNDAY OF THE WEEK
            Case "Mon - Sun"
                daysback = mydday - 2 'MONDAY OF THE WEEK
            Case "Tue - Mon"
                daysback = mydday - 3 'TUESDAY OF THE WEEK
            Case "Wed - Tue"
                daysback = mydday - 4 'WEDNESDAY OF THE WEEK
            Case "Thu - Wed"
                daysback = mydday - 5 'THURSDAY OF THE WEEK
            Case "Fri - Thu"
                daysback = mydday - 6
        End Select
        Dim cumstrdate As String
        Dim dayssince As Long = DateDiff(DateInterval.Day, mindt, Now)
        Dim i As Long
        ' The loop runs to dayssince + 7 so the earliest date's week is still listed. For example,
        ' 10 days of history gives i = 0, 7 and 14, which is three ranges.
        For i = 0 To dayssince + 7 Step 7
            ' Each entry spans seven days, from today less daysback and i days to six days later;
            ' the format drops the time of day.
            cumstrdate = Format(DateAdd(DateInterval.Day, 0 - daysback - i, Now), "M/dd/yyyy") & " - " & Format(DateAdd(DateInterval.Day, 6 - daysback - i, Now), "M/dd/yyyy")
            cbo.Items.Add(cumstrdate)
        Next i
    End Sub

    ''' <summary>
    ''' Refills the combo with "(Select)" followed by each project of the contact, in the order Jet
    ''' returns them. It then selects the placeholder, and setting SelectedIndex raises the combo's
    ''' selection-change event.
    ''' </summary>
    Function LOAD_PROJECTS(ByVal cbo As System.Windows.Forms.ComboBox, ByVal p_contactid As Long)
        Dim data_adapter As New OleDbDataAdapter("", "")
        Dim row As DataRow
        Dim table As DataTable = New DataTable()
        Dim st As String
        st = "SELECT * FROM TIMECLOCK_PROJECTS WHERE CONTACT_ID=" & p_contactid
        table.Clear()
        data_adapter.SelectCommand.Connection.ConnectionString = g_database_name
        data_adapter.SelectCommand.CommandText = st
        data_adapter.Fill(table)
        cbo.Items.Clear()
        cbo.Items.Add("(Select)")
        For Each row In table.Rows
            cbo.Items.Add(FN(row("PROJECT")))
        Next row
        cbo.SelectedIndex = 0
    End Function

    ''' <summary>
    ''' Refills the combo with "(All)" and then the contact's phases for one project, ordered by
    ''' PHASE_ORDER. It selects "(All)", which TIMECLOCK_SQL treats as no phase filter.
    ''' </summary>
    Function LOAD_PROJECT_PHASES(ByVal cbo As System.Windows.Forms.ComboBox, ByVal p_contactid As Long, ByVal p_project As String)
        Dim data_adapter As New OleDbDataAdapter("", "")
        Dim row As DataRow
        Dim table As DataTable = New DataTable()
        Dim st As String
        st = "SELECT * FROM TIMECLOCK_PROJECT_PHASES WHERE CONTACT_ID=" & p_contactid
        st = st & " AND PROJECT='" & Replace(p_project, "'", "''") & "' ORDER BY PHASE_ORDER"
        table.Clear()
        data_adapter.SelectCommand.Connection.ConnectionString = g_database_name
        data_adapter.SelectCommand.CommandText = st
        data_adapter.Fill(table)
        cbo.Items.Clear()
        cbo.Items.Add("(All)")
        For Each row In table.Rows
            cbo.Items.Add(FN(row("PROJECT_PHASE")))
        Next row
        cbo.SelectedIndex = 0
    End Function
	
    ''' <summary>
    ''' Reads the value for key fld from a KEY=value;KEY=value string. It takes the text from the
    ''' first "fld=" onward, removes every "fld=", and cuts at the next semicolon. Example:
    ''' "A=1;B=2" with fld "B" gives "2". A missing key returns Nothing, and the key is matched as
    ''' plain text anywhere in st.
    ''' </summary>
    Function PARSE_ITEM(ByVal st As String, ByVal fld As String) As String
        Dim x As Long
        Dim fld2 As String = fld & "="
        x = InStr(st, fld2)
        If x > 0 Then
            PARSE_ITEM = Mid(st, x, Len(st))
            PARSE_ITEM = Replace(PARSE_ITEM, fld2, "")
            x = InStr(PARSE_ITEM, ";")
            If x > 0 Then
                PARSE_ITEM = Left(PARSE_ITEM, x - 1)
            End If
        End If
    End Function
	
    ''' <summary>
    ''' Capitalises names or addresses only when AUTO_FORMAT_CONTACT_FIELDS is "Y"; otherwise the
    ''' text is returned as given. A leading * returns the rest untouched, and a leading "c/o "
    ''' returns the original text.
    ''' </summary>
    Function FORMAT_NAME_ADD(ByVal p_st As String, ByVal p_address As Boolean) As String 'FROM VFP, p_st is stuff_address or firstname/lastname or company. If p_address=.T. means formatting address stuff_address
        If g_formatcontactfields <> "Y" Then FORMAT_NAME_ADD = p_st : Exit Function
        Dim y As Long
        Dim t As String
        Dim prevchar As String
        Dim v As String
        Dim st As String = p_st
        Dim st2 As String = p_st
        
        If Mid(st, 1, 1) = "*" Then
            st = Mid(st, 2, Len(st))
            FORMAT_NAME_ADD = st
            Exit Function
        End If

        st = st.ToLower
        If Mid(st, 1, 4) = "c/o " Then
            st = st2
            FORMAT_NAME_ADD = st
            Exit Function
        End If
        
        If st.Length = 0 Then
            st = ""
            FORMAT_NAME_ADD = st
            Exit Function
        End If
        
        ' For addresses, the exact text usa becomes USA.
        If p_address = True Then
            If st = "usa" Then
                st = "USA"
                FORMAT_NAME_ADD = st
                Exit Function
            End If
        End If
        
        v = ""
        ' A letter is uppercased when it starts the text or follows a space, hyphen, apostrophe,
        ' slash or period, and for addresses also a digit. All other letters stay lower case, so
        ' "mary-ann" becomes "Mary-Ann".
        For y = 1 To st.Length 'FROM VISUAL FOXPRO
            t = Mid(st, y, 1)
            If t >= "a" And t <= "z" Then
                If y <> 1 Then
                    prevchar = Mid(st, y - 1, 1)
                Else
                    prevchar = " "
                End If
                If p_address = True Then
                    If prevchar = " " Or prevchar = "-" Or prevchar = "'" Or prevchar = "/" Or prevchar = "." Or (prevchar >= "0" And prevchar <= "9") Then t = t.ToUpper
                Else
                    If prevchar = " " Or prevchar = "-" Or prevchar = "'" Or prevchar = "/" Or prevchar = "." Then t = t.ToUpper
                End If
            End If
            v = v & t
        Next
        ' The trailing space lets the last word match the space-bounded patterns below, so "smith
        ' iii" becomes "Smith III".
        v = v & " " 'LAST WORD FOR VFP
        'replace all ii, iii with II, III.
        v = Replace(v, " Ii ", " II ")
        v = Replace(v, " Iii ", " III ")
        v = Replace(v, " Iv ", " IV ")
        v = Replace(v, " Vi ", " VI ")
        v = Trim(v)
        v = v & " " 'LAST WORD FOR VFP
        ' Letters after a digit were capitalised above, so ordinal suffixes are lowered again for
        ' digits 0 to 9 (Chr 48 to 57). For example, "42nd st" becomes "42Nd St " and then "42nd
        ' St".
        If p_address = True Then
            Dim strin, strout As String
            For y = 48 To 57
                strin = Chr(y) & "Th "
                strout = LCase(strin)
                v = Replace(v, strin, strout)
                strin = Chr(y) & "St "
                strout = LCase(strin)
                v = Replace(v, strin, strout)
                strin = Chr(y) & "Nd "
                strout = LCase(strin)
                v = Replace(v, strin, strout)
                strin = Chr(y) & "Rd "
                strout = LCase(strin)
                v = Replace(v, strin, strout)
            Next
        End If
        v = Trim(v)
        FORMAT_NAME_ADD = v
    End Function
	
	''' <summary>
	''' Runs any SQL statement through the adapter's Fill, which executes it even when it returns no
	''' rows, and discards the result table. Errors are not rethrown: a message box shows the error
	''' with the statement in its caption, and the caller continues.
	''' </summary>
	Sub execute_sql(ByVal p_sql As String)
        Dim data_adapter As New OleDbDataAdapter("", "")
        Dim table As DataTable = New DataTable()
        Try
            table.Clear()
            data_adapter.SelectCommand.Connection.ConnectionString = g_database_name
            data_adapter.SelectCommand.CommandText = p_sql
            data_adapter.Fill(table)
        Catch ex As Exception
            MsgBox(ex.Message, , "Error: Cannot Run Query!" & p_sql)
        End Try
	End Sub

	''' <summary>
	''' True when another process of this program (g_exe) is already running. Under Mono the process
	''' is named after the runtime, so its command line is looked at too.
	''' </summary>
	Function PrevInstance() As Boolean
		' The running process matches itself, so a count above one means another copy. Because of
		' OrElse, /proc is read only when the name differs, and processes whose details cannot be
		' read are skipped by the empty Catch.
		Dim count As Integer = 0
		For Each p As Process In Process.GetProcesses()
			Try
				If p.ProcessName = g_exe OrElse IO.File.ReadAllText("/proc/" & p.Id & "/cmdline").Contains(g_exe & ".exe") Then count += 1
			Catch
			End Try
		Next
		Return count > 1
	End Function
End Module
