Option Strict Off
Option Explicit On

Partial Public Class frmGraphBP
    Inherits System.Windows.Forms.Form

    ' 頻度グラフの目盛：1本目の棒の下限値と棒1本の幅 (棒は8本、目盛ラベルは2本ごと)
    Private Const HINDO_MAXBP_BASE As Integer = 110
    Private Const HINDO_MINBP_BASE As Integer = 50
    Private Const HINDO_PULSE_BASE As Integer = 50
    ''' <summary>
    ''' With a step of 10 and eight bars, systolic bars cover 110–119, 120–129 and so on, with the
    ''' last from 180 up.
    ''' </summary>
    Private Const HINDO_STEP As Integer = 10

    ' 最高血圧の頻度 (時間帯 0 朝 1 昼 2 夜 3 全て 4 代表値, 棒 0～7)。最低血圧と脈拍はmodBpDefineのBP...Cnt1～8
    Dim BpHindoHighCnt(4, 7) As Integer

    '''
    '''   ダウンロード・取込み後に、今の範囲と種別のまま全体を表示し直す
    '''**************************************************************************/
    Public Sub BpInitDispAll()
        ' The date range is read before the base data, and the visible range is reset to the full
        ' data range after both, so any earlier filter is dropped.
        Call modBpDB.BpGetDateRange(pgw)
        Call modBpDB.BpGetBaseData(pgw)
        Call BpInitVisibleDateRange(pgw)

        ' Controls are set from the current flags in order: range, graph type, time zone, then
        ' which panel shows.
        Call BpDispRangeControl(modBpDefine.BpGraphRangeFlg)
        Call BpsetBtnGraph(modBpDefine.BpGraphTypeFlg)
        Call BpsetBtnTimeZone(BpGraphTimeZoneFlg)
        Call BpsetPanelDisp(modBpDefine.BpGraphTypeFlg)
        ' Range 4 is the search range, shown only as the list, so the list is rebuilt from the
        ' newly read data.
        If modBpDefine.BpGraphRangeFlg = 4 Then
            Call BpSetPanelIchiran()
        End If
        ' The graph redraw and menu update run last, once every flag and panel is in place.
        Call BpRefreshGraph2()
        Call MenuInit()
    End Sub

    '''
    '''   表示できる範囲(経過観察のフィルター)をデータの全範囲にする
    '''**************************************************************************/
    Private Sub BpInitVisibleDateRange(ByRef pw As modBpDefine.sBpPgWork)
        ' Both ends come from pw, which BpInitDispAll fills with BpGetDateRange just before.
        modBpDefine.BpVisibleDataStartDate = pw.bpdataStartDate
        modBpDefine.BpVisibleDataEndDate = pw.bpdataEndDate
    End Sub

    '''
    '''   今の範囲のグラフ種別を保存する / 範囲を変えたときに、その範囲で最後に選んだ種別に戻す
    '''**************************************************************************/
    Private Sub BpSetGraphTypeFlg()
        ' Stores the graph type under the current range so BpGetGraphTypeFlg can restore it on
        ' return; range 4 is not stored.
        Select Case modBpDefine.BpGraphRangeFlg
            Case 0
                BpWeekGraphTypeFlg = modBpDefine.BpGraphTypeFlg
            Case 1
                BpMonthGraphTypeFlg = modBpDefine.BpGraphTypeFlg
            Case 2
                BpYearGraphTypeFlg = modBpDefine.BpGraphTypeFlg
            Case 3
                BpAllGraphTypeFlg = modBpDefine.BpGraphTypeFlg
        End Select
    End Sub

    Private Sub BpGetGraphTypeFlg()
        ' Restores the type last stored for the new range; BpSetGraphTypeFlg must run for the old
        ' range before BpGraphRangeFlg changes, or the old choice is stored under the new range.
        Select Case modBpDefine.BpGraphRangeFlg
            Case 0
                modBpDefine.BpGraphTypeFlg = BpWeekGraphTypeFlg
            Case 1
                modBpDefine.BpGraphTypeFlg = BpMonthGraphTypeFlg
            Case 2
                modBpDefine.BpGraphTypeFlg = BpYearGraphTypeFlg
            Case 3
                modBpDefine.BpGraphTypeFlg = BpAllGraphTypeFlg
            Case 4
                ' 検索範囲は一覧表示のみ
                modBpDefine.BpGraphTypeFlg = 4
        End Select
    End Sub

    '''
    '''   時間帯は週・月・年の血圧(変動)グラフと頻度グラフごとに保存する
    '''**************************************************************************/
    Private Sub BpSetGraphTimezoneFlg()
        ' Range and type combine as range*10+type: month (1) with type 2 gives 12. Only types 0
        ' and 2 in ranges 0 to 2 are stored; other combinations leave every saved zone as it was.
        Select Case modBpDefine.BpGraphRangeFlg * 10 + modBpDefine.BpGraphTypeFlg
            Case 0
                BpWeekHendoGraphTimeZoneFlg = BpGraphTimeZoneFlg
            Case 2
                BpWeekHindoGraphTimeZoneFlg = BpGraphTimeZoneFlg
            Case 10
                BpMonthHendoGraphTimeZoneFlg = BpGraphTimeZoneFlg
            Case 12
                BpMonthHindoGraphTimeZoneFlg = BpGraphTimeZoneFlg
            Case 20
                BpYearHendoGraphTimeZoneFlg = BpGraphTimeZoneFlg
            Case 22
                BpYearHindoGraphTimeZoneFlg = BpGraphTimeZoneFlg
        End Select
    End Sub

    Private Sub BpGetGraphTimezoneFlg()
        ' Reads back with the same key; range 1 with type 0 gives 10 and restores the month value.
        Select Case modBpDefine.BpGraphRangeFlg * 10 + modBpDefine.BpGraphTypeFlg
            Case 0
                BpGraphTimeZoneFlg = BpWeekHendoGraphTimeZoneFlg
            Case 2
                BpGraphTimeZoneFlg = BpWeekHindoGraphTimeZoneFlg
            Case 10
                BpGraphTimeZoneFlg = BpMonthHendoGraphTimeZoneFlg
            Case 12
                BpGraphTimeZoneFlg = BpMonthHindoGraphTimeZoneFlg
            Case 20
                BpGraphTimeZoneFlg = BpYearHendoGraphTimeZoneFlg
            Case 22
                BpGraphTimeZoneFlg = BpYearHindoGraphTimeZoneFlg
            Case Else
                ' 時間帯ボタンのない表示は全ての時間帯
                BpGraphTimeZoneFlg = 3
        End Select
    End Sub

    ''' <summary>
    ''' Columns of the week (Sunday on), month (day 1 on) and year (January on) ranges: returns their
    ''' number and puts the first column's date in first. Column i is BpGetRangeDay(first, i).
    ''' </summary>
    Private Function BpGetRangeFirstDay(ByRef first As Date) As Integer
        ' The week starts on Sunday with 7 columns, the month on day 1 with one column per day,
        ' the year on January with 12.
        Select Case modBpDefine.BpGraphRangeFlg
            Case 0
                first = pgw.bpcurDate.AddDays(-pgw.bpcurDate.DayOfWeek)
                Return 7
            Case 1
                first = New Date(pgw.bpcurDate.Year, pgw.bpcurDate.Month, 1)
                Return System.DateTime.DaysInMonth(pgw.bpcurDate.Year, pgw.bpcurDate.Month)
            Case 2
                first = New Date(pgw.bpcurDate.Year, 1, 1)
                Return 12
        End Select
        ' Ranges 3 and 4 give 0 columns and leave first as passed, so the filling loops run zero
        ' times.
        Return 0
    End Function

    ''' <summary>
    ''' Year columns are a month apart, week and month columns a day apart.
    ''' </summary>
    Private Function BpGetRangeDay(ByVal first As Date, ByVal i As Integer) As Date
        If modBpDefine.BpGraphRangeFlg = 2 Then
            Return first.AddMonths(i)
        End If
        Return first.AddDays(i)
    End Function

    '''
    '''   不整脈・朝夕の差：frmCombBpNpのBiSetIHData/BiSetIHFlg/BiSetMEAveData/BiSetOverMEFlgと同じ処理
    '''**************************************************************************/
    Private Sub BpSetIHData()
        Dim i As Integer
        Dim target_min As Integer
        Dim loopd As Integer
        Dim bufferDate As Date
        Dim targetDay As Date

        ' With no BP readings at all the arrays are left untouched.
        If (pgw.bpalldatacnt = 0) Then
            Exit Sub
        End If

        ' 31 slots cover the longest month; slots past the range's column count keep these reset
        ' values, so BpSetIHFlg flags nothing there.
        For i = 0 To 30
            bpIrregularHeartData(i).target_date = CDate("#0:0:0#")
            bpIrregularHeartData(i).total_cnt = 0
            bpIrregularHeartData(i).irregular_cnt = 0
        Next

        ' target_min is the column count and bufferDate the first column's date.
        target_min = BpGetRangeFirstDay(bufferDate)

        For i = 0 To target_min - 1
            targetDay = BpGetRangeDay(bufferDate, i)
            bpIrregularHeartData(i).target_date = targetDay

            ' The scan stops at the first row dated after the column, so rows are expected in date
            ' order; if two rows share a date, the later one's counts win.
            For loopd = 0 To pgw.bpgraphDataCnt - 1
                If (bpIrregularHeartgrpData(loopd).target_date > targetDay) Then
                    Exit For
                End If
                If (targetDay = bpIrregularHeartgrpData(loopd).target_date) Then
                    ' total_cnt and irregular_cnt are copied as read, not summed.
                    bpIrregularHeartData(i).total_cnt = bpIrregularHeartgrpData(loopd).total_cnt
                    bpIrregularHeartData(i).irregular_cnt = bpIrregularHeartgrpData(loopd).irregular_cnt
                End If
            Next loopd
        Next i
    End Sub

    Private Sub BpSetIHFlg()
        Dim loop1 As Integer

        ' Every slot gets a flag, 1 where any irregular beat was counted.
        For loop1 = 0 To 30
            If (bpIrregularHeartData(loop1).irregular_cnt > 0) Then
                IrregularHeartbeatFlg(loop1) = 1
            Else
                IrregularHeartbeatFlg(loop1) = 0
            End If
        Next loop1
    End Sub

    Private Sub BpSetMEAveData()
        Dim i As Integer
        Dim rBPflg As Integer
        Dim jBPflg As Integer
        Dim jBPmax As Integer
        Dim rBPmax As Integer
        Dim target_min As Integer
        Dim loopd As Integer
        Dim target_date As Date
        Dim buf_date As Date

        ' With no BP readings the average slots are left untouched.
        If (pgw.bpalldatacnt = 0) Then
            Exit Sub
        End If

        For i = 0 To 30
            bpMEAveData(i).target_date = CDate("#0:0:0#")
            bpMEAveData(i).me_sa = 0
            bpMEAveData(i).me_ave = 0
            bpMEAveData(i).input_type = 0
        Next

        target_min = BpGetRangeFirstDay(buf_date)

        For i = 0 To target_min - 1
            ' Both flags reset for each column, so a morning average from one day cannot pair with
            ' an evening average from another.
            rBPflg = 0
            jBPflg = 0
            target_date = BpGetRangeDay(buf_date, i)

            ' 朝(0)と夜(2)の平均がそろった日だけ差と平均を持つ
            For loopd = 0 To pgw.bpgraphDataCnt - 1
                If (bpMEAvegrpData(loopd).target_date > target_date) Then
                    Exit For
                End If
                If (target_date = bpMEAvegrpData(loopd).target_date) Then
                    ' Example: bpmax_sum 385 over measure_cnt 3 is 128.33, rounded by ToHalfAdjust
                    ' to 128. Rows with a zero count are skipped, which also keeps the division
                    ' off zero.
                    If ((bpMEAvegrpData(loopd).measure_type = 0) And (bpMEAvegrpData(loopd).measure_cnt > 0)) Then
                        rBPmax = modBpGraph1.ToHalfAdjust(bpMEAvegrpData(loopd).bpmax_sum / bpMEAvegrpData(loopd).measure_cnt, 0)
                        rBPflg = 1
                    ElseIf ((bpMEAvegrpData(loopd).measure_type = 2) And (bpMEAvegrpData(loopd).measure_cnt > 0)) Then
                        jBPmax = modBpGraph1.ToHalfAdjust(bpMEAvegrpData(loopd).bpmax_sum / bpMEAvegrpData(loopd).measure_cnt, 0)
                        jBPflg = 1
                    End If
                End If
                ' Once both averages are known the slot is filled, and filled again on later
                ' matching rows of the same day.
                If ((rBPflg = 1) And (jBPflg = 1)) Then
                    bpMEAveData(i).target_date = bpMEAvegrpData(loopd).target_date
                    ' me_sa is morning minus evening, negative when evening is higher. Example:
                    ' 140 and 126 give me_sa 14 and me_ave 133.
                    bpMEAveData(i).me_sa = rBPmax - jBPmax
                    bpMEAveData(i).me_ave = modBpGraph1.ToHalfAdjust((rBPmax + jBPmax) / 2, 0)
                    bpMEAveData(i).input_type = bpMEAvegrpData(loopd).input_type
                End If
            Next
        Next
    End Sub

    Private Sub BpSetOverMEFlg()
        Dim loop1 As Integer
        Dim me_gap_min As Integer

        For loop1 = 0 To 30
            OverMEFlg(loop1) = 0
        Next

        ' A negative me_gap means no target, so no slot is flagged; me_ave > 0 skips slots without
        ' a morning and evening pair. Example: me_gap 10 flags me_sa 14 but not me_sa 9.
        me_gap_min = bpuserconf.me_gap

        If ((me_gap_min >= 0)) Then
            For loop1 = 0 To 30
                If ((bpMEAveData(loop1).me_ave > 0) And (bpMEAveData(loop1).me_sa >= me_gap_min)) Then
                    OverMEFlg(loop1) = 1
                End If
            Next
        End If
    End Sub

