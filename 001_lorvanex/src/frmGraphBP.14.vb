Option Strict Off
Option Explicit On

Partial Public Class frmGraphBP
    Inherits System.Windows.Forms.Form

    ' 頻度グラフの目盛：1本目の棒の下限値と棒1本の幅 (棒は8本、目盛ラベルは2本ごと)
    Private Const HINDO_MAXBP_BASE As Integer = 110
    Private Const HINDO_MINBP_BASE As Integer = 50
    Private Const HINDO_PULSE_BASE As Integer = 50
    Private Const HINDO_STEP As Integer = 10

    '''
    '''   ダウンロード・取込み後に、今の範囲と種別のまま全体を表示し直す
    '''**************************************************************************/
    Public Sub BpInitDispAll()
        Call modBpDB.BpGetDateRange(pgw)
        Call modBpDB.BpGetBaseData(pgw)
        Call BpInitVisibleDateRange(pgw)

        Call BpDispRangeControl(modBpDefine.BpGraphRangeFlg)
        Call BpsetBtnGraph(modBpDefine.BpGraphTypeFlg)
        Call BpsetBtnTimeZone(BpGraphTimeZoneFlg)
        Call BpsetPanelDisp(modBpDefine.BpGraphTypeFlg)
        If modBpDefine.BpGraphRangeFlg = 4 Then
            Call BpSetPanelIchiran()
        End If
        Call BpRefreshGraph2()
        Call MenuInit()
    End Sub

    '''
    '''   表示できる範囲(経過観察のフィルター)をデータの全範囲にする
    '''**************************************************************************/
    Private Sub BpInitVisibleDateRange(ByRef pw As modBpDefine.sBpPgWork)
        modBpDefine.BpVisibleDataStartDate = pw.bpdataStartDate
        modBpDefine.BpVisibleDataEndDate = pw.bpdataEndDate
    End Sub

    '''
    '''   今の範囲のグラフ種別を保存する / 範囲を変えたときに、その範囲で最後に選んだ種別に戻す
    '''**************************************************************************/
    Private Sub BpSetGraphTypeFlg()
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
        Return 0
    End Function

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

        If (pgw.bpalldatacnt = 0) Then
            Exit Sub
        End If

        For i = 0 To 30
            bpIrregularHeartData(i).target_date = CDate("#0:0:0#")
            bpIrregularHeartData(i).total_cnt = 0
            bpIrregularHeartData(i).irregular_cnt = 0
        Next

        target_min = BpGetRangeFirstDay(bufferDate)

        For i = 0 To target_min - 1
            targetDay = BpGetRangeDay(bufferDate, i)
            bpIrregularHeartData(i).target_date = targetDay

            For loopd = 0 To pgw.bpgraphDataCnt - 1
                If (bpIrregularHeartgrpData(loopd).target_date > targetDay) Then
                    Exit For
                End If
                If (targetDay = bpIrregularHeartgrpData(loopd).target_date) Then
                    bpIrregularHeartData(i).total_cnt = bpIrregularHeartgrpData(loopd).total_cnt
                    bpIrregularHeartData(i).irregular_cnt = bpIrregularHeartgrpData(loopd).irregular_cnt
                End If
            Next loopd
        Next i
    End Sub

    Private Sub BpSetIHFlg()
        Dim loop1 As Integer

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
            rBPflg = 0
            jBPflg = 0
            target_date = BpGetRangeDay(buf_date, i)

            ' 朝(0)と夜(2)の平均がそろった日だけ差と平均を持つ
            For loopd = 0 To pgw.bpgraphDataCnt - 1
                If (bpMEAvegrpData(loopd).target_date > target_date) Then
                    Exit For
                End If
                If (target_date = bpMEAvegrpData(loopd).target_date) Then
                    If ((bpMEAvegrpData(loopd).measure_type = 0) And (bpMEAvegrpData(loopd).measure_cnt > 0)) Then
                        rBPmax = modBpGraph1.ToHalfAdjust(bpMEAvegrpData(loopd).bpmax_sum / bpMEAvegrpData(loopd).measure_cnt, 0)
                        rBPflg = 1
                    ElseIf ((bpMEAvegrpData(loopd).measure_type = 2) And (bpMEAvegrpData(loopd).measure_cnt > 0)) Then
                        jBPmax = modBpGraph1.ToHalfAdjust(bpMEAvegrpData(loopd).bpmax_sum / bpMEAvegrpData(loopd).measure_cnt, 0)
                        jBPflg = 1
                    End If
                End If
                If ((rBPflg = 1) And (jBPflg = 1)) Then
                    bpMEAveData(i).target_date = bpMEAvegrpData(loopd).target_date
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
        lbl_hb_MaxBPX1.Text = HINDO_MAXBP_BASE
        lbl_hb_MaxBPX2.Text = HINDO_MAXBP_BASE + HINDO_STEP * 2
        lbl_hb_MaxBPX3.Text = HINDO_MAXBP_BASE + HINDO_STEP * 4
        lbl_hb_MaxBPX4.Text = HINDO_MAXBP_BASE + HINDO_STEP * 6
    End Sub

    Private Sub BpDispHindoMinBpHorScale()
        lbl_hb_MinBPX1.Text = HINDO_MINBP_BASE
        lbl_hb_MinBPX2.Text = HINDO_MINBP_BASE + HINDO_STEP * 2
        lbl_hb_MinBPX3.Text = HINDO_MINBP_BASE + HINDO_STEP * 4
        lbl_hb_MinBPX4.Text = HINDO_MINBP_BASE + HINDO_STEP * 6
    End Sub

    Private Sub BpDispHindoPulseHorScale()
        lbl_hb_PulseX1.Text = HINDO_PULSE_BASE
        lbl_hb_PulseX2.Text = HINDO_PULSE_BASE + HINDO_STEP * 2
        lbl_hb_PulseX3.Text = HINDO_PULSE_BASE + HINDO_STEP * 4
        lbl_hb_PulseX4.Text = HINDO_PULSE_BASE + HINDO_STEP * 6
    End Sub

    ''' <summary>
    ''' Bar 0 holds every value under base + step, bar 7 every value from base + 7 * step up.
    ''' </summary>
    Private Function BpGetHindoIndex(ByVal value As Integer, ByVal base As Integer) As Integer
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
        Dim low(4, 7) As Integer
        Dim pls(4, 7) As Integer
        Dim i, zone, lb, pb As Integer

        For i = 0 To pgw.bpgraphDataCnt - 1
            zone = bpgrpData(i).measure_type
            If zone = 0 Or zone = 1 Or zone = 2 Or zone = 4 Then
                lb = BpGetHindoIndex(bpgrpData(i).minbp, HINDO_MINBP_BASE)
                pb = BpGetHindoIndex(bpgrpData(i).pulse, HINDO_PULSE_BASE)
                low(zone, lb) += 1
                pls(zone, pb) += 1
                If zone <> 4 Then
                    low(3, lb) += 1
                    pls(3, pb) += 1
                End If
            End If
        Next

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
    '*  機能      : 選択中の時間帯の頻度(最低血圧と脈拍)の最大値 両方の縦軸に同じ値を使う
    '********************************************************************************
    Private Sub BpGetHindoMaxValue(ByRef max As Integer)
        Dim cnt() As Integer
        Dim i As Integer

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

        max = 0
        For i = 0 To cnt.Length - 1
            If max < cnt(i) Then
                max = cnt(i)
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

        dataTable1.Clear()
        For i = 0 To pgw.bpgraphDataCnt - 1
            If bpgrpData(i).arth_flg = 0 Then
                arth = libLocalize.GetResourceString("BpListArthNo")
            Else
                arth = libLocalize.GetResourceString("BpListArthYes")
            End If
            dataTable1.Rows.Add(New [Object]() {libLocalize.LocalDateFormat(bpgrpData(i).measure_date.ToString("yyyy/MM/dd"), "YMD"), _
                                              libLocalize.LocalTimeFormat(bpgrpData(i).measure_time.ToString("HH:mm:ss"), "HM"), _
                                              bpgrpData(i).maxbp, bpgrpData(i).minbp, bpgrpData(i).pulse, arth})
        Next
        reccnt = dataTable1.Rows.Count
        bpDataList.SetDataBinding(dataTable1.DefaultView, "")
    End Sub

End Class
