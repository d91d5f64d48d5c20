''' <summary>UtilitiesService (and GeneralService's running-number and month-end ops) through the running
''' server. Own keys: prefix "UTL", country "UT", root script "UTLR", company "UTL1", upload option "UTLUP".</summary>
<Collection("Server")>
Public Class UtilitiesTests

    ''' <summary>
    ''' Each call fetches a new service proxy from the host.
    ''' </summary>
    Private Shared Function Svc() As IUtilitiesService
        Return Service(Of IUtilitiesService)("UtilitiesService")
    End Function

    Private Shared Sub Exec(sql As String, ParamArray values As Object())
        Using cn = FendarenCommon.GetConnection(), cmd As New SqlCommand(sql, cn)
            For i = 0 To values.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, values(i))
            Next
            cn.Open()
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    <Fact>
    Public Sub RunningNumberRestartsInANewYearAndMonthThenCountsOn()
        Dim general = Service(Of IGeneralService)("GeneralService")
        Dim pref As New dsGeneralSDF.aaAAARunningNoPrefSdfDataTable
        ' The stored financial year and month lie behind the business date, so the first draw
        ' restarts at 0001 even though a current number is saved.
        pref.Rows.Add("UTL", "-", 1, 2001, 2, 1, 1, 42, 4)
        general.UpdateRunningNoPrefbyPrefix(pref)
        Dim s = Svc()
        ' The yyMM stamp comes from the business date, so for a December 2026 date the numbers
        ' read "UTL-26120001", then "...0002".
        Dim yymm = s.GetBizDate(0).ToString("yyMM")
        Assert.Equal("UTL-" & yymm & "0001", s.FendarenRunningNo("UTL", ""))
        Assert.Equal("UTL-" & yymm & "0002", s.FendarenRunningNo("UTL", ""))
        Dim saved = general.GetRunningNoPrefbyPrefix("UTL")(0)
        ' After two draws the saved current number is 3, the next one to hand out.
        Assert.Equal(3D, CDec(saved("CurRunNo")))
        ' The saved financial month becomes the business date's month, taken from the MM part of
        ' yymm.
        Assert.Equal(CInt(yymm.Substring(2)), CInt(saved("FinMth")))
        ' An unknown prefix raises a fault instead of returning a number.
        Dim fault = Assert.ThrowsAny(Of FaultException)(Function() s.FendarenRunningNo("UTLNONE", ""))
        Assert.Contains("Invalid Running No Prefix Code!-UTLNONE", fault.Message)
    End Sub

    <Fact>
    Public Sub RunningNumberCarriesTheTransactionPrefixAndWrapsPastItsLength()
        ' This prefix has no separator, no year or month reset, a current number of 99 and a
        ' length of 2.
        Exec("INSERT INTO dbo.aaAAARunningNoPrefSdf (qPrefix, PrefixSep, ResetByYear, FinYear, NoOfYear, ResetByMth, FinMth, CurRunNo, RunNoLength) VALUES ('UTLW', '', 0, 2001, 2, 0, 1, 99, 2)")
        Dim s = Svc()
        ' A transaction code of "UR" puts "R" before the number. After 99 the counter wraps, so
        ' the next plain draws are 01 and 02.
        Assert.Equal("UTLWR99", s.FendarenRunningNo("UTLW", "UR"))
        Assert.Equal("UTLW01", s.FendarenRunningNo("UTLW", ""))
        Assert.Equal("UTLW02", s.FendarenRunningNo("UTLW", ""))
    End Sub

    <Fact>
    Public Sub LookUpDescribeQueryAndDeleteARow()
        Exec("INSERT INTO dbo.FundTypeSdf (qFundType, Description) VALUES ('U', 'Utilities type'), ('V', 'Other type')")
        Dim s = Svc()
        Assert.Equal("Utilities type", s.GetLookUpData("qFundType, Description", "FundTypeSdf", "U")(0)("Description"))
        ' Criteria and filter narrow the rows, ordered by the given order.
        Dim all = s.GetALLColDT("qFundType, Description", "FundTypeSdf", Nothing, "qFundType IN ('U', 'V', 'E')", "qFundType <> 'E'", "Description")
        ' Sorting by Description puts "Other type" before "Utilities type". The excluded E never
        ' appears, and each row carries Code and TableName columns.
        Assert.Equal({"V", "U"}, all.Select(Function(r) CStr(r("Code"))))
        Assert.Equal("FundTypeSdf", all(0)("TableName"))
        Assert.Equal("Utilities type", s.GetDesc("Description", "FundTypeSdf", "qFundType", "U", ""))
        Dim err As String = ""
        ' A good query returns a DataSet and leaves err empty.
        Assert.Equal(1, s.RunSQL("SELECT qFundType FROM dbo.FundTypeSdf WHERE qFundType = 'U'", err).Tables(0).Rows.Count)
        Assert.Equal("", err)
        ' A failing query reports through err instead of throwing.
        s.RunSQL("SELECT qRole FROM dbo.NoSuchTable", err)
        Assert.NotEqual("", err)
        ' The extra condition matches no row with code U, so nothing is deleted.
        s.DeleteTableRow("FundTypeSdf", "qFundType", "U", "Description = 'Other type'")
        Assert.Equal("Utilities type", s.GetDesc("Description", "FundTypeSdf", "qFundType", "U", ""))
        s.DeleteTableRow("FundTypeSdf", "qFundType", "U", "")
        ' GetDesc returns "0" when the key no longer exists.
        Assert.Equal("0", s.GetDesc("Description", "FundTypeSdf", "qFundType", "U", ""))
    End Sub

    <Fact>
    Public Sub TableShapeHandedOutAndRowsInserted()
        Dim s = Svc()
        ' The table comes back empty but shaped like the named database table, ready to be filled.
        Dim dt = s.CreateDataTableByTableName("aaAAAHolidaySdf")
        Assert.Equal(0, dt.Rows.Count)
        Dim row = dt.NewRow()
        row("qHolidayCodeID") = "UTLBULK" : row("HolidayDesc") = "Bulk day" : row("qStateID") = "S9"
        row("HolidayDate") = #4/1/2027# : row("qCountryID") = "UT" : row("KeyInDate") = Now : row("KeyInBy") = "admin"
        dt.Rows.Add(row)
        s.InsertByDataTable("aaAAAHolidaySdf", dt)
        Assert.Equal("Bulk day", s.GetDesc("HolidayDesc", "aaAAAHolidaySdf", "qHolidayCodeID", "UTLBULK", ""))
        ' A table name with a bracket and a comment marker is refused with a fault.
        Assert.ThrowsAny(Of FaultException)(Function() s.CreateDataTableByTableName("Role]; --"))
    End Sub

    <Fact>
    Public Sub GlobalParametersReadAndSaved()
        Dim s = Svc()
        Dim g = s.GlobalData()
        Assert.Equal("UR01", g(0).qCompanyID)
        ' Offset 0 gives the business date and -1 the last business date. Offset 1 has no match
        ' and returns Date.MinValue.
        Assert.Equal(g(0).BizDate, s.GetBizDate(0))
        Assert.Equal(g(0).LstBizDate, s.GetBizDate(-1))
        Assert.Equal(Date.MinValue, s.GetBizDate(1))
        Assert.Equal("UR01", s.GetGlobalSdf("UR01")(0).qCompanyID)
        Assert.Equal("Unit Registry Company", s.GetGlobalCustomColumn()(0)("CompanyName"))
        Assert.InRange(s.G_dtSysNow(), Now.AddMinutes(-5), Now.AddMinutes(5))
        Dim rate = g(0).GSTRate
        ' The GST rate is changed only for this check and written back below, because the global
        ' row is shared by the other tests.
        g(0).GSTRate = 6.5
        s.UpdateGlobalSdf(g)
        Assert.Equal(6.5, s.g_dGSTRate())
        g = s.GlobalData()
        g(0).GSTRate = rate
        s.UpdateGlobalSdf(g)
    End Sub

    <Fact>
    Public Sub WorkDaysSkipWeekendsAndHolidays()
        Dim s = Svc()
        ' Thu 24 Dec 2026: Christmas (a common holiday, "2512") and the weekend are skipped, both ways.
        Assert.Equal(#12/28/2026#, s.GetWorkDay(#12/24/2026#, 1, "MY", False))
        Assert.Equal(#12/24/2026#, s.GetWorkDay(#12/28/2026#, -1, "MY", False))
        ' With the last argument True the result is Saturday 26 Dec: Christmas is still skipped,
        ' but the weekend is not.
        Assert.Equal(#12/26/2026#, s.GetWorkDay(#12/24/2026#, 1, "MY", True))
        ' Tue 15 Sep 2026: Malaysia Day (a dated public holiday) on the 16th is skipped.
        Assert.Equal(#9/18/2026#, s.GetWorkDay(#9/15/2026#, 2, "MY", False))
        ' Week days: the month end counts even on a Sunday (31 Jan 2027).
        Assert.Equal(#1/31/2027#, s.GetWeekDay(#1/29/2027#, 1, "False"))
        Assert.Equal(#2/1/2027#, s.GetWeekDay(#1/29/2027#, 2, "False"))
        ' Holidays count as week days unless asked for.
        Assert.Equal(#12/25/2026#, s.GetWeekDay(#12/24/2026#, 1, "False"))
        ' Passing "True" skips both Christmas and the weekend that follows it.
        Assert.Equal(#12/28/2026#, s.GetWeekDay(#12/24/2026#, 1, "True"))
    End Sub

    <Fact>
    Public Sub ClosingDatesAndMonthEndControlData()
        ' Closing dates from 2001 keep these rows away from any current closing data.
        Exec("INSERT INTO dbo.ClosingDateHst (ClosingDate) VALUES (@p0), (@p1)", #1/31/2001#, #2/28/2001#)
        Dim s = Svc()
        ' The close date is also offered as a dd-MMM-yyyy string, matched by month and year.
        Assert.Equal("28-Feb-2001", s.GetClosingDateHstInString("Feb-2001")(0)("ClosingDateString"))
        Assert.Equal(#2/28/2001#, s.GetClosingDateHst(#2/1/2001#)(0).ClosingDate)
        Assert.Equal(#1/31/2001#, s.GetPrevClosingDateHst(#2/28/2001#)(0).ClosingDate)
        Assert.Equal(#1/31/2001#, s.GetLastMthCloseDate(#2/28/2001#))
        Assert.Equal(#1/31/2001#, Service(Of IGeneralService)("GeneralService").GetLastMonthCloseDate(#2/28/2001#))
        Dim g = s.GlobalData()(0)
        ' The month-end close date and sequence are set here and restored in Finally, so a failing
        ' assertion still leaves the global row as it was.
        s.UpdateEOMGloablData(#12/31/2026#, 3)
        Try
            Assert.Equal(#12/31/2026#, s.GetGlobalCloseDate())
            Dim seq = s.GetGlobalSequenceView()(0)
            Assert.Equal(3, seq("CurrCloseSequence"))
            ' Close sequence 3 reports the script ID tied to that step.
            Assert.Equal("EomAgentAccHstCalculation", seq("CurrCloseScriptID"))
        Finally
            s.UpdateEOMGloablData(g.CloseDate, g.CurrCloseSequence)
        End Try
    End Sub

    <Fact>
    Public Sub ScriptsReorderedForARootScript()
        ' Sequence 0 marks UtlC as not selected, so it shows up only in the non-selected list.
        For Each r In {({"UtlA", 1}), ({"UtlB", 2}), ({"UtlC", 0})}
            Exec("INSERT INTO dbo.ProcessSequenceSdf (qScriptID, RootScript, ScriptDesc, Sequence, LastKeyInDate, LastKeyInBy) VALUES (@p0, 'UTLR', '', @p1, @p2, '')", r(0), r(1), #1/1/2026#)
        Next
        Dim s = Svc()
        Assert.Equal({"UtlA", "UtlB"}, s.GetProcessSequecebyRootScript("UTLR").Select(Function(r) r.qScriptID))
        Assert.Equal({"UtlC"}, s.GetNonSelectedScriptByRootScript("UTLR").Select(Function(r) r.qScriptID))
        Dim order As New DataTable("Order")
        order.Columns.Add("qScriptID") : order.Columns.Add("Sequence", GetType(Integer))
        ' The new order puts UtlC first and UtlA second. UtlB is left out and so drops out of the
        ' selected list.
        order.Rows.Add("UtlC", 1) : order.Rows.Add("UtlA", 2)
        Assert.True(s.UpdateProcessSequenceSdf(order, "UTLR"))
        Assert.Equal({"UtlC", "UtlA"}, s.GetProcessSequecebyRootScript("UTLR").Select(Function(r) r.qScriptID))
        ' The full list still includes UtlB, which is now ahead of the reordered scripts.
        Assert.Equal({"UtlB", "UtlC", "UtlA"}, s.GetAllProcessSequecebyRootScript("UTLR").Select(Function(r) r.qScriptID))
        Assert.Equal("admin", s.GetProcessSequecebyRootScript("UTLR")(0).LastKeyInBy)
    End Sub

    <Fact>
    Public Sub CompanyProfileAddedAndSaved()
        Dim s = Svc()
        Assert.Equal("Unit Registry Company", s.GetCompanysdfbyCompanyID("UR01")(0)("CompanyName"))
        Dim co As New dsCommonSdf.aaAAACompanySdfDataTable
        ' The values are positional and follow the typed table's column order.
        co.Rows.Add("UTL1", "Utility Co", "U-1", "Ipoh", "05-1", "u@localhost", "MY")
        s.UpdatecompanySdf(co)
        co = s.GetCompanysdfbyCompanyID("UTL1")
        co(0)("Tel") = "05-2"
        s.UpdatecompanySdf(co)
        Assert.Equal("05-2", s.GetCompanysdfbyCompanyID("UTL1")(0)("Tel"))
    End Sub

    <Fact>
    Public Sub HolidaysAddedFoundSavedAndDeleted()
        Dim s = Svc()
        s.AddCommonHoliday("UT", #3/10/2027#, "Utility day")
        ' A query in 2030 still finds the 2027 entry because common holidays are stored as day and
        ' month only ("1003").
        Dim c = s.GetSingleCommonHoliday("UT", #3/10/2030#)
        Assert.Equal("1003", c(0).ComHolidayDate)
        Assert.StartsWith("CH", c(0).qComHolidayID)
        Assert.Equal("admin", c(0).KeyInBy)
        c(0).ComHolidayDesc = "Renamed"
        s.UpdateCommonHolidaySdf(c)
        Assert.Equal("Renamed", s.GetCommonHoliday("UT")(0).ComHolidayDesc)
        s.AddPublicHoliday("UT", "S1", #3/11/2027#, "State day")
        ' Public holidays keep their full date and are listed by country, state and year.
        Assert.Equal(#3/11/2027#, s.GetHoliday("UT", "S1", 2027)(0).HolidayDate)
        Dim p = s.GetSingleHoliday("UT", "S1", #3/11/2027#)
        Assert.StartsWith("PH", p(0).qHolidayCodeID)
        p(0).HolidayDesc = "State day 2"
        s.UpdatePublicHolidaySdf(p)
        Assert.Equal("State day 2", s.GetHoliday("UT", "S1", 2027)(0).HolidayDesc)
        s.DeleteCommonHoliday("UT", #3/10/2027#)
        s.DeletePublicHoliday("UT", "S1", #3/11/2027#)
        Assert.Equal(0, s.GetCommonHoliday("UT").Count)
        Assert.Equal(0, s.GetHoliday("UT", "S1", 2027).Count)
    End Sub

    <Fact>
    Public Sub FileUploadedToItsFolderAndReportFolderDownloadedZipped()
        ' A fresh folder name keeps repeated runs apart, and the upload writes into it.
        Dim dir = Path.Combine(Path.GetTempPath(), "utl-upload-" & Guid.NewGuid().ToString("N"))
        Exec("INSERT INTO dbo.aaAAAFileUploadOptionSdf (qOptionCode, OptionDesc, UploadPath) VALUES ('UTLUP', 'Utilities', @p0)", dir)
        Dim s = Svc()
        Using body As New MemoryStream(Encoding.UTF8.GetBytes("hello"))
            ' The file goes to the upload option's UploadPath, and its full path is recorded in
            ' aaAAAFileUploadHst.
            s.UploadFile(New RemoteFileInfo With {.FileName = "a.txt", .FileOption = "UTLUP", .UserId = "admin", .FileByteStream = body})
        End Using
        Assert.Equal("hello", File.ReadAllText(Path.Combine(dir, "a.txt")))
        Assert.Equal(Path.Combine(dir, "a.txt"), s.GetDesc("FilePath", "aaAAAFileUploadHst", "qOptionCode", "UTLUP", ""))
        ' An unknown upload option faults.
        Assert.ThrowsAny(Of FaultException)(Sub() s.UploadFile(New RemoteFileInfo With {.FileName = "b.txt", .FileOption = "UTLNONE", .UserId = "admin", .FileByteStream = New MemoryStream()}))
        Dim report = "utl-" & Guid.NewGuid().ToString("N")
        Dim folder = Path.Combine(s.GlobalData()(0).RptPathStr, report)
        Directory.CreateDirectory(folder)
        File.WriteAllText(Path.Combine(folder, "r.txt"), "report")
        ' Asking for ".zip" zips the report folder into folder.zip next to it. The stream starts
        ' with the ZIP signature "PK".
        Using zip = s.DownloadFile(".zip", report), got As New MemoryStream
            zip.CopyTo(got)
            Assert.Equal("PK", Encoding.ASCII.GetString(got.ToArray(), 0, 2))
        End Using
        ' Naming an existing file returns that file's bytes as they are.
        Using plain = s.DownloadFile("pdf", report & ".zip"), got As New MemoryStream
            plain.CopyTo(got)
            Assert.Equal(New FileInfo(folder & ".zip").Length, got.Length)
        End Using
        ' A file that does not exist comes back as an empty stream.
        Using none = s.DownloadFile("pdf", report & ".pdf"), got As New MemoryStream
            none.CopyTo(got)
            Assert.Equal(0, got.Length)
        End Using
        ' The upload folder, the report folder and the generated zip are removed so the report
        ' path is not left with test output.
        Directory.Delete(dir, True) : Directory.Delete(folder, True) : File.Delete(folder & ".zip")
    End Sub
End Class