#Region "頻度グラフ"
    '********************************************************************************
    '*  機能      : 頻度グラフの横軸目盛(最高血圧・最低血圧・脈拍)
    '********************************************************************************
    Private Sub BpDispHindoMaxBpHorScale()
        ' Labels sit on every second bar: 110, 130, 150, 170.
        lbl_hb_MaxBPX1.Text = HINDO_MAXBP_BASE
        lbl_hb_MaxBPX2.Text = HINDO_MAXBP_BASE + HINDO_STEP * 2
        lbl_hb_MaxBPX3.Text = HINDO_MAXBP_BASE + HINDO_STEP * 4
        lbl_hb_MaxBPX4.Text = HINDO_MAXBP_BASE + HINDO_STEP * 6
    End Sub

    Private Sub BpDispHindoMinBpHorScale()
        ' Diastolic labels: 50, 70, 90, 110.
        lbl_hb_MinBPX1.Text = HINDO_MINBP_BASE
        lbl_hb_MinBPX2.Text = HINDO_MINBP_BASE + HINDO_STEP * 2
        lbl_hb_MinBPX3.Text = HINDO_MINBP_BASE + HINDO_STEP * 4
        lbl_hb_MinBPX4.Text = HINDO_MINBP_BASE + HINDO_STEP * 6
    End Sub

    Private Sub BpDispHindoPulseHorScale()
        ' Pulse labels: 50, 70, 90, 110.
        lbl_hb_PulseX1.Text = HINDO_PULSE_BASE
        lbl_hb_PulseX2.Text = HINDO_PULSE_BASE + HINDO_STEP * 2
        lbl_hb_PulseX3.Text = HINDO_PULSE_BASE + HINDO_STEP * 4
        lbl_hb_PulseX4.Text = HINDO_PULSE_BASE + HINDO_STEP * 6
    End Sub

    ''' <summary>
    ''' Bar 0 holds every value under base + step, bar 7 every value from base + 7 * step up.
    ''' </summary>
    Private Function BpGetHindoIndex(ByVal value As Integer, ByVal base As Integer) As Integer
        ' Int rounds down, also for negatives. Example: 137 with base 110 gives 2.7, bar 2
        ' (130–139); 95 gives −1.5, Int −2, clamped to bar 0.
        Dim idx As Integer = Int((value - base) / HINDO_STEP)
        If idx < 0 Then
            idx = 0
        ElseIf idx > 7 Then
            idx = 7
        End If
        Return idx
    End Function

    '********************************************************************************
    '*  機能      : 読み込んだ測定値(bpgrpData)を時間帯ごとの頻度(BP...Cnt1～8)に数える
    '*              時間帯: 0 朝 1 昼 2 夜 3 全て(0～2) 4 代表値 (BpGraphTimeZoneFlgと同じ)
    '********************************************************************************
    Private Sub BpSetHindoData()
        ' low and pls are local counts copied to module fields at the end; only the systolic
        ' counts are kept in BpHindoHighCnt.
        Dim low(4, 7) As Integer
        Dim pls(4, 7) As Integer
        Dim i, zone, lb, pb, hb As Integer

        ' BpHindoHighCnt persists between calls, so it is cleared first; the local arrays start at
        ' zero.
        Array.Clear(BpHindoHighCnt, 0, BpHindoHighCnt.Length)
        For i = 0 To pgw.bpgraphDataCnt - 1
            zone = bpgrpData(i).measure_type
            ' Only measure types 0, 1, 2 and 4 are counted; any other type is skipped.
            If zone = 0 Or zone = 1 Or zone = 2 Or zone = 4 Then
                lb = BpGetHindoIndex(bpgrpData(i).minbp, HINDO_MINBP_BASE)
                pb = BpGetHindoIndex(bpgrpData(i).pulse, HINDO_PULSE_BASE)
                hb = BpGetHindoIndex(bpgrpData(i).maxbp, HINDO_MAXBP_BASE)
                low(zone, lb) += 1
                pls(zone, pb) += 1
                BpHindoHighCnt(zone, hb) += 1
                ' Zone 3 is the sum of morning, daytime and evening; type 4 counts only in its own
                ' zone.
                If zone <> 4 Then
                    low(3, lb) += 1
                    pls(3, pb) += 1
                    BpHindoHighCnt(3, hb) += 1
                End If
            End If
        Next

        ' Copied into the module fields read by BpGetHindoMaxValue and the diastolic and pulse
        ' scale paints; CntN holds bar N−1.
        BPMorningLowCnt1 = low(0, 0) : BPMorningLowCnt2 = low(0, 1) : BPMorningLowCnt3 = low(0, 2) : BPMorningLowCnt4 = low(0, 3)
        BPMorningLowCnt5 = low(0, 4) : BPMorningLowCnt6 = low(0, 5) : BPMorningLowCnt7 = low(0, 6) : BPMorningLowCnt8 = low(0, 7)
        BPNoonLowCnt1 = low(1, 0) : BPNoonLowCnt2 = low(1, 1) : BPNoonLowCnt3 = low(1, 2) : BPNoonLowCnt4 = low(1, 3)
        BPNoonLowCnt5 = low(1, 4) : BPNoonLowCnt6 = low(1, 5) : BPNoonLowCnt7 = low(1, 6) : BPNoonLowCnt8 = low(1, 7)
        BPNightLowCnt1 = low(2, 0) : BPNightLowCnt2 = low(2, 1) : BPNightLowCnt3 = low(2, 2) : BPNightLowCnt4 = low(2, 3)
        BPNightLowCnt5 = low(2, 4) : BPNightLowCnt6 = low(2, 5) : BPNightLowCnt7 = low(2, 6) : BPNightLowCnt8 = low(2, 7)
        BPAllLowCnt1 = low(3, 0) : BPAllLowCnt2 = low(3, 1) : BPAllLowCnt3 = low(3, 2) : BPAllLowCnt4 = low(3, 3)
        BPAllLowCnt5 = low(3, 4) : BPAllLowCnt6 = low(3, 5) : BPAllLowCnt7 = low(3, 6) : BPAllLowCnt8 = low(3, 7)
        BPAVGLowCnt1 = low(4, 0) : BPAVGLowCnt2 = low(4, 1) : BPAVGLowCnt3 = low(4, 2) : BPAVGLowCnt4 = low(4, 3)
        BPAVGLowCnt5 = low(4, 4) : BPAVGLowCnt6 = low(4, 5) : BPAVGLowCnt7 = low(4, 6) : BPAVGLowCnt8 = low(4, 7)

        BPMorningPulseCnt1 = pls(0, 0) : BPMorningPulseCnt2 = pls(0, 1) : BPMorningPulseCnt3 = pls(0, 2) : BPMorningPulseCnt4 = pls(0, 3)
        BPMorningPulseCnt5 = pls(0, 4) : BPMorningPulseCnt6 = pls(0, 5) : BPMorningPulseCnt7 = pls(0, 6) : BPMorningPulseCnt8 = pls(0, 7)
        BPNoonPulseCnt1 = pls(1, 0) : BPNoonPulseCnt2 = pls(1, 1) : BPNoonPulseCnt3 = pls(1, 2) : BPNoonPulseCnt4 = pls(1, 3)
        BPNoonPulseCnt5 = pls(1, 4) : BPNoonPulseCnt6 = pls(1, 5) : BPNoonPulseCnt7 = pls(1, 6) : BPNoonPulseCnt8 = pls(1, 7)
        BPNightPulseCnt1 = pls(2, 0) : BPNightPulseCnt2 = pls(2, 1) : BPNightPulseCnt3 = pls(2, 2) : BPNightPulseCnt4 = pls(2, 3)
        BPNightPulseCnt5 = pls(2, 4) : BPNightPulseCnt6 = pls(2, 5) : BPNightPulseCnt7 = pls(2, 6) : BPNightPulseCnt8 = pls(2, 7)
        BPAllPulseCnt1 = pls(3, 0) : BPAllPulseCnt2 = pls(3, 1) : BPAllPulseCnt3 = pls(3, 2) : BPAllPulseCnt4 = pls(3, 3)
        BPAllPulseCnt5 = pls(3, 4) : BPAllPulseCnt6 = pls(3, 5) : BPAllPulseCnt7 = pls(3, 6) : BPAllPulseCnt8 = pls(3, 7)
        BPAVGPulseCnt1 = pls(4, 0) : BPAVGPulseCnt2 = pls(4, 1) : BPAVGPulseCnt3 = pls(4, 2) : BPAVGPulseCnt4 = pls(4, 3)
        BPAVGPulseCnt5 = pls(4, 4) : BPAVGPulseCnt6 = pls(4, 5) : BPAVGPulseCnt7 = pls(4, 6) : BPAVGPulseCnt8 = pls(4, 7)
    End Sub

    '********************************************************************************
    '*  機能      : 選択中の時間帯の頻度(最高血圧・最低血圧・脈拍)の最大値 3つの縦軸に同じ値を使う
    '********************************************************************************
    Private Sub BpGetHindoMaxValue(ByRef max As Integer)
        Dim cnt() As Integer
        Dim i As Integer

        ' Case Else covers zone 3 (all) and any other value.
        Select Case BpGraphTimeZoneFlg
            Case 0
                cnt = New Integer() {BPMorningLowCnt1, BPMorningLowCnt2, BPMorningLowCnt3, BPMorningLowCnt4, BPMorningLowCnt5, BPMorningLowCnt6, BPMorningLowCnt7, BPMorningLowCnt8, _
                                     BPMorningPulseCnt1, BPMorningPulseCnt2, BPMorningPulseCnt3, BPMorningPulseCnt4, BPMorningPulseCnt5, BPMorningPulseCnt6, BPMorningPulseCnt7, BPMorningPulseCnt8}
            Case 1
                cnt = New Integer() {BPNoonLowCnt1, BPNoonLowCnt2, BPNoonLowCnt3, BPNoonLowCnt4, BPNoonLowCnt5, BPNoonLowCnt6, BPNoonLowCnt7, BPNoonLowCnt8, _
                                     BPNoonPulseCnt1, BPNoonPulseCnt2, BPNoonPulseCnt3, BPNoonPulseCnt4, BPNoonPulseCnt5, BPNoonPulseCnt6, BPNoonPulseCnt7, BPNoonPulseCnt8}
            Case 2
                cnt = New Integer() {BPNightLowCnt1, BPNightLowCnt2, BPNightLowCnt3, BPNightLowCnt4, BPNightLowCnt5, BPNightLowCnt6, BPNightLowCnt7, BPNightLowCnt8, _
                                     BPNightPulseCnt1, BPNightPulseCnt2, BPNightPulseCnt3, BPNightPulseCnt4, BPNightPulseCnt5, BPNightPulseCnt6, BPNightPulseCnt7, BPNightPulseCnt8}
            Case 4
                cnt = New Integer() {BPAVGLowCnt1, BPAVGLowCnt2, BPAVGLowCnt3, BPAVGLowCnt4, BPAVGLowCnt5, BPAVGLowCnt6, BPAVGLowCnt7, BPAVGLowCnt8, _
                                     BPAVGPulseCnt1, BPAVGPulseCnt2, BPAVGPulseCnt3, BPAVGPulseCnt4, BPAVGPulseCnt5, BPAVGPulseCnt6, BPAVGPulseCnt7, BPAVGPulseCnt8}
            Case Else
                cnt = New Integer() {BPAllLowCnt1, BPAllLowCnt2, BPAllLowCnt3, BPAllLowCnt4, BPAllLowCnt5, BPAllLowCnt6, BPAllLowCnt7, BPAllLowCnt8, _
                                     BPAllPulseCnt1, BPAllPulseCnt2, BPAllPulseCnt3, BPAllPulseCnt4, BPAllPulseCnt5, BPAllPulseCnt6, BPAllPulseCnt7, BPAllPulseCnt8}
        End Select

        ' max is the largest count over the 24 bars, so the frequency graphs share one vertical
        ' scale.
        max = 0
        For i = 0 To cnt.Length - 1
            If max < cnt(i) Then
                max = cnt(i)
            End If
        Next
        ' BpGraphTimeZoneFlg indexes the array directly, so it must be 0 to 4 here.
        For i = 0 To 7
            If max < BpHindoHighCnt(BpGraphTimeZoneFlg, i) Then
                max = BpHindoHighCnt(BpGraphTimeZoneFlg, i)
            End If
        Next
    End Sub
#End Region

    '********************************************************************************
    '*  機能      : 検索した範囲の測定値(bpgrpData)を一覧に表示する
    '********************************************************************************
    Private Sub BpSetPanelIchiran()
        Dim i As Integer
        Dim arth As String

        ' The table and its six columns are created once and reused; the row values below follow
        ' this column order.
        If dataTable1 Is Nothing Then
            dataTable1 = dataSet1.Tables.Add("BpListTbl")
            dataTable1.Columns.Add(libLocalize.GetResourceString("BpListColTitle1"))
            dataTable1.Columns.Add(libLocalize.GetResourceString("BpListColTitle2"))
            dataTable1.Columns.Add(libLocalize.GetResourceString("BpListColTitle3"))
            dataTable1.Columns.Add(libLocalize.GetResourceString("BpListColTitle4"))
            dataTable1.Columns.Add(libLocalize.GetResourceString("BpListColTitle5"))
            dataTable1.Columns.Add(libLocalize.GetResourceString("BpListColTitle8"))
            bpDataList.RowHeadersVisible = False
            bpDataList.ReadOnly = True
        End If

        ' Rows are replaced and the columns kept.
        dataTable1.Clear()
        For i = 0 To pgw.bpgraphDataCnt - 1
            ' arth_flg 0 shows the no text and any other value the yes text.
            If bpgrpData(i).arth_flg = 0 Then
                arth = libLocalize.GetResourceString("BpListArthNo")
            Else
                arth = libLocalize.GetResourceString("BpListArthYes")
            End If
            dataTable1.Rows.Add(New [Object]() {libLocalize.LocalDateFormat(bpgrpData(i).measure_date.ToString("yyyy/MM/dd"), "YMD"), _
                                              libLocalize.LocalTimeFormat(bpgrpData(i).measure_time.ToString("HH:mm:ss"), "HMT"), _
                                              bpgrpData(i).maxbp, bpgrpData(i).minbp, bpgrpData(i).pulse, arth})
        Next
        ' reccnt is the row count bpDataList_CurrentCellChanged checks before unselecting the
        ' previous row.
        reccnt = dataTable1.Rows.Count
        bpDataList.SetDataBinding(dataTable1.DefaultView, "")
    End Sub

    '''
    '''   日付ラベル(週・月は日、年は月)とコメント欄のクリック：その日・月の一覧とコメントを開く
    '''**************************************************************************/
    Private Sub lbl_day_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblWX1.Click, lblWX2.Click, lblWX3.Click, lblWX4.Click, lblWX5.Click, lblWX6.Click, lblWX7.Click, lblMX1.Click, lblMX2.Click, lblMX3.Click, lblMX4.Click, lblMX5.Click, lblMX6.Click, lblMX7.Click, lblMX8.Click, lblMX9.Click, lblMX10.Click, lblMX11.Click, lblMX12.Click, lblMX13.Click, lblMX14.Click, lblMX15.Click, lblMX16.Click, lblMX17.Click, lblMX18.Click, lblMX19.Click, lblMX20.Click, lblMX21.Click, lblMX22.Click, lblMX23.Click, lblMX24.Click, lblMX25.Click, lblMX26.Click, lblMX27.Click, lblMX28.Click, lblMX29.Click, lblMX30.Click, lblMX31.Click, lblYX1.Click, lblYX2.Click, lblYX3.Click, lblYX4.Click, lblYX5.Click, lblYX6.Click, lblYX7.Click, lblYX8.Click, lblYX9.Click, lblYX10.Click, lblYX11.Click, lblYX12.Click, lbl_CMT_W1.Click, lbl_CMT_W2.Click, lbl_CMT_W3.Click, lbl_CMT_W4.Click, lbl_CMT_W5.Click, lbl_CMT_W6.Click, lbl_CMT_W7.Click
        Dim first As Date
        ' sender is late-bound, so every handled control must have a Name ending in its column
        ' number.
        Dim name As String = sender.Name

        If LastClick = MouseButtons.Right Then
            Exit Sub
        End If

        ' ラベルの番号(lblWX3, lblMX12, lbl_CMT_W3 ...)が範囲の何列目か
        Call BpGetRangeFirstDay(first)
        ' The number after the last X or W is the column: lblMX12 gives column 11, day 12 of the
        ' month; lblWX3 and lbl_CMT_W3 give column 2, the Tuesday of the week; lblYX5 gives May
        ' through AddMonths(4).
        modBpDefine.BpSerchDate = BpGetRangeDay(first, CInt(name.Substring(name.LastIndexOfAny(New Char() {"X"c, "W"c}) + 1)) - 1)
        ' A year label searches by month (2); week and month labels search by day (0).
        If modBpDefine.BpGraphRangeFlg = 2 Then
            modBpDefine.BpSerchRangeFlg = 2
        Else
            modBpDefine.BpSerchRangeFlg = 0
        End If

        ' コメントを保存したときは印を描き直す
        Dim form As New frmBpListData
        ' Only an OK result redraws, BpRefreshGraph before BpRefreshGraph2; the form is disposed
        ' either way.
        If form.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Call BpRefreshGraph()
            Call BpRefreshGraph2()
        End If
        form.Dispose()
    End Sub

    '''
    '''   週間グラフのコメント欄：コメントのある日にだけ印(lbl_CMT_W1～7)を出す
    '''**************************************************************************/
    Private Sub pbCommentBG_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles pbCommentBG.Paint
        Dim first As Date
        Dim i As Integer
        Dim lbl As Control

        ' Only the week range has comment marks, so the first column is the week's Sunday.
        Call BpGetRangeFirstDay(first)
        For i = 0 To 6
            ' Looked up by name in panelHendo; lbl_CMT_W1 to W7 are Sunday to Saturday.
            lbl = panelHendo.Controls("lbl_CMT_W" & (i + 1))
            lbl.Text = libLocalize.GetResourceString("BiOutPutFileCommentTitle")
            ' BpGetCommentDateNum holds dates as yyyyMMdd integers; only its first
            ' BpCommentDataCnt entries are searched, so entries past that count are ignored.
            lbl.Visible = Array.IndexOf(BpGetCommentDateNum, CInt(first.AddDays(i).ToString("yyyyMMdd")), 0, BpCommentDataCnt) >= 0
        Next
    End Sub

    '----------------------------------------------------------------------------------------
    '　最高血圧の頻度グラフ：最低血圧・脈拍(PictureBoxMinBPScale/PulseScale_Paint)と同じ目盛と色
    '----------------------------------------------------------------------------------------
    Private Sub PictureBoxMaxBPScale_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBoxMaxBPScale.Paint
        Dim colors() As Color = {Color.MediumTurquoise, Color.Orange, Color.BlueViolet, Color.LightGreen, Color.Plum}
        Dim max, i, cnt As Integer
        Dim half, top As Single

        ' Nothing is drawn without readings or while the frequency panel is hidden.
        If pgw.bpalldatacnt = 0 Or Not panelHindo.Visible Then
            Exit Sub
        End If

        Call BpGetHindoMaxValue(max)
        ' With all counts zero the axis shows 10 and 5 and no bars are drawn.
        If max = 0 Then
            lbl_hb_MaxBPY2.Text = 10
            lbl_hb_MaxBPY1.Text = 5
            Exit Sub
        End If
        ' The top rounds up to a multiple of 10: a largest count of 23 gives 30, with 15 on the
        ' middle label.
        If max Mod 10 <> 0 Then
            max = Math.Ceiling(max / 10.0) * 10
        End If
        lbl_hb_MaxBPY2.Text = max
        lbl_hb_MaxBPY1.Text = max / 2
        half = max / 2

        ' 棒の上端: 0～max/2 は y 200～112、max/2～max は y 112～20。棒は x 8～120 に16ドット間隔
        Dim pen As New Pen(colors(BpGraphTimeZoneFlg), 13)
        For i = 0 To 7
            cnt = BpHindoHighCnt(BpGraphTimeZoneFlg, i)
            ' Example with max 30 (half 15): a count of 0 tops at y 200 (no bar), 15 at 112 and 30
            ' at 20; the lower half spans 88 pixels and the upper 92.
            If cnt < half Then
                top = 112 + (half - cnt) * 88 / half
            Else
                top = 20 + (max - cnt) * 92 / half
            End If
            ' Bar i stands at x = 8 + 16i, so bar 7 is at 120, each drawn down to y 200.
            e.Graphics.DrawLine(pen, 8 + i * 16, top, 8 + i * 16, 200)
        Next
        pen.Dispose()
    End Sub

    '''
    '''   朝・昼・夜の平均 ave(時間帯 0 朝 1 昼 2 夜, 0 最高 1 最低 2 脈拍)。測定のない時間帯は -1
    '''**************************************************************************/
    Private Function BpGetMEAverage() As Integer(,)
        Dim sum(2, 3) As Integer
        Dim ave(2, 2) As Integer
        Dim i, j As Integer

        ' All loaded rows are summed and divided once per zone, so each result averages every
        ' reading, not the daily averages.
        For i = 0 To pgw.bpgraphDataCnt - 1
            With bpMEgrpData(i)
                sum(0, 0) += .wake_bpmax_sum : sum(0, 1) += .wake_bpmin_sum : sum(0, 2) += .wake_pulse_sum : sum(0, 3) += .wake_measure_cnt
                sum(1, 0) += .usual_bpmax_sum : sum(1, 1) += .usual_bpmin_sum : sum(1, 2) += .usual_pulse_sum : sum(1, 3) += .usual_measure_cnt
                sum(2, 0) += .sleep_bpmax_sum : sum(2, 1) += .sleep_bpmin_sum : sum(2, 2) += .sleep_pulse_sum : sum(2, 3) += .sleep_measure_cnt
            End With
        Next
        For i = 0 To 2
            For j = 0 To 2
                ' -1 marks a zone with no readings; callers test for a negative value.
                If sum(i, 3) = 0 Then
                    ave(i, j) = -1
                Else
                    ' Example: a sum of 1280 over 10 readings gives 128.
                    ave(i, j) = modBpGraph1.ToHalfAdjust(sum(i, j) / sum(i, 3), 0)
                End If
            Next
        Next
        Return ave
    End Function

    '''
    '''   朝夕比較グラフの文字と表 (panelHendo_Paint・panelHindo_Paintと同じく描画のたびに設定)
    '''   差と平均は朝と夜の最高血圧から求め、差が設定の目標(me_gap)以上なら赤
    '''**************************************************************************/
    Private Sub panelMe_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles panelMe.Paint
        ' Recomputed on every paint, so the table follows whatever bpMEgrpData holds at that
        ' moment.
        Dim ave(,) As Integer = BpGetMEAverage()
        Dim rows() As String = {"M", "D", "E"}
        Dim items() As String = {"MAXBP", "MINBP", "PULSE"}
        Dim i, j As Integer

        Label15.Text = libLocalize.GetResourceString("BPHendoTitle1")
        Label16.Text = libLocalize.GetResourceString("BPHendoTitle2")
        lbl_ME_Title.Text = libLocalize.GetResourceString("BpMETitle")
        lbl_ME_MAXBP.Text = libLocalize.GetResourceString("BpListColTitle3")
        lbl_ME_MINBP.Text = libLocalize.GetResourceString("BpListColTitle4")
        lbl_ME_PULSE.Text = libLocalize.GetResourceString("BpListColTitle5")
        lbl_ME_GAP_Title.Text = libLocalize.GetResourceString("BpMEGap")
        lbl_ME_AVG_Title.Text = libLocalize.GetResourceString("BpMEAve")

        For i = 0 To 2
            ' Labels are found by built names such as lbl_ME_M_MAXBP; if a control is renamed,
            ' Controls returns Nothing here.
            Panel1.Controls("lbl_ME_" & rows(i) & "_Title").Text = libLocalize.GetResourceString("BpMEZone" & (i + 1))
            panelMe.Controls("lbl_MESa_X" & (i + 1)).Text = libLocalize.GetResourceString("BpMEZone" & (i + 1))
            For j = 0 To 2
                ' Zones without readings show blank text rather than -1.
                If ave(i, j) < 0 Then
                    Panel1.Controls("lbl_ME_" & rows(i) & "_" & items(j)).Text = ""
                Else
                    Panel1.Controls("lbl_ME_" & rows(i) & "_" & items(j)).Text = CStr(ave(i, j))
                End If
            Next
        Next

        lbl_ME_GAP.Text = ""
        lbl_ME_AVG.Text = ""
        lbl_ME_GAP.ForeColor = Color.Black
        ' The gap and its mean need both morning and evening. Example: 142 and 128 give a gap of
        ' 14 and a mean of 135; with me_gap 10 the gap turns red.
        If ave(0, 0) >= 0 And ave(2, 0) >= 0 Then
            lbl_ME_GAP.Text = ave(0, 0) - ave(2, 0)
            lbl_ME_AVG.Text = modBpGraph1.ToHalfAdjust((ave(0, 0) + ave(2, 0)) / 2, 0)
            If bpuserconf.me_gap >= 0 And ave(0, 0) - ave(2, 0) >= bpuserconf.me_gap Then
                lbl_ME_GAP.ForeColor = Color.Red
            End If
        End If
    End Sub

    '''
    '''   朝夕比較グラフ：PictureBoxScale_Paintと同じ枠・目盛で、朝・昼・夜の平均を1列ずつ描く
    '''   (血圧は最高～最低の棒、脈拍は印。目盛は平均から変動グラフと同じ丸めで求める)
    '''**************************************************************************/
    Private Sub PictureBox_MESa_Scale_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBox_MESa_Scale.Paint
        Dim g As Graphics = e.Graphics
        Dim ave(,) As Integer = BpGetMEAverage()
        Dim colors() As Color = {Color.MediumTurquoise, Color.Orange, Color.BlueViolet}
        Dim bp1 As Integer = 0, bp2 As Integer = 300, pls1 As Integer = 0, pls2 As Integer = 300
        Dim i As Integer
        Dim x, y, top, btm As Single

        Dim pen As New Pen(Color.Silver, 1)
        For i = 0 To 5
            g.DrawLine(pen, 3, 5 + 20 * i, 297, 5 + 20 * i)
        Next
        For i = 0 To 4
            g.DrawLine(pen, 3, 121 + 20 * i, 297, 121 + 20 * i)
        Next
        pen.Color = Color.Black
        g.DrawRectangle(pen, 3, 0, 294, 211)
        g.DrawLine(pen, 100, 0, 100, 211)
        g.DrawLine(pen, 200, 0, 200, 211)
        pen.Width = 2
        g.DrawLine(pen, 3, 116, 297, 116)
        pen.Dispose()

        ' Averages are -1 or above, so a sum of -3 means all three zones are empty.
        If pgw.bpalldatacnt = 0 Or ave(0, 0) + ave(1, 0) + ave(2, 0) = -3 Then
            Exit Sub
        End If

        ' 目盛：変動グラフと同じく5の倍数に丸め、幅は血圧25・脈拍20の倍数 (血圧6本・脈拍5本)
        For i = 0 To 2
            ' bp1 collects the highest systolic and bp2 the lowest diastolic average; pulse takes
            ' both ends from the pulse averages. Zones without data are skipped.
            If ave(i, 0) >= 0 Then
                bp1 = Math.Max(bp1, ave(i, 0)) : bp2 = Math.Min(bp2, ave(i, 1))
                pls1 = Math.Max(pls1, ave(i, 2)) : pls2 = Math.Min(pls2, ave(i, 2))
            End If
        Next
        ' Example: bp1 143 and bp2 82 round to 145 and 80; the span 65 becomes 3×25 = 75, so bp1
        ' is 155 and the six labels step by 15 from 155 to 80.
        bp1 = Math.Ceiling(bp1 / 5) * 5 : bp2 = Int(bp2 / 5) * 5
        bp1 = bp2 + Math.Max(1, Math.Ceiling((bp1 - bp2) / 25)) * 25
        pls1 = Math.Ceiling(pls1 / 5) * 5 : pls2 = Int(pls2 / 5) * 5
        ' Example: pulse 78 and 66 round to 80 and 65; the span 15 becomes 20, so labels run from
        ' 85 down to 65 by 5. Math.Max keeps at least one step when all averages are equal.
        pls1 = pls2 + Math.Max(1, Math.Ceiling((pls1 - pls2) / 20)) * 20
        For i = 0 To 5
            panelMe.Controls("lbl_MESa_BPY" & (i + 1)).Text = bp1 - (bp1 - bp2) / 5 * i
        Next
        For i = 0 To 4
            panelMe.Controls("lbl_MESa_PLSY" & (i + 1)).Text = pls1 - (pls1 - pls2) / 4 * i
        Next

        For i = 0 To 2
            If ave(i, 0) >= 0 Then
                x = 50 + 100 * i
                ' Example with 155 and 80: an average of 140 maps to y 5 + 15×100/75 = 25, and 80
                ' maps to 105, the bottom of the blood-pressure area.
                top = 5 + (bp1 - ave(i, 0)) * 100 / (bp1 - bp2)
                btm = 5 + (bp1 - ave(i, 1)) * 100 / (bp1 - bp2)
                ' The pulse mark is a 10-pixel stroke centred on its average, within the band from
                ' y 121 to 201.
                y = 121 + (pls1 - ave(i, 2)) * 80 / (pls1 - pls2)
                pen = New Pen(colors(i), 10)
                g.DrawLine(pen, x, top, x, btm)
                g.DrawLine(pen, x, y - 5, x, y + 5)
                pen.Dispose()
            End If
        Next
    End Sub

    '''
    '''   検索範囲の一覧：カーソルのある行を行ごと選択する
    '''**************************************************************************/
    Private Sub bpDataList_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles bpDataList.CurrentCellChanged
        ' currentCell holds the row selected before this change; it is unselected only while it is
        ' still inside the list's rows.
        If currentCell.RowNumber < reccnt Then
            bpDataList.UnSelect(currentCell.RowNumber)
        End If
        currentCell = bpDataList.CurrentCell
        bpDataList.Select(currentCell.RowNumber)
    End Sub

End Class
