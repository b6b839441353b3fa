Imports System.Reflection
''' <summary>
''' The time clock (frmTIMECLOCK), its report (frmTIMECLOCK_PRINT) and the projects and quotes
''' window (frmTIMECLOCK_PROJECTS), driven through their own boxes, buttons and menus.
''' </summary>
Public Class TimeClockTests
    Inherits JobTest

    Public Sub New()
        execute_sql("INSERT INTO CONTACTS (CONTACT_ID, TYPE, LASTNAME, FIRSTNAME, ZIP, INACTIVE) VALUES (7, 'P', 'Doe', 'Jane', '', 'N')")
        execute_sql("INSERT INTO CONTACTS (CONTACT_ID, TYPE, LASTNAME, FIRSTNAME, ZIP, INACTIVE) VALUES (8, 'P', 'Roe', 'Rick', '', 'N')")
    End Sub

    ''' <summary>
    ''' Answers frmSELECTCONTACT as a user does: the contact's row, then a double-click.
    ''' </summary>
    Private Shared Function Pick(ByVal id As Long) As Func(Of Form, Boolean)
        Return Function(f As Form)
                   Dim s As frmSELECTCONTACT = TryCast(f, frmSELECTCONTACT)
                   If s Is Nothing Then Return False
                   Dim dt As DataTable = s.DataGrid1.DataSource
                   s.DataGrid1.CurrentRowIndex = dt.Rows.IndexOf(dt.Select("CONTACT_ID=" & id)(0))
                   GetType(Control).GetMethod("OnDoubleClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(s.DataGrid1, {EventArgs.Empty})
                   Return True
               End Function
    End Function

    Private Shared Sub AddProject()
        execute_sql("INSERT INTO TIMECLOCK_PROJECTS (CONTACT_ID, PROJECT, PROJECT_COST) VALUES (7, 'Barn roof', 900)")
        execute_sql("INSERT INTO TIMECLOCK_PROJECT_PHASES (CONTACT_ID, PROJECT, PROJECT_PHASE, PHASE_ORDER, COST, RATE, EST_HOURS, PHASE_COMPLETE, PHASE_PAID) VALUES (7, 'Barn roof', 'Framing', 1, 400, 40, 10, 0, 0)")
        execute_sql("INSERT INTO TIMECLOCK_PROJECT_PHASES (CONTACT_ID, PROJECT, PROJECT_PHASE, PHASE_ORDER, COST, RATE, EST_HOURS, PHASE_COMPLETE, PHASE_PAID) VALUES (7, 'Barn roof', 'Roofing', 2, 500, 50, 10, 0, 0)")
    End Sub

    Private Shared Function Entries() As DataRow()
        Return Rows("SELECT * FROM TIMECLOCK ORDER BY WORK_ID").Rows.Cast(Of DataRow).ToArray()
    End Function

    <Fact>
    Public Sub ClockInOutSwitchUpdateRemoveFilterAndTransfer()
        AddProject()
        Dim f As New frmTIMECLOCK
        f.Show()
        Application.DoEvents()
        Modal.Run(Sub() f.cmdSELECTCUST.PerformClick(), Pick(7))
        Assert.Equal("Doe, Jane", f.lblCOMPANY.Text)
        f.cboPROJECT.SelectedIndex = 0
        f.cboPROJECT_PHASE.SelectedIndex = 0
        Assert.Equal("40.00", f.lblSUMM_PHASE_RATE.Text)

        ' Clock In opens one entry only; Clock Out closes it on rounded times.
        Modal.Run(Sub() f.cmdCLOCKIN.PerformClick())
        Modal.Run(Sub() f.cmdCLOCKIN.PerformClick())
        Assert.Equal({"Must Clock Out before you can clock in again"}, Modal.Messages)
        Assert.Equal("<open>", Entries().Single()("PROJECT_PHASE"))
        ' Ctrl+X in the work-completed box is the text box's own: the time clock stays open.
        f.txtWORK_COMPLETED.Text = "Set"
        f.txtWORK_COMPLETED.Focus()
        Dim keyloop As New ApplicationContext
        PressKeys(f, "ctrl+x", Sub() keyloop.ExitThread())
        Application.Run(keyloop)
        Assert.True(f.Visible)
        f.txtWORK_COMPLETED.Text = "Set rafters"
        Modal.Run(Sub() f.cmdCLOCKOUT.PerformClick())
        Dim e As DataRow = Entries().Single()
        Assert.Equal("Framing Set rafters 40", e("PROJECT_PHASE") & " " & e("WORK_COMPLETED") & " " & e("RATE_PER_HOUR"))
        Assert.Equal(0, CDate(e("TIME_END")).Minute Mod 3)
        Assert.Equal(f.GET_HOURS_WORKED(e("TIME_START"), e("TIME_END")), CDbl(e("HOURS")))

        ' Clock Out again, declining to re-clock out but updating the text, changes only the text.
        f.cboPROJECT_PHASE.Text = "Roofing"
        f.txtWORK_COMPLETED.Text = "Set rafters and purlins"
        Modal.Run(Sub() f.cmdCLOCKOUT.PerformClick(),
                  Function(d As Form)
                      If Modal.MessageText(d) Is Nothing OrElse Not Modal.MessageText(d).Contains("re-clock out") Then Return False
                      Modal.Buttons(d).First(Function(b) b.Text.Replace("&", "") = "No").PerformClick()
                      Return True
                  End Function)
        e = Entries().Single()
        Assert.Equal("Framing Set rafters and purlins 40", e("PROJECT_PHASE") & " " & e("WORK_COMPLETED") & " " & e("RATE_PER_HOUR"))

        ' Range (here one with no entries; a Clock In meanwhile stays out of the list), then All.
        f.optDATERANGE.Checked = True
        f.txtDATEFROM.Text = "1/1/2020"
        f.txtDATETO.Text = "1/31/2020"
        f.cmdGET.PerformClick()
        Assert.Equal("R:1/01/2020-1/31/2020", Rows("SELECT TCSETTINGS FROM CONTACTS WHERE CONTACT_ID=7").Rows(0)(0))
        Modal.Run(Sub() f.cmdCLOCKIN.PerformClick())
        Assert.Equal(0, CType(f.DataGrid1.DataSource, DataTable).Rows.Count)
        f.optALL.Focus()
        f.optALL.Checked = True
        Assert.Equal(2, CType(f.DataGrid1.DataSource, DataTable).Rows.Count)

        ' Switch closes the open entry on the phase now chosen and opens the next.
        f.cboPROJECT_PHASE.Text = "Roofing"
        f.txtWORK_COMPLETED.Text = "Shingles"
        Modal.Run(Sub() f.cmdSWITCH.PerformClick())
        Assert.Equal("Framing|Roofing|<open>", String.Join("|", Entries().Select(Function(r) r("PROJECT_PHASE"))))
        Assert.Equal(50.0, CDbl(Entries()(1)("RATE_PER_HOUR")))

        ' Update the first entry to an overnight shift; Remove the open one; totals.
        f.DataGrid1.CurrentRowIndex = 0
        f.txtTIME_START.Text = "10:01 PM"
        f.txtTIME_END.Text = "02:00 AM"
        Modal.Run(Sub() f.cmdUPDATE.PerformClick())
        Assert.Equal("10:00 PM 02:00 AM 4", Entries()(0)("TIME_START") & " " & Entries()(0)("TIME_END") & " " & Entries()(0)("HOURS"))
        f.DataGrid1.CurrentRowIndex = 2
        Modal.Run(Sub() f.cmdREMLINE.PerformClick())
        Assert.Equal(2, Entries().Length)
        Assert.Equal(Entries().Sum(Function(r) CDbl(r("HOURS"))) & " hrs", f.lblTOTAL_HOURS.Text)
        Assert.Equal(Format(Entries().Sum(Function(r) r("HOURS") * r("RATE_PER_HOUR")), "$#####0.00"), f.lblTOTALAMOUNT.Text)

        ' The week list runs Saturday to Friday; the first week holds today.
        f.optWEEK.Checked = True
        f.cboSELWEEK.Focus()
        f.cboSELWEEK.SelectedIndex = 0
        Assert.Equal(DayOfWeek.Saturday, CDate(f.txtDATEFROM.Text).DayOfWeek)
        Assert.InRange(Today, CDate(f.txtDATEFROM.Text), CDate(f.txtDATETO.Text))
        Assert.Equal(2, CType(f.DataGrid1.DataSource, DataTable).Rows.Count)

        ' Transfer moves the listed entries to the picked contact.
        Modal.Run(Sub() f.mnuTRANSFER.PerformClick(), Pick(8))
        Assert.Equal("Items Transferred", Modal.Messages.Last())
        Assert.All(Entries(), Sub(r) Assert.Equal("8 Roe, Rick", r("CONTACT_ID") & " " & r("COMPANY")))
        f.Close()
    End Sub

    <Fact>
    Public Sub ReportPrintsTheHoursPerPhase()
        AddProject()
        execute_sql("INSERT INTO TIMECLOCK (WORK_ID, CONTACT_ID, PROJECT, PROJECT_PHASE, WORK_TIME, DATE_WORKED, DATE_DOW, TIME_START, TIME_END, WORK_COMPLETED, RATE_PER_HOUR, HOURS) VALUES (1, 7, 'Barn roof', 'Framing', '2026113008:00', #11/30/2026#, 'Mon', '08:00 AM', '10:00 AM', 'Set rafters', 40, 2)")
        execute_sql("INSERT INTO TIMECLOCK (WORK_ID, CONTACT_ID, PROJECT, PROJECT_PHASE, WORK_TIME, DATE_WORKED, DATE_DOW, TIME_START, TIME_END, WORK_COMPLETED, RATE_PER_HOUR, HOURS) VALUES (2, 7, 'Barn roof', 'Framing', '2026120108:00', #12/1/2026#, 'Tue', '08:00 AM', '09:30 AM', 'Braced walls', 40, 1.5)")
        execute_sql("INSERT INTO TIMECLOCK (WORK_ID, CONTACT_ID, PROJECT, PROJECT_PHASE, WORK_TIME, DATE_WORKED, DATE_DOW, TIME_START, TIME_END, WORK_COMPLETED, RATE_PER_HOUR, HOURS) VALUES (3, 7, 'Barn roof', 'Roofing', '2026120208:00', #12/2/2026#, 'Wed', '08:00 AM', '10:15 AM', 'Shingles', 50, 2.25)")
        Dim f As New frmTIMECLOCK
        f.Show()
        Application.DoEvents()
        Modal.Run(Sub() f.cmdSELECTCUST.PerformClick(), Pick(7))
        f.cboPROJECT.SelectedIndex = 0
        f.optDATERANGE.Checked = True
        f.txtDATEFROM.Text = "12/1/2026"
        f.txtDATETO.Text = "12/31/2026"
        f.cmdGET.PerformClick()
        ' The report goes to the printer picked in the list: Windows Forms opens no printer dialog.
        Dim asked As New List(Of String)
        Dim text As String = PrintedText(Sub() f.cmdPRINT.PerformClick(),
            Function(d As Form)
                Dim p As frmTIMECLOCK_PRINT = TryCast(d, frmTIMECLOCK_PRINT)
                If p Is Nothing Then
                    If d.GetType().Assembly Is GetType(Form).Assembly Then asked.Add(d.GetType().Name)
                    Return False
                End If
                p.cboPROJECT_PHASE.Text = "Framing"
                p.cboSELPRINTER.Text = "PDF"
                p.BeginInvoke(Sub()
                                  p.cmdPRINT.PerformClick()
                                  p.Close()
                              End Sub)
                Return True
            End Function)
        ' Only December's Framing entry; its phase line holds the range's hours, then all hours
        ' and the quoted ones.
        text = System.Text.RegularExpressions.Regex.Replace(text, " +", " ")
        Assert.Contains("Services Performed for Date Range:12/01/2026 - 12/31/2026", text)
        Assert.Contains("Framing 12/01 Tue 08:00 AM 09:30 AM 1.50 Braced walls", text)
        Assert.DoesNotContain("Set rafters", text)
        Assert.DoesNotContain("Shingles", text)
        Assert.Contains("Framing 1.50 3.50 10.00", text)
        Assert.Contains("TOTAL HOURS: 1.50 3.50 10.00", text)
        Assert.Empty(asked)
        f.Close()

        ' A project with more quoted phases than a page holds: after the page of entries, its
        ' summary takes the next page, which it overfills, and the report ends there.
        For i As Integer = 1 To 100
            execute_sql("INSERT INTO TIMECLOCK_PROJECT_PHASES (CONTACT_ID, PROJECT, PROJECT_PHASE, PHASE_ORDER, COST, RATE, EST_HOURS, PHASE_COMPLETE, PHASE_PAID) VALUES (7, 'Barn roof', 'Step " & i & "', " & i + 2 & ", 0, 40, 1, 0, 0)")
        Next
        Dim pages As Integer = 0
        Using p As New frmPRINT With {.mypreview = False, .myprintername = "PDF", .myreportname = "TIMECLOCK", .mycontact_id = 7, .mytc_opt = "ALL",
                                      .mytc_project = "Barn roof", .mytc_project_phase = "(All)", .mytc_filtproj = False, .mytc_workedon = "N"}
            AddHandler p.pdTIMECLOCK.PrintPage, Sub(s, ev)
                                                    pages += 1
                                                    If pages = 10 Then ev.HasMorePages = False
                                                End Sub
            Modal.Run(Sub() p.ShowDialog())
        End Using
        Assert.Equal(2, pages)
    End Sub

    <Fact>
    Public Sub ProjectsAreAddedReorderedRenamedAndDeleted()
        ' As the main window's Quotes button opens it, for the contact last picked.
        basMAIN.g_contact_id = 7
        Dim f As New frmTIMECLOCK_PROJECTS
        f.lblCONTACT_ID.Text = basMAIN.g_contact_id
        f.Show()
        f.Activate()
        For i As Integer = 1 To 100
            Application.DoEvents()
            If f.dbcPROJECTS.Items.Count > 0 Then Exit For
            Threading.Thread.Sleep(20)
        Next
        Assert.Equal("Project Quotes For: Doe, Jane", f.Text)

        ' A new project with three phases; the cost is hours times rate on leaving the rate.
        f.txtPROJECT.Text = "Barn roof"
        For Each phase As String In {"Framing 10 40", "Roofing 10 50", "Painting 2 30"}
            f.txtPROJECT_PHASE.Text = phase.Split(" "c)(0)
            f.txtEST_HOURS.Text = phase.Split(" "c)(1)
            f.txtRATE.Focus()
            f.txtRATE.Text = phase.Split(" "c)(2)
            f.txtNOTES.Focus()
            f.cmdADD.PerformClick()
        Next
        f.cmdSAVE.PerformClick()
        Assert.Equal("Barn roof 960", String.Join(",", Rows("SELECT * FROM TIMECLOCK_PROJECTS").Rows.Cast(Of DataRow).Select(Function(r) r("PROJECT") & " " & r("PROJECT_COST"))))
        Dim phases = Function() String.Join(",", Rows("SELECT * FROM TIMECLOCK_PROJECT_PHASES ORDER BY PHASE_ORDER").Rows.Cast(Of DataRow).Select(Function(r) r("PROJECT") & ":" & r("PROJECT_PHASE") & " " & r("RATE") & " " & r("COST")))
        Assert.Equal("Barn roof:Framing 40 400,Barn roof:Roofing 50 500,Barn roof:Painting 30 60", phases())

        ' Roofing moves up, Painting goes.
        f.dgPROJECT_PHASES.CurrentRowIndex = 1
        f.cmdUP.PerformClick()
        f.dgPROJECT_PHASES.CurrentRowIndex = 2
        f.cmdREMOVE.PerformClick()
        f.cmdSAVE.PerformClick()
        Assert.Equal("Barn roof:Roofing 50 500,Barn roof:Framing 40 400", phases())
        Assert.Equal(900.0, CDbl(Rows("SELECT * FROM TIMECLOCK_PROJECTS").Rows(0)("PROJECT_COST")))

        ' Renaming the project and a phase carries into the logged time.
        execute_sql("INSERT INTO TIMECLOCK (WORK_ID, CONTACT_ID, PROJECT, PROJECT_PHASE, HOURS) VALUES (1, 7, 'Barn roof', 'Framing', 2)")
        execute_sql("INSERT INTO TIMECLOCK (WORK_ID, CONTACT_ID, PROJECT, PROJECT_PHASE, HOURS) VALUES (2, 7, 'Barn roof', 'Roofing', 2)")
        f.txtPROJECT.Text = "Barn roof 2"
        f.dgPROJECT_PHASES.CurrentRowIndex = 1
        f.txtPROJECT_PHASE.Text = "Frame"
        f.cmdSAVE.PerformClick()
        Assert.Equal("Barn roof 2:Roofing 50 500,Barn roof 2:Frame 40 400", phases())
        Assert.Equal("Barn roof 2:Frame,Barn roof 2:Roofing", String.Join(",", Rows("SELECT * FROM TIMECLOCK ORDER BY WORK_ID").Rows.Cast(Of DataRow).Select(Function(r) r("PROJECT") & ":" & r("PROJECT_PHASE"))))

        ' Delete is refused while time is logged; a project without any goes with its phases.
        Modal.Run(Sub() f.cmdDELETE.PerformClick())
        Assert.Equal({"Cannot Delete Project!  Items Exist for this Project"}, Modal.Messages)
        f.dbcPROJECTS.SelectedIndex = 0
        ' A real Tab from the new project's name goes on to the phase grid.
        f.txtPROJECT.Focus()
        Dim keyloop As New ApplicationContext
        PressKeys(f, "Tab", Sub() keyloop.ExitThread())
        Application.Run(keyloop)
        ' One phase added before the name is typed, one saved with it.
        f.txtPROJECT_PHASE.Text = "Walls"
        f.cmdADD.PerformClick()
        f.txtPROJECT.Text = "Shed"
        f.txtPROJECT_PHASE.Text = "Floor"
        f.cmdSAVE.PerformClick()
        Assert.Equal(2, Rows("SELECT * FROM TIMECLOCK_PROJECT_PHASES WHERE PROJECT = 'Shed'").Rows.Count)
        Modal.Run(Sub() f.cmdDELETE.PerformClick())
        Assert.Equal({"Delete this project?", "Project Deleted!"}, Modal.Messages)
        Assert.Equal(1, Rows("SELECT * FROM TIMECLOCK_PROJECTS").Rows.Count)
        Assert.Equal("Barn roof 2:Roofing 50 500,Barn roof 2:Frame 40 400", phases())
        f.Close()
    End Sub

    <Fact>
    Public Sub HoursWorkedCrossMidnightAndKeepFourDecimals()
        Using f As New frmTIMECLOCK
            Assert.Equal(0.1667, f.GET_HOURS_WORKED("11:50 PM", "12:00 AM"))
            Assert.Equal(2.3333, f.GET_HOURS_WORKED("10:40 PM", "01:00 AM"))
            Assert.Equal(0.0, f.GET_HOURS_WORKED("08:00 AM", "08:00 AM"))
        End Using
    End Sub
End Class
