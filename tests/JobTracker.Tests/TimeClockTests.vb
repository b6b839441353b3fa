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
        f.txtWORK_COMPLETED.Text = "Set rafters"
        Modal.Run(Sub() f.cmdCLOCKOUT.PerformClick())
        Dim e As DataRow = Entries().Single()
        Assert.Equal("Framing Set rafters 40", e("PROJECT_PHASE") & " " & e("WORK_COMPLETED") & " " & e("RATE_PER_HOUR"))
        Assert.Equal(0, CDate(e("TIME_END")).Minute Mod 3)
        Assert.Equal(f.GET_HOURS_WORKED(e("TIME_START"), e("TIME_END")), CDbl(e("HOURS")))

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
    Public Sub HoursWorkedCrossMidnightAndKeepFourDecimals()
        Using f As New frmTIMECLOCK
            Assert.Equal(0.1667, f.GET_HOURS_WORKED("11:50 PM", "12:00 AM"))
            Assert.Equal(2.3333, f.GET_HOURS_WORKED("10:40 PM", "01:00 AM"))
            Assert.Equal(0.0, f.GET_HOURS_WORKED("08:00 AM", "08:00 AM"))
        End Using
    End Sub
End Class
