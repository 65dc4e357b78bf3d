Option Strict Off
Option Explicit On

Partial Module modBpDB
    ' グラフデータ取得: 週間・月間は日単位、年間は月単位（target_date / display_date は月の1日）。
    ' 各ローダは読み込んだ件数を pw.bpgraphDataCnt に返す。

    Public Sub BpGetWeekIrregularHeartbeatData(ByVal graph_type As Integer, ByRef pw As sBpPgWork, ByRef wdg() As sBpIrregularHeartDispGraph)
        ' Every wrapper below ignores graph_type. The loader is picked by the wrapper and the
        ' range by the BpGraphRange value passed, and pw comes back ByRef with bpgraphDataCnt set.
        BpGetIrregularHeartbeatRows(BpGraphRange.WEEK, pw, wdg)
    End Sub

    Public Sub BpGetMonthIrregularHeartbeatData(ByVal graph_type As Integer, ByRef pw As sBpPgWork, ByRef wdg() As sBpIrregularHeartDispGraph)
        BpGetIrregularHeartbeatRows(BpGraphRange.MONTH, pw, wdg)
    End Sub

    ''' <summary>
    ''' The weekly, monthly and yearly variants share one loader. Only the start and end dates
    ''' differ, plus, for the year, the monthly grouping key.
    ''' </summary>
    Public Sub BpGetWeekMeBunpuData(ByVal graph_type As Integer, ByRef pw As sBpPgWork, ByRef wdg() As sBpMeAveDispGraph)
        BpGetMEBunpuRows(BpGraphRange.WEEK, pw, wdg)
    End Sub

    Public Sub BpGetMonthMEBunpuData(ByVal graph_type As Integer, ByRef pw As sBpPgWork, ByRef wdg() As sBpMeAveDispGraph)
        BpGetMEBunpuRows(BpGraphRange.MONTH, pw, wdg)
    End Sub

    Public Sub BpGetYearMEBunpuData(ByVal graph_type As Integer, ByRef pw As sBpPgWork, ByRef wdg() As sBpMeAveDispGraph)
        BpGetMEBunpuRows(BpGraphRange.YEAR, pw, wdg)
    End Sub

    Public Sub BpGetWeekHendoData(ByVal graph_type As Integer, ByRef pw As sBpPgWork, ByRef wdg() As sBpDispGraph)
        BpGetHendoRows(BpGraphRange.WEEK, pw, wdg)
    End Sub

    Public Sub BpGetMonthHendoData(ByVal graph_type As Integer, ByRef pw As sBpPgWork, ByRef wdg() As sBpDispGraph)
        BpGetHendoRows(BpGraphRange.MONTH, pw, wdg)
    End Sub

    Public Sub BpGetYearHendoData(ByVal graph_type As Integer, ByRef pw As sBpPgWork, ByRef wdg() As sBpDispGraph)
        BpGetHendoRows(BpGraphRange.YEAR, pw, wdg)
    End Sub

    Public Sub BpGetWeekMESaData(ByVal graph_type As Integer, ByRef pw As sBpPgWork, ByRef wdg() As sBpMeDispGraph)
        BpGetMESaRows(BpGraphRange.WEEK, pw, wdg)
    End Sub

    Public Sub BpGetMonthMESaData(ByVal graph_type As Integer, ByRef pw As sBpPgWork, ByRef wdg() As sBpMeDispGraph)
        BpGetMESaRows(BpGraphRange.MONTH, pw, wdg)
    End Sub

    Public Sub BpGetYearMESaData(ByVal graph_type As Integer, ByRef pw As sBpPgWork, ByRef wdg() As sBpMeDispGraph)
        BpGetMESaRows(BpGraphRange.YEAR, pw, wdg)
    End Sub

    Public Sub BpGetWeekHindoData(ByVal graph_type As Integer, ByRef pw As sBpPgWork, ByRef wdg() As sBpDispGraph)
        ' Frequency data is the raw reading list for the range, the same rows the list view loads.
        BpGetReadings(BpGraphRange.WEEK, pw, wdg)
    End Sub

    Public Sub BpGetMonthHindoData(ByVal graph_type As Integer, ByRef pw As sBpPgWork, ByRef wdg() As sBpDispGraph)
        BpGetReadings(BpGraphRange.MONTH, pw, wdg)
    End Sub

    Public Sub BpGetYearHindoData(ByVal graph_type As Integer, ByRef pw As sBpPgWork, ByRef wdg() As sBpDispGraph)
        BpGetReadings(BpGraphRange.YEAR, pw, wdg)
    End Sub

    ''' <summary>
    ''' The list shows every reading of the searched range (frmBpDateSearch).
    ''' </summary>
    Public Sub BpGetAllIchiranData(ByVal graph_type As Integer, ByRef pw As sBpPgWork, ByRef wdg() As sBpDispGraph)
        ' 4 is not a BpGraphRange member, so BpSetRangeDay takes its Case Else and the list runs
        ' from BpVisibleDataStartDate to BpVisibleDataEndDate.
        BpGetReadings(4, pw, wdg)
    End Sub

    ' 表示範囲の開始日と終了日: 0 週間、1 月間、2 年間、4 検索範囲
    Private Sub BpSetRangeDay(ByVal range As Integer, ByVal pw As sBpPgWork, ByRef st As Date, ByRef ed As Date)
        ' pw is taken ByVal, so anything the range helpers change in it stays in this copy. Any
        ' range other than 0, 1 or 2, including BpGraphRange.ALL (3), falls to Case Else.
        Select Case range
            Case 0
                BpSetWeekDay(pw, st, ed)
            Case 1
                BpSetMonthDay(pw, st, ed)
            Case 2
                BpSetYearDay(pw, st, ed)
            Case Else
                st = BpVisibleDataStartDate.Date
                ed = BpVisibleDataEndDate.Date
        End Select
    End Sub

    ' 期間のキー: 年間は月単位 'yyyy/mm'、それ以外は日単位 DISPLAY_DATE
    Private Function BpPeriodKey(ByVal range As Integer) As String
        ' The returned text is spliced into the SELECT, GROUP BY and ORDER BY clauses. For the
        ' year, the zero-padded 'yyyy/mm' string sorts in calendar order, and every day of a month
        ' collapses into one group.
        If range = 2 Then
            Return "FORMAT(BPData.DISPLAY_DATE,'yyyy/mm')"
        End If
        Return "BPData.DISPLAY_DATE"
    End Function

    Private Function BpPeriodDate(ByVal key As String, ByVal range As Integer) As Date
        ' A year key of the form yyyy/mm becomes yyyy/mm/01, the first of that month. Other keys
        ' are DISPLAY_DATE values and convert directly.
        If range = 2 Then
            Return CDate(key & "/01")
        End If
        Return CDate(key)
    End Function

    ''' <summary>
    ''' Per day, oldest first: the number of readings and of those with an irregular heartbeat.
    ''' </summary>
    Private Sub BpGetIrregularHeartbeatRows(ByVal range As Integer, ByRef pw As sBpPgWork, ByRef wdg() As sBpIrregularHeartDispGraph)
        Dim wret As Object
        Dim i As Integer
        Dim st, ed As Date

        ' The key here is always DISPLAY_DATE, so even a month range yields one row per day that
        ' has readings. Days without readings produce no row.
        BpSetRangeDay(range, pw, st, ed)
        Db.openDB()
        ' SUM(IIF(...)) counts the flagged rows: readings with ARTH_FLG 1, 0, 1 give TOTAL_CNT 3
        ' and IH_CNT 2. The ? placeholders bind in order to dbuser_id, st and ed, and rows with
        ' OUT_FLG set are left out.
        wret = Db.query("SELECT BPData.DISPLAY_DATE AS DISPLAY_KEY, COUNT(*) AS TOTAL_CNT, SUM(IIF(BPData.ARTH_FLG = 1, 1, 0)) AS IH_CNT " & _
                        "FROM BPData WHERE BPData.USER_ID = ? AND BPData.DISPLAY_DATE >= ? AND BPData.DISPLAY_DATE <= ? AND BPData.OUT_FLG = 0 " & _
                        "GROUP BY BPData.DISPLAY_DATE ORDER BY BPData.DISPLAY_DATE", dbuser_id, st, ed)
        i = 0
        ' Db.nextDB returns True once the rows run out. wdg is never resized, so in every loader
        ' here the caller must size it for all rows the range can produce.
        While Not Db.nextDB(wret)
            ' Db.result values reach the typed fields through implicit conversion, which Option
            ' Strict Off permits.
            wdg(i).target_date = Db.result(wret, "DISPLAY_KEY")
            wdg(i).total_cnt = Db.result(wret, "TOTAL_CNT")
            wdg(i).irregular_cnt = Db.result(wret, "IH_CNT")
            i = i + 1
        End While
        Db.closeDB()
        ' i is the number of rows written, 0 when the range is empty.
        pw.bpgraphDataCnt = i
    End Sub

    ''' <summary>
    ''' Per period and time zone, newest first, the zone's averages rounded to whole units. A zone
    ''' with a typed-in reading gets input_type 1 (drawn dotted), one with an irregular heartbeat
    ''' arth_flg 1.
    ''' </summary>
    Private Sub BpGetHendoRows(ByVal range As Integer, ByRef pw As sBpPgWork, ByRef wdg() As sBpDispGraph)
        Dim key As String = BpPeriodKey(range)
        Dim wret As Object
        Dim i As Integer
        Dim st, ed As Date

        BpSetRangeDay(range, pw, st, ed)
        Db.openDB()
        ' FIX(AVG(x)+0.5) rounds half up for positive values: an average of 120.5 gives 121, and
        ' 120.4 gives 120. MAX over INPUT_TYPE and ARTH_FLG sets the group's flag if any one
        ' reading has it.
        wret = Db.query("SELECT " & key & " AS DISPLAY_KEY, BPData.MEASURE_TYPE, FIX(AVG(BPData.MAXBP)+0.5) AS MAXBP, FIX(AVG(BPData.MINBP)+0.5) AS MINBP, " & _
                        "FIX(AVG(BPData.PULSE)+0.5) AS PULSE, MAX(BPData.INPUT_TYPE) AS INPUT_TYPE, MAX(BPData.ARTH_FLG) AS ARTH_FLG " & _
                        "FROM BPData WHERE BPData.USER_ID = ? AND BPData.DISPLAY_DATE >= ? AND BPData.DISPLAY_DATE <= ? AND BPData.OUT_FLG = 0 " & _
                        "GROUP BY " & key & ", BPData.MEASURE_TYPE ORDER BY " & key & " DESC, BPData.MEASURE_TYPE", dbuser_id, st, ed)
        ' Rows arrive newest period first and by MEASURE_TYPE within a period, so one period takes
        ' consecutive slots, one per time zone.
        i = 0
        While Not Db.nextDB(wret)
            wdg(i).display_date = BpPeriodDate(Db.result(wret, "DISPLAY_KEY"), range)
            wdg(i).measure_type = Db.result(wret, "MEASURE_TYPE")
            wdg(i).maxbp = Db.result(wret, "MAXBP")
            wdg(i).minbp = Db.result(wret, "MINBP")
            wdg(i).pulse = Db.result(wret, "PULSE")
            wdg(i).input_type = Db.result(wret, "INPUT_TYPE")
            wdg(i).arth_flg = StringToInt(Db.result(wret, "ARTH_FLG"))
            i = i + 1
        End While
        Db.closeDB()
        pw.bpgraphDataCnt = i
    End Sub

    ''' <summary>
    ''' Per period, oldest first, the morning (0) and evening (2) sums of the device readings, as
    ''' the weekly summaries count them (INPUT_TYPE 0).
    ''' </summary>
    Private Sub BpGetMEBunpuRows(ByVal range As Integer, ByRef pw As sBpPgWork, ByRef wdg() As sBpMeAveDispGraph)
        Dim key As String = BpPeriodKey(range)
        Dim wret As Object
        Dim i As Integer
        Dim st, ed As Date

        BpSetRangeDay(range, pw, st, ed)
        Db.openDB()
        ' Only device readings of types 0 and 2 count. A period therefore gives at most two rows,
        ' the 0 row before the 2 row, oldest period first.
        wret = Db.query("SELECT " & key & " AS DISPLAY_KEY, BPData.MEASURE_TYPE, COUNT(*) AS MEASURE_CNT, SUM(BPData.MAXBP) AS BPMAX_SUM, SUM(BPData.MINBP) AS BPMIN_SUM " & _
                        "FROM BPData WHERE BPData.USER_ID = ? AND BPData.DISPLAY_DATE >= ? AND BPData.DISPLAY_DATE <= ? AND BPData.OUT_FLG = 0 " & _
                        "AND BPData.INPUT_TYPE = 0 AND (BPData.MEASURE_TYPE = 0 OR BPData.MEASURE_TYPE = 2) " & _
                        "GROUP BY " & key & ", BPData.MEASURE_TYPE ORDER BY " & key & ", BPData.MEASURE_TYPE", dbuser_id, st, ed)
        i = 0
        While Not Db.nextDB(wret)
            wdg(i).target_date = BpPeriodDate(Db.result(wret, "DISPLAY_KEY"), range)
            wdg(i).measure_type = Db.result(wret, "MEASURE_TYPE")
            wdg(i).measure_cnt = Db.result(wret, "MEASURE_CNT")
            wdg(i).bpmax_sum = Db.result(wret, "BPMAX_SUM")
            wdg(i).bpmin_sum = Db.result(wret, "BPMIN_SUM")
            ' Set to 0 outright because the query admits only INPUT_TYPE 0.
            wdg(i).input_type = 0
            i = i + 1
        End While
        Db.closeDB()
        pw.bpgraphDataCnt = i
    End Sub

    ''' <summary>
    ''' Per period, newest first, the wake (0), usual (1) and sleep (2) sums and counts of the
    ''' device readings and their totals, as BpGetWeekData builds a week (input_type 1: computed
    ''' from BPData).
    ''' </summary>
    Private Sub BpGetMESaRows(ByVal range As Integer, ByRef pw As sBpPgWork, ByRef wdg() As sBpMeDispGraph)
        Dim key As String = BpPeriodKey(range)
        Dim wret As Object
        Dim i As Integer
        Dim st, ed As Date
        Dim d, last As Date
        Dim bpmax, bpmin, pulse, cnt As Integer

        ' The total_* fields below are added to rather than assigned, so each period's totals
        ' build on the values this call leaves in wdg.
        BpInitMEDispGraph(wdg)

        BpSetRangeDay(range, pw, st, ed)
        Db.openDB()
        ' MEASURE_TYPE <= 2 drops type 4. Ordering is by period only, so a period's rows arrive
        ' together but in no fixed type order, which the Select Case below does not depend on.
        wret = Db.query("SELECT " & key & " AS DISPLAY_KEY, BPData.MEASURE_TYPE, SUM(BPData.MAXBP) AS BPMAX_SUM, SUM(BPData.MINBP) AS BPMIN_SUM, " & _
                        "SUM(BPData.PULSE) AS PULSE_SUM, COUNT(*) AS MEASURE_CNT " & _
                        "FROM BPData WHERE BPData.USER_ID = ? AND BPData.DISPLAY_DATE >= ? AND BPData.DISPLAY_DATE <= ? AND BPData.OUT_FLG = 0 " & _
                        "AND BPData.INPUT_TYPE = 0 AND BPData.MEASURE_TYPE <= 2 " & _
                        "GROUP BY " & key & ", BPData.MEASURE_TYPE ORDER BY " & key & " DESC", dbuser_id, st, ed)
        ' i starts at -1 so the first period moves it to 0. The count is i + 1, which is 0 for an
        ' empty range.
        i = -1
        While Not Db.nextDB(wret)
            d = BpPeriodDate(Db.result(wret, "DISPLAY_KEY"), range)
            ' last starts as no period's date, so the first row opens period 0.
            If d <> last Then
                i = i + 1
                wdg(i).target_date = d
                wdg(i).input_type = 1
                last = d
            End If
            ' Rows (later day, 0), (later day, 2), (earlier day, 1) fill wdg(0) with wake and
            ' sleep sums and their totals, then wdg(1) with the usual sums, giving a
            ' bpgraphDataCnt of 2.
            bpmax = Db.result(wret, "BPMAX_SUM")
            bpmin = Db.result(wret, "BPMIN_SUM")
            pulse = Db.result(wret, "PULSE_SUM")
            cnt = Db.result(wret, "MEASURE_CNT")
            ' The filter allows only 0, 1 or 2, so every row reaches exactly one Case before being
            ' added to the totals.
            Select Case CInt(Db.result(wret, "MEASURE_TYPE"))
                Case 0
                    wdg(i).wake_bpmax_sum = bpmax
                    wdg(i).wake_bpmin_sum = bpmin
                    wdg(i).wake_pulse_sum = pulse
                    wdg(i).wake_measure_cnt = cnt
                Case 1
                    wdg(i).usual_bpmax_sum = bpmax
                    wdg(i).usual_bpmin_sum = bpmin
                    wdg(i).usual_pulse_sum = pulse
                    wdg(i).usual_measure_cnt = cnt
                Case 2
                    wdg(i).sleep_bpmax_sum = bpmax
                    wdg(i).sleep_bpmin_sum = bpmin
                    wdg(i).sleep_pulse_sum = pulse
                    wdg(i).sleep_measure_cnt = cnt
            End Select
            wdg(i).total_bpmax_sum = wdg(i).total_bpmax_sum + bpmax
            wdg(i).total_bpmin_sum = wdg(i).total_bpmin_sum + bpmin
            wdg(i).total_pulse_sum = wdg(i).total_pulse_sum + pulse
            wdg(i).total_measure_cnt = wdg(i).total_measure_cnt + cnt
        End While
        Db.closeDB()
        pw.bpgraphDataCnt = i + 1
    End Sub

    ''' <summary>
    ''' Every reading from st to ed by its display date, in the order it was measured.
    ''' </summary>
    Private Sub BpGetReadings(ByVal range As Integer, ByRef pw As sBpPgWork, ByRef wdg() As sBpDispGraph)
        Dim wret As Object
        Dim i As Integer
        Dim st, ed As Date

        BpSetRangeDay(range, pw, st, ed)
        Db.openDB()
        ' Rows are chosen by DISPLAY_DATE but ordered by measurement time. MEASURE_ID breaks ties,
        ' so readings with the same date and time keep a fixed order.
        wret = Db.query("SELECT * FROM BPData WHERE BPData.USER_ID = ? AND BPData.DISPLAY_DATE >= ? AND BPData.DISPLAY_DATE <= ? AND BPData.OUT_FLG = 0 " & _
                        "ORDER BY BPData.MEASURE_DATE, BPData.MEASURE_TIME, BPData.MEASURE_ID", dbuser_id, st, ed)
        i = 0
        While Not Db.nextDB(wret)
            ' SELECT * returns every column, and each field is filled from the column of the same
            ' name.
            wdg(i).measure_id = CLng(Db.result(wret, "MEASURE_ID"))
            wdg(i).maxbp = Db.result(wret, "MAXBP")
            wdg(i).minbp = Db.result(wret, "MINBP")
            wdg(i).pulse = Db.result(wret, "PULSE")
            wdg(i).measure_date = Db.result(wret, "MEASURE_DATE")
            wdg(i).measure_time = Db.result(wret, "MEASURE_TIME")
            wdg(i).input_type = Db.result(wret, "INPUT_TYPE")
            wdg(i).measure_type = Db.result(wret, "MEASURE_TYPE")
            wdg(i).arth_flg = StringToInt(Db.result(wret, "ARTH_FLG"))
            wdg(i).display_date = Db.result(wret, "DISPLAY_DATE")
            wdg(i).display_time = Db.result(wret, "DISPLAY_TIME")
            i = i + 1
        End While
        Db.closeDB()
        pw.bpgraphDataCnt = i
    End Sub

End Module
