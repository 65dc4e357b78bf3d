Imports System.Drawing
Imports System.Globalization
Imports System.Linq

' modBpDB on a fresh database made from the schema file: readings are stored through the module's
' own routines, then read back through the graph loaders and the other look-ups.
Public Class BpDataTests
    ''' <summary>
    ''' User ids for the tests. A and B get readings in the constructor, and EMPTY never gets any,
    ''' so EMPTY stands for a user with no rows.
    ''' </summary>
    Private Const A As Integer = 1, B As Integer = 2, EMPTY As Integer = 3

    ''' <summary>
    ''' xUnit builds a new instance for every Fact, so each test starts from the same seeded rows.
    ''' The order of the stores below fixes the measure ids: the typed-in reading is the eighth row
    ''' (id 8) and user B's reading is the ninth.
    ''' </summary>
    Public Sub New()
        ' The program's database beside the exe, made anew from its schema file.
        File.Delete(Path.Combine(System.Windows.Forms.Application.StartupPath, "System", "omron.mdb"))
        ' Set before the first store call, so every read and write below runs under one fixed
        ' language setting.
        InitLanguage(LANGUAGE_NO.JAPAN)
        ' User A: week 2024/03/03-09 (a reading at 02:00 on the 6th counts for the 5th), another
        ' day in March, one in July, one in 2023; one reading typed in. User B: one reading.
        modBpDB.SetDBuser(A)
        ' The 08:00 reading carries the irregular-heartbeat flag, so 03/04 counts 3 readings with
        ' 1 irregular.
        Device("2024/03/04", "07:00:00", 120, 80, 60, 0)
        Device("2024/03/04", "08:00:00", 131, 85, 65, 1)
        Device("2024/03/04", "21:00:00", 140, 90, 70, 0)
        ' Stored on 03/06 but listed on 03/05 with display time 260000, which is 26:00:00 of the
        ' previous day. That is why it sorts after the 19:30 reading of the 5th.
        Device("2024/03/06", "02:00:00", 150, 95, 75, 0)
        Device("2024/03/20", "12:00:00", 110, 70, 58, 0)
        Device("2024/07/01", "07:30:00", 100, 60, 55, 0)
        Device("2023/12/31", "09:00:00", 125, 82, 66, 0)
        ' Stored through the hand-entry routine, so the results expect input_type 1. The
        ' morning/evening sums leave it out, while the readings and frequency lists keep it.
        modBpDB.BpInsertInputData("2024/03/05", "19:30:00", "135", "88", "72", "0", "")
        ' Switching the current user before storing is what keeps this reading out of every result
        ' read for user A.
        modBpDB.SetDBuser(B)
        Device("2024/03/04", "07:00:00", 200, 100, 90, 1)
    End Sub

    ''' <summary>
    ''' Fills only date, time, pressures, pulse and the arrhythmia flag, leaving every other sBpData
    ''' field at its default. The results expect input_type 0, and a measure type that follows the
    ''' time: 07:00 is 0, 12:00 is 1, 21:00 and 02:00 are 2.
    ''' </summary>
    Friend Shared Sub Device(ByVal d As String, ByVal t As String, ByVal sys As Integer, ByVal dia As Integer, ByVal pulse As Integer, ByVal arth As Integer)
        Dim r As New sBpData
        r.bp_date = d : r.bp_time = t : r.sys = sys : r.dia = dia : r.pulse = pulse : r.fpulse_flg = arth
        modBpDB.BpRegistData(r)
    End Sub

    ''' <summary>
    ''' Times are compared as HHmmss integers, as display_time 73000 for 07:30:00 shows. 999999 is
    ''' above any of them (the largest is 235959), and the largest id is above any stored id, so
    ''' every reading of day d lies at or before the current position.
    ''' </summary>
    Private Shared Function At(ByVal d As String) As sBpPgWork
        Dim pw As New sBpPgWork
        pw.bpcurDate = Date.ParseExact(d, "yyyy/MM/dd", CultureInfo.InvariantCulture)
        pw.bpcurTime = 999999
        pw.bpcurMeasureID = Int32.MaxValue
        Return pw
    End Function

    ''' <summary>
    ''' Invariant culture keeps the expected strings the same whatever the machine's culture.
    ''' </summary>
    Private Shared Function D(ByVal v As Date) As String
        Return v.ToString("MM/dd", CultureInfo.InvariantCulture)
    End Function

    ' Each loader's rows as text, one "|"-separated entry per row, up to bpgraphDataCnt.
    Private Delegate Sub Loader(Of T)(ByVal graph_type As Integer, ByRef pw As sBpPgWork, ByRef wdg() As T)

    ''' <summary>
    ''' Dim wdg(size) gives size + 1 slots, because VB takes the upper bound. The loader is called
    ''' with graph_type 0 and reports how many slots it filled in bpgraphDataCnt; only those are
    ''' joined, so a loader that finds nothing yields "".
    ''' </summary>
    Private Shared Function Rows(Of T)(ByVal load As Loader(Of T), ByVal day As String, ByVal size As Integer, ByVal show As Func(Of T, String)) As String
        Dim pw As sBpPgWork = At(day)
        Dim wdg(size) As T
        load(0, pw, wdg)
        Return String.Join("|", wdg.Take(pw.bpgraphDataCnt).Select(show))
    End Function

    Private Shared Function Hendo(ByVal r As sBpDispGraph) As String
        Return D(r.display_date) & " " & r.measure_type & ":" & r.maxbp & "/" & r.minbp & "/" & r.pulse & " i" & r.input_type & " a" & r.arth_flg
    End Function

    Private Shared Function Reading(ByVal r As sBpDispGraph) As String
        Return D(r.display_date) & " " & r.display_time & " " & r.measure_type & ":" & r.maxbp
    End Function

    Private Shared Function IH(ByVal r As sBpIrregularHeartDispGraph) As String
        Return D(r.target_date) & " " & r.total_cnt & "/" & r.irregular_cnt
    End Function

    Private Shared Function MEAve(ByVal r As sBpMeAveDispGraph) As String
        Return D(r.target_date) & " " & r.measure_type & ":" & r.measure_cnt & " " & r.bpmax_sum & "/" & r.bpmin_sum
    End Function

    Private Shared Function MESa(ByVal r As sBpMeDispGraph) As String
        Return D(r.target_date) & " w" & r.wake_measure_cnt & ":" & r.wake_bpmax_sum & "/" & r.wake_bpmin_sum & "/" & r.wake_pulse_sum & _
               " u" & r.usual_measure_cnt & ":" & r.usual_bpmax_sum & " s" & r.sleep_measure_cnt & ":" & r.sleep_bpmax_sum & _
               " t" & r.total_measure_cnt & ":" & r.total_bpmax_sum & "/" & r.total_bpmin_sum & "/" & r.total_pulse_sum & " i" & r.input_type
    End Function

    ''' <summary>
    ''' Rows are newest date first, then measure type ascending, and each value is a rounded
    ''' average.
    ''' </summary>
    <Fact>
    Public Sub ReadingsGraphAveragesEachTimeZonePerDayOrMonth()
        modBpDB.SetDBuser(A)
        ' 03/05 evening: 150 (02:00 on the 6th) and the typed-in 135; 03/04 morning: 120 and 131.
        Assert.Equal("03/05 2:143/92/74 i1 a0|03/04 0:126/83/63 i0 a1|03/04 2:140/90/70 i0 a0",
                     Rows(Of sBpDispGraph)(AddressOf modBpDB.BpGetWeekHendoData, "2024/03/06", 12500, AddressOf Hendo))
        ' The month adds 03/20, the only midday reading (type 1).
        Assert.Equal("03/20 1:110/70/58 i0 a0|03/05 2:143/92/74 i1 a0|03/04 0:126/83/63 i0 a1|03/04 2:140/90/70 i0 a0",
                     Rows(Of sBpDispGraph)(AddressOf modBpDB.BpGetMonthHendoData, "2024/03/06", 12500, AddressOf Hendo))
        ' The year groups by month under the month's first day and leaves out 2023/12/31. Example:
        ' March morning 120 and 131 average 125.5, shown as 126. March evening 140, 150 and 135
        ' give 425 / 3 = 141.7, shown as 142. Halves round up, as 143/92/74 from 142.5/91.5/73.5
        ' in the week also shows.
        Assert.Equal("07/01 0:100/60/55 i0 a0|03/01 0:126/83/63 i0 a1|03/01 1:110/70/58 i0 a0|03/01 2:142/91/72 i1 a0",
                     Rows(Of sBpDispGraph)(AddressOf modBpDB.BpGetYearHendoData, "2024/03/06", 12500, AddressOf Hendo))
        ' All: the newest 91 readings from the current one back.
        modBpDefine.BpVisibleDataStartDate = #1/1/2000#
        modBpDefine.BpVisibleDataEndDate = #12/31/2030#
        ' From 2030/12/31 back, all eight of A's readings come out, newest first, including the
        ' 2023 one.
        Assert.Equal("07/01 73000 0:100|03/20 120000 1:110|03/05 260000 2:150|03/05 193000 2:135|03/04 210000 2:140|03/04 80000 0:131|03/04 70000 0:120|12/31 90000 0:125",
                     Rows(Of sBpDispGraph)(AddressOf modBpDB.BpGetAllHendoData, "2030/12/31", 12500, AddressOf Reading))
    End Sub

    <Fact>
    Public Sub IrregularHeartbeatCountsPerDayOrMonth()
        modBpDB.SetDBuser(A)
        ' 03/05 holds the 02:00 reading of the 6th and the typed-in one, neither flagged: 2/0.
        Assert.Equal("03/04 3/1|03/05 2/0", Rows(Of sBpIrregularHeartDispGraph)(AddressOf modBpDB.BpGetWeekIrregularHeartbeatData, "2024/03/06", 31, AddressOf IH))
        Assert.Equal("03/04 3/1|03/05 2/0|03/20 1/0", Rows(Of sBpIrregularHeartDispGraph)(AddressOf modBpDB.BpGetMonthIrregularHeartbeatData, "2024/03/06", 31, AddressOf IH))
        ' March: 3 + 2 + 1 readings, one flagged, gives 6/1.
        Assert.Equal("03/01 6/1|07/01 1/0", Rows(Of sBpIrregularHeartDispGraph)(AddressOf modBpDB.BpGetYearIrregularHeartbeatData, "2024/03/06", 31, AddressOf IH))
    End Sub

    <Fact>
    Public Sub MorningEveningSumsCountDeviceReadingsOnly()
        modBpDB.SetDBuser(A)
        ' Morning (0) and evening (2) only, oldest first; the typed-in reading is left out.
        Assert.Equal("03/04 0:2 251/165|03/04 2:1 140/90|03/05 2:1 150/95",
                     Rows(Of sBpMeAveDispGraph)(AddressOf modBpDB.BpGetWeekMeBunpuData, "2024/03/06", 62, AddressOf MEAve))
        Assert.Equal("03/04 0:2 251/165|03/04 2:1 140/90|03/05 2:1 150/95",
                     Rows(Of sBpMeAveDispGraph)(AddressOf modBpDB.BpGetMonthMEBunpuData, "2024/03/06", 62, AddressOf MEAve))
        ' The March evening 290 = 140 + 150.
        Assert.Equal("03/01 0:2 251/165|03/01 2:2 290/185|07/01 0:1 100/60",
                     Rows(Of sBpMeAveDispGraph)(AddressOf modBpDB.BpGetYearMEBunpuData, "2024/03/06", 62, AddressOf MEAve))
        ' Wake, usual, sleep and total per period, newest first.
        Assert.Equal("03/05 w0:0/0/0 u0:0 s1:150 t1:150/95/75 i1|03/04 w2:251/165/125 u0:0 s1:140 t3:391/255/195 i1",
                     Rows(Of sBpMeDispGraph)(AddressOf modBpDB.BpGetWeekMESaData, "2024/03/06", 31, AddressOf MESa))
        Assert.Equal("03/20 w0:0/0/0 u1:110 s0:0 t1:110/70/58 i1|03/05 w0:0/0/0 u0:0 s1:150 t1:150/95/75 i1|03/04 w2:251/165/125 u0:0 s1:140 t3:391/255/195 i1",
                     Rows(Of sBpMeDispGraph)(AddressOf modBpDB.BpGetMonthMESaData, "2024/03/06", 31, AddressOf MESa))
        ' March total: 120 + 131 + 140 + 150 + 110 = 651, and pulse 60 + 65 + 70 + 75 + 58 = 328.
        Assert.Equal("07/01 w1:100/60/55 u0:0 s0:0 t1:100/60/55 i1|03/01 w2:251/165/125 u1:110 s2:290 t5:651/420/328 i1",
                     Rows(Of sBpMeDispGraph)(AddressOf modBpDB.BpGetYearMESaData, "2024/03/06", 31, AddressOf MESa))
    End Sub

    <Fact>
    Public Sub FrequencyAndListGetEveryReadingOfTheRange()
        modBpDB.SetDBuser(A)
        ' Unlike the sums, the frequency lists run oldest first and keep the typed-in reading.
        Assert.Equal("03/04 70000 0:120|03/04 80000 0:131|03/04 210000 2:140|03/05 193000 2:135|03/05 260000 2:150",
                     Rows(Of sBpDispGraph)(AddressOf modBpDB.BpGetWeekHindoData, "2024/03/06", 12500, AddressOf Reading))
        ' The March readings of the week plus 03/20: 6.
        Assert.Equal(6, Rows(Of sBpDispGraph)(AddressOf modBpDB.BpGetMonthHindoData, "2024/03/06", 12500, AddressOf Reading).Split("|"c).Length)
        ' Every 2024 reading of A; 2023/12/31 is outside the year: 7.
        Assert.Equal(7, Rows(Of sBpDispGraph)(AddressOf modBpDB.BpGetYearHindoData, "2024/03/06", 12500, AddressOf Reading).Split("|"c).Length)
        modBpDefine.BpVisibleDataStartDate = #3/5/2024#
        modBpDefine.BpVisibleDataEndDate = #7/1/2024#
        ' Both ends of the visible range are kept. The 02:00 reading of 03/06 counts as 03/05 and
        ' so falls inside; 03/04 and 2023 fall outside.
        Assert.Equal("03/05 193000 2:135|03/05 260000 2:150|03/20 120000 1:110|07/01 73000 0:100",
                     Rows(Of sBpDispGraph)(AddressOf modBpDB.BpGetAllIchiranData, "2024/03/06", 12500, AddressOf Reading))
    End Sub

    <Fact>
    Public Sub WeeklyAverageReadsTheWeekSummariesBuiltFromReadings()
        ' The week summary is computed from the readings and stored first, because the
        ' weekly-average loader reads the stored summaries, not the readings.
        modBpDB.SetDBuser(A)
        Dim w As New sBpSumData
        modBpDB.BpGetWeekData("2024/03/06", w)
        modBpDB.BpRegistWeekData(w)
        ' The device readings of the week 03/03-09: morning 2, evening 2.
        Assert.Equal("03/03 w2:251/165/125 u0:0 s2:290 t0:0/0/0 i1",
                     Rows(Of sBpMeDispGraph)(AddressOf modBpDB.BpGetWeekAvgData, "2024/03/10", 31, AddressOf MESa))
    End Sub

    <Fact>
    Public Sub DateRangeAndCountsCoverTheUsersReadings()
        modBpDB.SetDBuser(A)
        Dim pw As sBpPgWork = At("2024/03/06")
        ' 8 = the seven device readings plus the typed-in one, spanning 2023/12/31 to 2024/07/01.
        modBpDB.BpGetBaseData2(pw)
        Assert.Equal(#12/31/2023#, pw.bpdataStartDate)
        Assert.Equal(#7/1/2024#, pw.bpdataEndDate)
        Assert.Equal(8, pw.bpalldatacnt)
        ' A month step lands on the month's last day with readings.
        pw.bptargetRange = 1
        Assert.Equal(#3/20/2024#, modBpDB.GetBpCurNewDate(pw, 0))
        Dim u As New sUserData
        u.view_graph = 1
        Dim cnt As Long
        ' View 1 counts A's March readings: 5 in the first week plus 03/20 gives 6.
        modBpDB.BpGetOutputDataCnt2(u, #3/1/2024#, #3/31/2024#, cnt)
        Assert.Equal(6L, cnt)
    End Sub

    <Fact>
    Public Sub UserWithoutReadingsGetsEmptyResults()
        modBpDB.SetDBuser(EMPTY)
        Assert.Equal("", Rows(Of sBpDispGraph)(AddressOf modBpDB.BpGetWeekHendoData, "2024/03/06", 12500, AddressOf Hendo))
        Assert.Equal("", Rows(Of sBpDispGraph)(AddressOf modBpDB.BpGetYearHendoData, "2024/03/06", 12500, AddressOf Hendo))
        Assert.Equal("", Rows(Of sBpIrregularHeartDispGraph)(AddressOf modBpDB.BpGetMonthIrregularHeartbeatData, "2024/03/06", 31, AddressOf IH))
        Assert.Equal("", Rows(Of sBpMeAveDispGraph)(AddressOf modBpDB.BpGetYearMEBunpuData, "2024/03/06", 62, AddressOf MEAve))
        Assert.Equal("", Rows(Of sBpMeDispGraph)(AddressOf modBpDB.BpGetMonthMESaData, "2024/03/06", 31, AddressOf MESa))
        Assert.Equal("", Rows(Of sBpDispGraph)(AddressOf modBpDB.BpGetWeekHindoData, "2024/03/06", 12500, AddressOf Reading))
        Dim pw As sBpPgWork = At("2024/03/06")
        modBpDB.BpGetBaseData2(pw)
        ' With no rows, both range ends fall back to today.
        Assert.Equal(Date.Today, pw.bpdataStartDate)
        Assert.Equal(Date.Today, pw.bpdataEndDate)
        Assert.Equal(0, pw.bpalldatacnt)
        pw.bptargetRange = 2
        ' Range 2 with nothing stored: the current date comes back unchanged.
        Assert.Equal(#3/6/2024#, modBpDB.GetBpCurNewDate(pw, 0))
    End Sub

    <Fact>
    Public Sub AnotherUsersReadingsNeverAppear()
        modBpDB.SetDBuser(B)
        Assert.Equal("03/04 0:200/100/90 i0 a1", Rows(Of sBpDispGraph)(AddressOf modBpDB.BpGetMonthHendoData, "2024/03/06", 12500, AddressOf Hendo))
        ' B's single flagged reading is the whole year: 1/1.
        Assert.Equal("03/01 1/1", Rows(Of sBpIrregularHeartDispGraph)(AddressOf modBpDB.BpGetYearIrregularHeartbeatData, "2024/03/06", 31, AddressOf IH))
        Dim pw As sBpPgWork = At("2024/03/06")
        modBpDB.BpGetBaseData2(pw)
        Assert.Equal(#3/4/2024#, pw.bpdataStartDate)
        Assert.Equal(1, pw.bpalldatacnt)
    End Sub

    <Fact>
    Public Sub ConfReadsThePersonalConfBPRow()
        modBpDB.SetDBuser(A)
        Dim conf As New sBpUserConf
        ' No PersonalConfBP row exists yet for A; the test expects bp_type "" and max_sys -1 in
        ' that case.
        modBpDB.BpGetConf(conf)
        Assert.Equal("", conf.bp_type)
        Assert.Equal(-1, conf.max_sys)

        Dim db As New libDB
        db.openDB()
        ' The row is inserted with USER_ID only, then the three setters are expected to fill in
        ' the other seven values read back below.
        db.execute("INSERT INTO PersonalConfBP (USER_ID) VALUES (?)", A)
        db.closeDB()
        modBpDB.BpSetTypeSelectTabSetValue("M", "7", 1, 2)
        modBpDB.BpSetTargetValue(135, 85)
        modBpDB.BpSetMESaTargetValue(15)
        modBpDB.BpGetConf(conf)
        Assert.Equal(New Object() {A, "M", "7", 1, 2, 135, 85, 15}, New Object() {conf.user_id, conf.bp_type, conf.bp_type_id, conf.model_select_view_flg, conf.user_kbn, conf.max_sys, conf.max_dia, conf.me_gap})
    End Sub

    <Fact>
    Public Sub TypedInReadingGetsItsNewId()
        modBpDB.SetDBuser(A)
        Dim before(100), after(100) As Long
        ' The lists are ids of stored readings with these exact values, each list ended by a 0.
        modBpDB.BpGetBeforeInputMeasureid("2024/03/05", "19:30:00", "135", "88", "72", "0", "", before)
        modBpDB.BpInsertInputData("2024/03/05", "19:30:00", "135", "88", "72", "0", "")
        modBpDB.BpGetAfterInputMeasureid("2024/03/05", "19:30:00", "135", "88", "72", "0", "", after)
        ' The one stored in the constructor (id 8), then the new one; each list ends with 0.
        Assert.Equal(New Long() {8, 0}, before.Take(2).ToArray())
        ' Id 9 is user B's reading, so ids run across users and the second identical hand entry
        ' gets 10. Hand entry thus stores a duplicate here; only the import checks for one first.
        Assert.Equal(New Long() {8, 10, 0}, after.Take(3).ToArray())
    End Sub

    <Fact>
    Public Sub MonthSummaryIsUpdatedNotAddedTwice()
        ' Storing the March summary, then storing it again after a new reading, must leave one
        ' MonthlyBPData row holding the later values.
        modBpDB.SetDBuser(A)
        Dim m As New sBpSumData
        modBpDB.BpGetMonthData("2024/03/01", m)
        modBpDB.BpRegistMonthData(m)
        Device("2024/03/21", "07:00:00", 128, 84, 61, 0)
        modBpDB.BpGetMonthData("2024/03/01", m)
        modBpDB.BpRegistMonthData(m)

        Dim db As New libDB
        db.openDB()
        Dim r As Object = db.query("SELECT COUNT(*) AS N, MAX(WAKE_MEASURE_CNT) AS W, MAX(TOTAL_BPMAX_SUM) AS T FROM MonthlyBPData WHERE USER_ID = ?", A)
        db.nextDB(r)
        ' Wake 3 = 120, 131 and the new 128 at 07:00. Total 779 = the earlier 651 + 128.
        Assert.Equal("1 3 779", db.result(r, "N") & " " & db.result(r, "W") & " " & db.result(r, "T"))
        db.nextDB(r)
        db.closeDB()
    End Sub

    <Fact>
    Public Sub ReportPrintsLinesUntilNoneAreLeft()
        ' Drawn on a bitmap's Graphics rather than a printer, so no print device is needed.
        modBpDB.SetDBuser(A)
        Dim u As New sUserData
        u.view_graph = 1
        u.user_name = "A"
        Dim bmp As New Bitmap(800, 400)
        Dim g As Graphics = Graphics.FromImage(bmp)
        ' Room for the headings and about four lines: the six March readings take two pages.
        Dim margin As New Rectangle(10, 10, 700, CInt(g.MeasureString("X", New Font(FontFamily.GenericSansSerif, 9)).Height * 10))
        Dim e As New System.Drawing.Printing.PrintPageEventArgs(g, margin, New Rectangle(0, 0, 800, 400), Nothing)
        ' The page number is passed in: page 1 must ask for another page, and page 2 must end the
        ' report.
        modBpDB.BpPrintReport(u, #3/1/2024#, #3/31/2024#, e, 1)
        Assert.True(e.HasMorePages)
        modBpDB.BpPrintReport(u, #3/1/2024#, #3/31/2024#, e, 2)
        Assert.False(e.HasMorePages)
        g.Dispose()
        bmp.Dispose()
    End Sub
End Class
