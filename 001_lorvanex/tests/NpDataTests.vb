' modNpDB: the pedometer days a user has, read back by range as frmGraphNP.RefreshGraph reads them.
Public Class NpDataTests
    ''' <summary>
    ''' Settings of the user whose days are read; the constructor replaces them with a fresh value
    ''' for the test user, and the device test swaps in a second user.
    ''' </summary>
    Private conf As sNPUserConf
    Private wl As sWalkList
    Private pgw As sPgWork
    ''' <summary>
    ''' Upper bound 31 gives 32 slots, enough for the 24 hours of a day, the days of any month and
    ''' the 12 months of a year.
    ''' </summary>
    Private grp(31) As sWalkDispGraph

    ' A day with its totals; hours maps an hour to its steps and aerobic steps.
    Friend Shared Function NpDay(ByVal d As String, ByVal ns As Integer, ByVal sns As Integer, ByVal tns As Integer, ByVal cns As Integer,
                                 ByVal dist As Integer, ByVal fat As Integer, ByVal ParamArray hours() As Integer) As sNpDay
        Dim day As sNpDay
        day.ndate = d
        day.nwalk = ns : day.nwalks = sns : day.twalks = tns : day.carorie = cns : day.distance = dist : day.fat_burn = fat
        ' Each per-hour array has 24 slots, hours 0 to 23; an hour not passed in hours keeps 0
        ' steps and a 0 flag.
        day.time_nwalk = New Short(23) {} : day.time_nwalks = New Short(23) {}
        day.armsflg = New Byte(23) {} : day.eventflg = New Byte(23) {}
        ' hours is read as triples of hour, steps and aerobic steps, so its length must be a
        ' multiple of 3; for example 8, 600, 300, 9, 400, 100 fills hour 8 with 600/300 and hour 9
        ' with 400/100.
        For i As Integer = 0 To hours.Length - 1 Step 3
            day.time_nwalk(hours(i)) = hours(i + 1)
            day.time_nwalks(hours(i)) = hours(i + 2)
            ' Only the listed hours get flag 1, which the day graph reads back as equipflg (hour 8
            ' gives 1, hour 10 gives 0).
            day.armsflg(hours(i)) = 1
        Next
        Return day
    End Function

    ' Another user's day comes first, so every read below must keep to the user whose settings
    ' were read.
    Public Sub New()
        TestUsers.FreshDb()
        conf.user_id = TestUsers.NewUser("np other")
        GetUserConf(conf)
        ' 99999 steps on 4 March, the same date as a test user's day, so any read that mixed in
        ' this user would change every total below.
        NpRegistData(NpDay("2024/03/04", 99999, 1, 1, 1, 1, 1, 8, 9999, 1))

        ' A fresh value, so nothing of the other user's settings carries into the test user's
        ' reads.
        conf = New sNPUserConf
        conf.user_id = TestUsers.NewUser("np")
        GetNpConfigData(conf, wl)
        ' 31 December falls outside 2024, so the year view sums 1000 + 3000 + 500 = 4500 but the
        ' all-time total includes its 2500.
        NpRegistData(NpDay("2023/12/31", 2500, 800, 15, 70, 200, 20, 7, 2500, 800))
        NpRegistData(NpDay("2024/03/04", 1000, 400, 10, 50, 120, 15, 8, 600, 300, 9, 400, 100))
        NpRegistData(NpDay("2024/03/06", 3000, 1000, 20, 90, 300, 30, 18, 3000, 1000))
        ' No hour triples: this day has totals only.
        NpRegistData(NpDay("2024/04/02", 500, 100, 5, 20, 40, 4))
        pgw.start_dayweek = 1
    End Sub

    <Fact>
    Public Sub DayGivesTheDayTotalsAndItsHours()
        pgw.curDate = #3/4/2024#
        modNpDB.GetDayData(pgw, wl, grp)
        Assert.Equal({1000, 400, 10, 50, 120, 15}, {wl.walk, wl.swalk, wl.swalk_time, wl.calory, wl.distance, wl.fatburn})
        Assert.Equal({600, 300, 1}, {grp(8).walk, grp(8).swalk, grp(8).equipflg})
        Assert.Equal({400, 100}, {grp(9).walk, grp(9).swalk})
        Assert.Equal({0, 0}, {grp(10).walk, grp(10).equipflg})
    End Sub

    <Fact>
    Public Sub WeekMonthAndYearSumTheirDays()
        ' The week starts on Monday (start_dayweek 1), so Wednesday 6 March is in 4..10 March.
        pgw.curDate = #3/6/2024#
        modNpDB.GetWeekData(pgw, wl, grp)
        ' Bar 0 is Monday 4 March, bar 1 the empty Tuesday and bar 2 Wednesday 6 March.
        Assert.Equal({1000, 0, 3000}, {grp(0).walk, grp(1).walk, grp(2).walk})
        Assert.Equal({4000, 1400, 420}, {wl.total_walk, wl.total_swalk, wl.total_distance})
        ' wl.walk averages over days that have data, not over the 7 days: 4000 / 2 = 2000, and for
        ' the year 4500 / 3 = 1500.
        Assert.Equal(2000, wl.walk)

        modNpDB.GetMonthData(pgw, wl, grp)
        ' A month bar's index is the day minus 1: 4 March is bar 3 and 6 March is bar 5.
        Assert.Equal({1000, 3000, 0}, {grp(3).walk, grp(5).walk, grp(1).walk})
        Assert.Equal(4000, wl.total_walk)

        modNpDB.GetYearData(pgw, wl, grp)
        ' A year bar's index is the month minus 1: February 0, March 1000 + 3000 = 4000, April
        ' 500.
        Assert.Equal({0, 4000, 500}, {grp(1).walk, grp(2).walk, grp(3).walk})
        Assert.Equal({4500, 1500}, {wl.total_walk, wl.walk})
    End Sub

    <Fact>
    Public Sub TotalRangeAndBestFive()
        Dim cnt As Long
        Dim best(5) As sWalkDispGraph
        modNpDB.GetDateRange(pgw)
        modNpDB.NpGetAllDataCount(cnt)
        Assert.Equal({#12/31/2023#, #4/2/2024#}, {pgw.dataStartDate, pgw.dataEndDate})
        ' 4, not 5: the other user's day is not counted.
        Assert.Equal(4L, cnt)

        modNpDB.GetTotalData(pgw, wl)
        ' Each total adds the four days, for example steps 2500 + 1000 + 3000 + 500 = 7000 and fat
        ' 20 + 15 + 30 + 4 = 69.
        Assert.Equal({7000, 2300, 50, 230, 660, 69}, {wl.total_walk, wl.total_swalk, wl.total_swalk_time, wl.total_calory, wl.total_distance, wl.total_fatburn})
        modNpDB.GetBest5Data(pgw, best)
        ' Ordered by steps, highest first; with four days the fifth slot stays without a date.
        Assert.Equal({3000, 2500, 1000, 500}, {best(0).walk, best(1).walk, best(2).walk, best(3).walk})
        Assert.Equal({"2024/03/06", ""}, {best(0).wdate, best(4).wdate})
    End Sub

    <Fact>
    Public Sub MaximaOfDaysMonthsAndHours()
        Dim m As New sWalkDispGraph
        GetDayMax(m)
        Assert.Equal({3000, 300}, {m.walk, m.distance})
        GetMonthMax(m)
        ' The month maximum is March's sum, 1000 + 3000 steps and 120 + 300 distance, not a single
        ' day.
        Assert.Equal({4000, 420}, {m.walk, m.distance})
        GetDayTimeMax(m)
        ' The highest hour is hour 18 of 6 March; the other user's hour 8 with 9999 steps is not
        ' seen.
        Assert.Equal({3000, 1000}, {m.walk, m.swalk})
    End Sub

    ' Start page and graph 5 in the settings dialog mean the page and graph shown last.
    <Fact>
    Public Sub StartPageFiveOpensTheLastPage()
        Dim db As New libDB
        db.openDB()
        ' Period and type 5 make GetNpConfigData return the last-shown values 2 and 3 as the start
        ' page and graph.
        db.execute("update PersonalConfNP Set TARGET_NS = 8000, PED_START_PERIOD = 5, PED_START_TYPE = 5, PED_LAST_PERIOD = 2, PED_LAST_TYPE = 3 where USER_ID = " & conf.user_id)
        db.closeDB()
        GetNpConfigData(conf, wl)
        Assert.Equal({2, 3, 8000}, {conf.start_range, conf.start_graph, wl.target_walk})
    End Sub

    <Fact>
    Public Sub DeviceBelongsToTheLastUserThatDownloaded()
        Dim dev As sDeviceInfo
        dev.device_name = "HJ-720IT"
        dev.serial = "A123"
        Dim first As Integer = conf.user_id
        NpSetInstrumentName(dev.device_name, dev.serial)
        ' True while the current user is the one that registered this device.
        Assert.True(NpCheckOtherUser(dev))

        conf = New sNPUserConf
        conf.user_id = TestUsers.NewUser("np second")
        GetUserConf(conf)
        ' For the second user, who has not registered it, the answer is False.
        Assert.False(NpCheckOtherUser(dev))
        NpDelInstrumentName(dev.device_name, dev.serial)
        NpSetInstrumentName(dev.device_name, dev.serial)
        GetUserConf(conf)
        Assert.Equal("A123", conf.ConnectSerial)

        conf = New sNPUserConf
        conf.user_id = first
        GetUserConf(conf)
        ' After the delete and re-registration by the second user, the first user's settings hold
        ' no model or serial.
        Assert.Equal({"", ""}, {conf.ConnectModel, conf.ConnectSerial})
    End Sub

End Class
