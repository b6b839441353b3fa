''' <summary>
''' The database jobs on a file of each test's own: the schema made for a new file, the time-clock
''' queries and lists, through an adapter and its command builder as the forms use them.
''' </summary>
Public Class DatabaseTests
    Inherits JobTest

    ''' <summary>
    ''' Saves rows as the forms do: an empty SELECT gives the columns, then NewRow, a command
    ''' builder on the adapter, Update.
    ''' </summary>
    Private Shared Sub Add(ByVal sql As String, ByVal columns As String, ByVal ParamArray values()() As Object)
        Dim da As Object = Jet("OleDbDataAdapter", sql, basMAIN.g_database_name)
        Dim dt As New DataTable
        da.Fill(dt)
        For Each v As Object() In values
            Dim dr As DataRow = dt.NewRow
            For i As Integer = 0 To v.Length - 1
                dr(columns.Split(","c)(i)) = v(i)
            Next
            dt.Rows.Add(dr)
        Next
        Jet("OleDbCommandBuilder", da)
        da.Update(dt)
    End Sub

    <Fact>
    Public Sub TimeClockTotalsRangesAndListsComeFromSavedEntries()
        Add("SELECT * FROM TIMECLOCK_PROJECTS WHERE CONTACT_ID = -1", "CONTACT_ID,PROJECT,PROJECT_COST", New Object() {7, "Barn's roof", 900})
        Add("SELECT * FROM TIMECLOCK_PROJECT_PHASES WHERE CONTACT_ID = -1", "CONTACT_ID,PROJECT,PROJECT_PHASE,RATE,PHASE_ORDER,PHASE_COMPLETE",
            New Object() {7, "Barn's roof", "Roofing", "55", 2, False}, New Object() {7, "Barn's roof", "Framing", "40", 1, True})
        Add("SELECT * FROM TIMECLOCK WHERE WORK_ID = -1", "WORK_ID,CONTACT_ID,PROJECT,PROJECT_PHASE,DATE_WORKED,HOURS,RATE_PER_HOUR",
            New Object() {1, 7, "Barn's roof", "Framing", "11/30/2026", 2, 40}, New Object() {2, 7, "Barn's roof", "Framing", "12/01/2026", 1.5, 40},
            New Object() {3, 7, "Barn's roof", "Roofing", "12/15/2026", 2.25, 55}, New Object() {4, 7, "Barn's roof", "Framing", "12/16/2026", 4, 40})
        Assert.True(IO.File.Exists(dir & "/JTDATA.MDB"))

        Assert.Equal(7.5, basMAIN.TIMECLOCK_GETHOURS(7, "Barn's roof", "Framing"))
        Assert.Equal(55.0, basMAIN.TIMECLOCK_GETPHASERATE(7, "Barn's roof", "Roofing"))
        Assert.Equal(0.0, basMAIN.TIMECLOCK_GETHOURS(7, "Barn's roof", "Painting"))

        ' The range keeps its first and last day, in the list and in the per-phase summary.
        Dim da As Object = Jet("OleDbDataAdapter", basMAIN.TIMECLOCK_SQL(7, "RANGE", False, "Barn's roof", "(All)", "12/1/2026", "12/15/2026", False), basMAIN.g_database_name)
        Dim dt As New DataTable
        da.Fill(dt)
        Assert.Equal(New Date() {#12/1/2026#, #12/15/2026#}, dt.Rows.Cast(Of DataRow).Select(Function(r) CDate(r("DATE_WORKED"))).ToArray())
        Dim sums As DataTable = Rows(basMAIN.TIMECLOCK_SQL(7, "RANGE", False, "Barn's roof", "(All)", "12/1/2026", "12/15/2026", True))
        Assert.Equal("Framing 1.5 60|Roofing 2.25 123.75", String.Join("|", sums.Rows.Cast(Of DataRow).Select(Function(r) r("PROJECT_PHASE") & " " & r("HOURS") & " " & r("TOT"))))

        ' Clock-out: the list's last row is written back through a SELECT of that entry alone.
        da.SelectCommand.CommandText = "SELECT * FROM TIMECLOCK WHERE WORK_ID = 3"
        dt.Rows(1)("HOURS") = 3
        Jet("OleDbCommandBuilder", da)
        da.Update(dt)
        Assert.Equal(3.0, basMAIN.TIMECLOCK_GETHOURS(7, "Barn's roof", "Roofing"))

        Dim cbo As New ComboBox
        basMAIN.LOAD_PROJECTS(cbo, 7)
        Assert.Equal(New Object() {"(Select)", "Barn's roof"}, cbo.Items.Cast(Of Object).ToArray())
        basMAIN.LOAD_PROJECT_PHASES(cbo, 7, "Barn's roof")
        Assert.Equal(New Object() {"(All)", "Framing", "Roofing"}, cbo.Items.Cast(Of Object).ToArray())
        Assert.True(Rows("SELECT * FROM TIMECLOCK_PROJECT_PHASES WHERE PROJECT_PHASE='Framing'").Rows(0)("PHASE_COMPLETE"))
    End Sub

    <Fact>
    Public Sub WeekListRunsBackToTheEarliestEntry()
        Add("SELECT * FROM TIMECLOCK WHERE WORK_ID = -1", "WORK_ID,CONTACT_ID,DATE_WORKED", New Object() {1, 7, Today.AddDays(-20)})
        Dim cbo As New ComboBox
        basMAIN.ADJUST_WEEK("Sun - Sat", cbo)
        Assert.Equal(4, cbo.Items.Count)
    End Sub
End Class
