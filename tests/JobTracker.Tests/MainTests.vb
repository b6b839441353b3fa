''' <summary>
''' The start, the main window's list of upcoming special dates, its hot keys and hiding.
''' </summary>
Public Class MainTests
    Inherits JobTest

    ''' <summary>
    ''' Stores only month and day, so the row recurs every year; it always goes to contact 3 through
    ''' whatever g_database_name holds at the call, and occasion and name are joined into the SQL as
    ''' they stand, so test values must hold no apostrophe.
    ''' </summary>
    Private Shared Sub AddSpecialDate(ByVal occasion As String, ByVal name As String, ByVal d As Date)
        basMAIN.execute_sql("INSERT INTO CONTACTS_DATE (CONTACT_ID, SPECIAL_OCCASION, SPECIAL_NAME, SPECIAL_MONTH, SPECIAL_DAY) VALUES (3, '" & occasion & "', '" & name & "', " & d.Month & ", " & d.Day & ")")
    End Sub

    <Fact>
    Public Sub StartReadsTheSettingsOpensTheTimeClockAndListsTheNext19DaysOfSpecialDates()
        ' DATABASE_PATH names START.MDB, not the JTDATA.MDB the base class points at, so the
        ' connection string asserted afterwards can only have come from MAIN reading this INI.
        INI_SAVE(basMAIN.g_inifile, "MYCOMPANY", "COMPANY_NAME", "Acme Barns")
        INI_SAVE(basMAIN.g_inifile, "CONFIG", "DATABASE_PATH", dir & "\START.MDB")
        INI_SAVE(basMAIN.g_inifile, "CONFIG", "AUTOPOPUP_TIMECLOCK", "Y")
        INI_SAVE(basMAIN.g_inifile, "CONFIG", "AUTO_FORMAT_CONTACT_FIELDS", "Y")
        ' Points at START.MDB just long enough to seed the contact and its dates; it is cleared
        ' afterwards so that only MAIN can set it again.
        basMAIN.g_database_name = basMAIN.g_access_cnx & dir & "\START.MDB"
        basMAIN.execute_sql("INSERT INTO CONTACTS (CONTACT_ID, FIRSTNAME, LASTNAME) VALUES (3, 'Jane', 'Doe')")
        ' Dates 2 and 18 days ahead fall inside the 19-day window and 19 days ahead falls outside
        ' it.
        AddSpecialDate("Birthday", "Jane", Today.AddDays(2))
        AddSpecialDate("Anniversary", "Wedding", Today.AddDays(18))
        AddSpecialDate("Anniversary", "Too late", Today.AddDays(19))
        basMAIN.g_database_name = ""

        Dim listed As New List(Of String)
        Dim opened As String = Nothing
        Dim clock As Boolean
        Dim autoformat As String = Nothing
        Dim ticks As Integer
        ' MAIN does not return until the main window closes, so the checks run from this timer
        ' inside its message loop, starting once the main window is visible.
        Dim timer As New Timer With {.Interval = 200}
        AddHandler timer.Tick,
            Sub()
                Dim main As frmMAIN = Application.OpenForms.OfType(Of frmMAIN)().FirstOrDefault()
                If main Is Nothing OrElse Not main.Visible Then Exit Sub
                ' The settings ask for the time clock at start.
                clock = Application.OpenForms.OfType(Of frmTIMECLOCK)().Any()
                ticks += 1
                ' Goes on as soon as the time clock is seen, or after 25 visible ticks (about five
                ' seconds), so a missing time clock fails the assertion instead of hanging the
                ' test.
                If Not clock And ticks < 25 Then Exit Sub
                timer.Stop()
                ' Read while MAIN still runs: the INI's "Y" must have replaced the "N" the base
                ' class set.
                autoformat = basMAIN.g_formatcontactfields
                listed.AddRange(main.lstBDAY.Items.Cast(Of Object)().Select(Function(o) o.ToString()))
                ' A double-click on a line opens that contact.
                main.lstBDAY.SelectedIndex = listed.IndexOf("Jane Doe")
                ' OnDoubleClick is protected, so it is reached by reflection to raise the list's
                ' DoubleClick as a user's double-click would.
                GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(main.lstBDAY, {EventArgs.Empty})
                ' Nothing when no contacts window opened.
                opened = Application.OpenForms.OfType(Of frmCONTACTS)().Select(Function(f) f.txtFIRSTNAME.Text).FirstOrDefault()
                ' Closing raises the closing question, which Modal.Run answers Yes, and MAIN then
                ' returns.
                main.Close()
            End Sub
        timer.Start()
        ' MAIN runs the main window until it closes; its closing question is answered Yes.
        Modal.Run(Sub() basMAIN.MAIN())

        Assert.Equal("Acme Barns", basMAIN.g_my_company)
        Assert.Equal("Y", autoformat)
        Assert.True(clock)
        Assert.Equal(basMAIN.g_access_cnx & dir & "\START.MDB", basMAIN.g_database_name)
        ' Sorted by month and day, so the order turns at the end of the year; a name heads its
        ' contact's other dates.
        Assert.Equal(3, listed.Count)
        ' The three lines are the unindented birthday, the name "Jane Doe" and the indented
        ' anniversary after it.
        Assert.Contains("Birthday - Jane - " & Today.AddDays(2).Month & "/" & Today.AddDays(2).Day, listed)
        Assert.Equal("    Anniversary - Wedding - " & Today.AddDays(18).Month & "/" & Today.AddDays(18).Day, listed(listed.IndexOf("Jane Doe") + 1))
        Assert.Equal("Jane", opened)
        ' Messages holds each box answered during this Run, so a single entry means the start
        ' itself showed no message box.
        Assert.Equal({"Are you sure you want to close Job Tracker?"}, Modal.Messages.ToArray())
    End Sub

    <Fact>
    Public Sub ASecondStartEndsAtOnce()
        ' The exe, its DLLs and .sql files are copied so the program runs as its own process with
        ' the test folder as working directory.
        Dim bin As String = IO.Path.GetDirectoryName(GetType(basMAIN).Assembly.Location)
        For Each f As String In IO.Directory.GetFiles(bin).Where(Function(x) x.EndsWith(".dll") OrElse x.EndsWith(".sql") OrElse x.EndsWith("JobTracker.exe"))
            IO.File.Copy(f, IO.Path.Combine(dir, IO.Path.GetFileName(f)))
        Next
        Dim start As New ProcessStartInfo("mono", "JobTracker.exe") With {.WorkingDirectory = dir, .UseShellExecute = False}
        Using first As Process = Process.Start(start)
            ' Gives the first instance time to start before the second is launched.
            Threading.Thread.Sleep(4000)
            Using second As Process = Process.Start(start)
                ' The second instance must end by itself within ten seconds; it is killed first so
                ' no stray process outlives a failure.
                Dim ended As Boolean = second.WaitForExit(10000)
                If Not ended Then second.Kill()
                Assert.True(ended)
            End Using
            ' The first instance still runs, so only the second one ended.
            Assert.False(first.HasExited)
            first.Kill()
        End Using
        Assert.True(IO.File.Exists(dir & "/JTDATA.MDB"))
    End Sub

    <Fact>
    Public Sub HotKeysOpenTheirWindowsAndExitHidesTheMainWindow()
        Dim main As New frmMAIN
        Dim opened As New List(Of String)
        Dim afterSave As New List(Of String)
        Dim hiddentop As Integer
        ' One step runs per 1.5-second tick, giving each key's window time to open and take focus
        ' before the next step.
        Dim steps As New Queue(Of Action)
        ' Real keys (xdotool) reach the active window's message loop, as when the program runs.
        steps.Enqueue(Sub() main.Activate())
        ' Without --window xdotool types into the focused window, which is why main is activated
        ' first.
        steps.Enqueue(Sub() Process.Start("xdotool", "key F2"))
        ' In the contacts window F3 is its own Save and opens no other window.
        steps.Enqueue(Sub()
                          Application.OpenForms.OfType(Of frmCONTACTS)().First().txtLASTNAME.Text = "Hotkey"
                          Process.Start("xdotool", "key F3")
                      End Sub)
        ' Taken after F3 in the contacts window: only frmCONTACTS and frmMAIN may be open.
        steps.Enqueue(Sub() afterSave.AddRange(Application.OpenForms.Cast(Of Form)().Select(Function(f) f.Name)))
        For Each key As String In {"F3", "F4", "F5"}
            ' Gives each queued lambda its own copy of the key.
            Dim k As String = key
            steps.Enqueue(Sub() main.Activate())
            steps.Enqueue(Sub() Process.Start("xdotool", "key " & k))
        Next
        steps.Enqueue(Sub() opened.AddRange(Application.OpenForms.Cast(Of Form)().Select(Function(f) f.Name)))
        steps.Enqueue(Sub() main.Activate())
        ' Exit leaves main open, so its Top can still be read on the next tick.
        steps.Enqueue(Sub() main.cmdEXIT.PerformClick())
        steps.Enqueue(Sub()
                          hiddentop = main.Top
                          main.Close()
                      End Sub)
        Dim timer As New Timer With {.Interval = 1500}
        ' Once the queue is empty the ticks do nothing until the timer is stopped after
        ' Application.Run returns.
        AddHandler timer.Tick, Sub() If steps.Count > 0 Then steps.Dequeue()()
        timer.Start()
        Modal.Run(Sub() Application.Run(main))
        timer.Stop()

        Assert.Equal(1, Rows("SELECT * FROM CONTACTS WHERE LASTNAME='Hotkey'").Rows.Count)
        ' Both name lists are sorted so the comparison ignores the order OpenForms lists windows
        ' in.
        Assert.Equal({"frmCONTACTS", "frmMAIN"}, afterSave.OrderBy(Function(n) n).ToArray())
        Assert.Equal({"frmCONTACTS", "frmINVOICE", "frmMAIN", "frmTIMECLOCK", "frmTIMECLOCK_PROJECTS"}, opened.OrderBy(Function(n) n).ToArray())
        ' The window manager keeps the frame's edge on the screen; the window's inside is above it.
        Assert.True(hiddentop <= -main.ClientSize.Height)
    End Sub
End Class
