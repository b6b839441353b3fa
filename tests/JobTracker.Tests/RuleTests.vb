''' <summary>
''' The time, phone, name and query rules that the contact and time-clock jobs rest on.
''' </summary>
Public Class RuleTests
    <Fact>
    Public Sub RoundTimeStepsToThreeMinutesAndWrapsMidnight()
        ' ROUNDTIME goes to the nearest multiple of three minutes: 34 is one past 33 and goes
        ' down, 35 is one short of 36 and goes up.
        Assert.Equal("10:33 AM", basMAIN.ROUNDTIME("10:34"))
        Assert.Equal("10:36 AM", basMAIN.ROUNDTIME("10:35"))
        ' 23:59 rounds to 24:00, which wraps to 12:00 AM.
        Assert.Equal("12:00 AM", basMAIN.ROUNDTIME("23:59"))
        Assert.Equal("", basMAIN.ROUNDTIME(""))
    End Sub

    <Fact>
    Public Sub TwelveAndTwentyFourHourTimesConvertBothWays()
        Assert.Equal("13:05", basMAIN.TOMIL("1:05 PM"))
        ' An AM hour of 12 becomes 00, and text that is not a time gives "".
        Assert.Equal("00:15", basMAIN.TOMIL("12:15 AM"))
        Assert.Equal("", basMAIN.TOMIL("not a time"))
        ' TOAMPM pads the hour to two digits, and an out-of-range time such as 25:99 gives "".
        Assert.Equal("01:05 PM", basMAIN.TOAMPM("13:05"))
        Assert.Equal("", basMAIN.TOAMPM("25:99"))
    End Sub

    <Fact>
    Public Sub PhonesAreFormattedByDigitCount()
        basMAIN.g_my_areacode = "312"
        ' Eleven digits starting with 1 drop the 1; seven digits take g_my_areacode; six digits
        ' are only trimmed.
        Assert.Equal("(212) 555-0100", basMAIN.VPHONE("1-212-555-0100"))
        Assert.Equal("(312) 555-0100", basMAIN.VPHONE(" 555.0100 "))
        Assert.Equal("555-01", basMAIN.VPHONE(" 555-01 "))
        basMAIN.g_my_areacode = ""
        ' With no area code set, seven digits stay as typed.
        Assert.Equal("5550100", basMAIN.VPHONE("5550100"))
    End Sub

    <Fact>
    Public Sub NamesAndAddressesAreCapitalisedOnlyWhenSwitchedOn()
        basMAIN.g_formatcontactfields = "Y"
        ' The second argument True asks for address rules: ordinals such as 12th lowered, USA kept
        ' upper, C/O left alone.
        Assert.Equal("John Smith III", basMAIN.FORMAT_NAME_ADD("john smith iii", False))
        Assert.Equal("O'Brien-Smith", basMAIN.FORMAT_NAME_ADD("o'brien-smith", False))
        Assert.Equal("12th Street", basMAIN.FORMAT_NAME_ADD("12TH STREET", True))
        Assert.Equal("USA", basMAIN.FORMAT_NAME_ADD("usa", True))
        ' A leading "*" is dropped and the rest is kept exactly as typed.
        Assert.Equal("mcDONALD", basMAIN.FORMAT_NAME_ADD("*mcDONALD", False))
        Assert.Equal("C/O jim", basMAIN.FORMAT_NAME_ADD("C/O jim", True))
        basMAIN.g_formatcontactfields = "N"
        Assert.Equal("john smith", basMAIN.FORMAT_NAME_ADD("john smith", False))
    End Sub

    <Fact>
    Public Sub TimeClockQueryFiltersByRangeProjectAndPhase()
        ' A yyyy-mm-dd date is written as #12/01/2026#, and the apostrophe in the project is
        ' doubled.
        Dim st As String = basMAIN.TIMECLOCK_SQL(7, "RANGE", True, "Barn's roof", "Framing", "2026-12-01", "12/15/2026", False)
        Assert.Equal("SELECT * FROM TIMECLOCK WHERE CONTACT_ID = 7 AND DATE_WORKED >=#12/01/2026# AND DATE_WORKED<=#12/15/2026# AND PROJECT='Barn''s roof' AND PROJECT_PHASE='Framing' ORDER BY WORK_TIME", st)
        ' "ALL" drops the date range, "(All)" drops the phase filter, and the last argument True
        ' gives per-phase hour and money totals.
        st = basMAIN.TIMECLOCK_SQL(7, "ALL", True, "Roof", "(All)", "12/01/2026", "12/15/2026", True)
        Assert.Equal("SELECT DISTINCT(PROJECT_PHASE) AS PROJECT_PHASE, SUM(HOURS) AS HOURS, SUM(HOURS * RATE_PER_HOUR) AS TOT FROM TIMECLOCK WHERE CONTACT_ID = 7 AND PROJECT='Roof' GROUP BY PROJECT_PHASE ORDER BY PROJECT_PHASE", st)
        st = basMAIN.TIMECLOCK_SQL(7, "RANGE", False, "Roof", "Framing", "bad date", "12/15/2026", False)
        Assert.Equal("SELECT * FROM TIMECLOCK WHERE CONTACT_ID = 7 AND PROJECT='Roof' ORDER BY WORK_TIME", st)
    End Sub

    <Fact>
    Public Sub ItemsAndSplitsAreReadFromStrings()
        ' Pairs are split on ";" and a missing key gives Nothing.
        Assert.Equal("2", basMAIN.PARSE_ITEM("A=1;B=2", "B"))
        Assert.Equal("1", basMAIN.PARSE_ITEM("A=1;B=2", "A"))
        Assert.Null(basMAIN.PARSE_ITEM("A=1;B=2", "C"))
        ' INSTR_LF gives the trimmed text left of the separator, or the whole string untouched
        ' when it is absent; INSTR_RT gives the trimmed right side, or "".
        Assert.Equal("a", basLIBRARY.INSTR_LF("a = b", "="))
        Assert.Equal("a = b ", basLIBRARY.INSTR_LF("a = b ", ":"))
        Assert.Equal("b", basLIBRARY.INSTR_RT("a = b", "="))
        Assert.Equal("", basLIBRARY.INSTR_RT("a = b", ":"))
    End Sub
End Class
