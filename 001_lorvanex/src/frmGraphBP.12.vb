' Draws the blood-pressure and pulse line graphs onto a Graphics surface, fetches graph data
' according to the selected graph type and range, and prints the horizontal scales for the
' frequency graph. BpGetData reads BpGraphTypeFlg and BpGraphRangeFlg to choose which fetch
' routines run, and hands them the form-level arrays bpgrpData, bpMEgrpData, bpMEAvegrpData and
' bpIrregularHeartgrpData. The two line-drawing routines then read bpgrpData or bpMEgrpData,
' together with the counts in pgw and the axis labels on the form. Both routines work in two
' passes: first a vertical mark for each time slot, then gray connecting lines through the
' recorded points. The fetch therefore has to run before drawing with the same flags. Each drawing
' routine does nothing when pgw.bpalldatacnt is 0.
Imports System.Drawing.Printing
Imports System.Drawing.Drawing2D
#If DEBUG Then
#Else
#End If

Partial Public Class frmGraphBP
    Inherits System.Windows.Forms.Form



#Region "折れ線グラフ描画処理"
    '********************************************************************************
    '*  機能      : 折れ線グラフの接続処理を行う
    '* 【引き数】  : g Graphicsオブジェクト
    '* 【戻り値】  : なし
    '*
    '*  機能説明  : 折れ線グラフの接続処理を行う
    '********************************************************************************
    Private Sub BpDispBpGraphLine(ByVal g As Graphics)
        ' Draws one vertical bar per reading, from the maximum-pressure Y to the minimum-pressure
        ' Y, in slots laid out from the right edge leftwards with the newest slot first. It stores
        ' each bar's endpoints in the four arrays and then joins consecutive stored points with
        ' two gray polylines, one through the maxima and one through the minima. The pens are
        ' created here and disposed on both exit paths.
        Dim bp_pitch As Single          ' 目盛幅の1/3
        Dim bp_pitch2 As Single         ' 目盛幅の2/3
        Dim fh As Single                ' 目盛間隔
        ' Cells are indexed by slot i (0 to 92) and sub-column (0 to 2). bp_btm_bottomY_ and
        ' bp_btm_bottomY2_ hold the X and Y of the maximum-pressure end, and bp_btm_topY_ and
        ' bp_btm_topY2_ hold those of the minimum-pressure end. An X of 0 marks an empty cell for
        ' the connection pass.
        Dim bp_btm_bottomY_(,) As Single        ' 接続線(最高血圧側)X座標を保持する配列
        ' The "_last" and "_end" scalars carry the previous and current point while the connection
        ' pass walks the arrays, so each segment runs from the last filled cell to the next one.
        Dim bp_btm_bottomY_last As Single
        Dim bp_btm_bottomY_end As Single
        Dim bp_btm_bottomY2_(,) As Single       ' 接続線(最高血圧側)Y座標を保持する配列
        Dim bp_btm_bottomY2_last As Single
        Dim bp_btm_bottomY2_end As Single
        Dim bp_btm_topY_(,) As Single           ' 接続線(最低血圧側)X座標を保持する配列
        Dim bp_btm_topY_last As Single
        Dim bp_btm_topY_end As Single
        Dim bp_btm_topY2_(,) As Single          ' 接続線(最低血圧側)Y座標を保持する配列
        Dim bp_btm_topY2_last As Single
        Dim bp_btm_topY2_end As Single
        Dim bpmonth_ As Integer         ' 目盛数
        Dim Xfirstcenter As Single      ' 目盛中心のX座標
        Dim bp_date As Date             ' 基準日付
        Dim bp_s As Integer             ' マージン開始座標
        Dim X1 As Integer               ' X軸始点
        Dim Xj As Single                ' Xの書き込み間隔
        Dim i As Integer                ' インデックス
        Dim i2 As Integer               ' インデックス
        Dim bp_topYY As Single          ' 最高血圧のY軸座標
        Dim bp_bottomYY As Single       ' 最低血圧のY軸座標

        '線描画用のペンオブジェクト作成
        Dim BpUworkZone1 As New Pen(Color.MediumTurquoise, 3)               ' 朝：50%幅    (02/01/18追加）
        Dim BpMworkZone1 As New Pen(Color.Orange, 3)                        ' 昼：50%幅    (02/01/18追加）
        Dim BpYworkZone1 As New Pen(Color.BlueViolet, 3)                    ' 晩：50%幅    (02/01/18追加）
        Dim BpSworkZone1 As New Pen(Color.Plum, 3)                          ' 就寝前      (02/10/18追加)                                
        Dim BpAworkZone1 As New Pen(Color.CornflowerBlue, 3)                ' 全：50%幅(週間時除く)  (02/01/18追加）
        ' The connector pen keeps width 1; only the five bar pens take bp_markerSize.
        Dim BpLineColor As New Pen(Color.Gray, 1)                           ' 最高～最低接続線(02/01/21追加)

        Dim bp_ginitalDate As Date      ' 目盛位置日付
        Dim bp_markerSize As Single     ' ペン幅
        ' インスタンス生成    
        Dim bp_Y1 As Integer = CType(Me.lblBPY1.Text, Integer)     ' Y軸最上目盛値
        Dim bp_Y6 As Integer = CType(Me.lblBPY6.Text, Integer)     ' Y軸最下目盛値
        ' The axis spans five divisions, so fh is the value step per division. Example: Y1 = 200
        ' and Y6 = 50 give fh = 30.
        fh = (bp_Y1 - bp_Y6) / 5

        '配列宣言
        ReDim bp_btm_bottomY2_(93, 3)
        ReDim bp_btm_topY2_(93, 3)
        ReDim bp_btm_bottomY_(93, 3)
        ReDim bp_btm_topY_(93, 3)

        bp_btm_bottomY_last = 0
        bp_btm_bottomY_end = 0
        bp_btm_bottomY2_last = 0
        bp_btm_bottomY2_end = 0

        bp_btm_topY_last = 0
        bp_btm_topY_end = 0
        bp_btm_topY2_last = 0
        bp_btm_topY2_end = 0

        Dim bp_topY_SCALE As Single     ' 1目盛りの高さ
        Dim v14 As Single
        Dim v12 As Single
        Dim v34 As Single
        ' 最高血圧の値からY軸座標を求める場合、開始座標+(Y軸の始点-最高血圧の値)*1目盛りの高さ/目盛間隔
        Dim bp_topY As Integer = 5                  ' 表示開始座標
        ' A value is mapped to bp_topY + (bp_Y1 - value) * 20 / fh. The top label value therefore
        ' lands at Y 5, and with five divisions of 20 px the bottom label lands at Y 105.
        bp_topY_SCALE = 20                          ' 表示目盛高さ

        ' Slots are measured from the right edge X1 = 578 back to the margin bp_s = 3, a width of
        ' 575 px.
        X1 = 578                                    ' X軸始点
        bp_s = 3

        '****************
        ' 目盛数を求める
        '****************
        '描画データがなければ処理抜け
        If pgw.bpalldatacnt = 0 Then
            ' With no data, the pens are released here because this path leaves before the
            ' disposal at the end of the routine.
            BpUworkZone1.Dispose()
            BpMworkZone1.Dispose()
            BpYworkZone1.Dispose()
            BpSworkZone1.Dispose()
            BpAworkZone1.Dispose()
            BpLineColor.Dispose()
            Exit Sub
        End If

        ' 目盛数・選択された範囲に応じてセットする日付を求める
        Select Case BpGraphRangeFlg
            ' Weekly range: seven daily slots ending on Saturday. Example: if bpcurDate is a
            ' Wednesday, DayOfWeek is 3, AddDays(-3) gives Sunday, and adding 6 gives the Saturday
            ' that becomes slot 0.
            Case 0
                ' 週間の場合
                bpmonth_ = 7
                bp_date = Me.pgw.bpcurDate.AddDays((0 - Me.pgw.bpcurDate.DayOfWeek)) ' 週初め(日曜)を求める
                ' 月単位で計算を行うよう、週初め(日曜)に６日加算し、終わりの日付(土曜日)とする
                bp_date = bp_date.AddDays(6)
                bp_markerSize = 3

            Case 1
                ' Average-type graphs in ranges 1, 2 and 3 all use eight weekly slots, starting
                ' from the Sunday of the current week, with a wide marker of 10.
                If BpGraphTypeFlg = 3 Then
                    ' 平均値の場合
                    bpmonth_ = 8
                    bp_date = Me.pgw.bpcurDate.AddDays((0 - Me.pgw.bpcurDate.DayOfWeek)) ' 週初め(日曜)を求める
                    bp_markerSize = 10
                Else
                    ' 月間の場合
                    bpmonth_ = DateTime.DaysInMonth(Me.pgw.bpcurDate.Year, Me.pgw.bpcurDate.Month)
                    ' Monthly range: one slot per day, with slot 0 on the last day of the month.
                    ' Example: for February 2024, DaysInMonth gives 29 slots and bp_date is
                    ' 2024/2/29.
                    bp_date = CType(Me.pgw.bpcurDate.Year & "/" & Me.pgw.bpcurDate.Month & "/" & bpmonth_, Date)
                    bp_markerSize = 2
                End If

            Case 2
                ' 年間の場合
                If BpGraphTypeFlg = 3 Then
                    ' 平均値の場合
                    bpmonth_ = 8
                    bp_date = Me.pgw.bpcurDate.AddDays((0 - Me.pgw.bpcurDate.DayOfWeek)) ' 週初め(日曜)を求める
                    bp_markerSize = 10
                Else
                    bpmonth_ = 12
                    ' Yearly range: 12 slots. Stepping back from 1 December with AddMonths(-i)
                    ' gives the first day of each month, so only bpgrpData entries dated on those
                    ' first days are matched below.
                    bp_date = CType(Me.pgw.bpcurDate.Year & "/12/01", Date)
                    bp_markerSize = 3
                End If

            Case 3
                ' 全範囲の場合
                If BpGraphTypeFlg = 0 Then
                    ' Full range: 90 slots, filled by position from bpgrpData rather than by date.
                    bpmonth_ = 90
                    bp_date = CType(Me.pgw.bpcurDate.Year & "/12/31", Date)
                    bp_markerSize = 2
                ElseIf BpGraphTypeFlg = 3 Then
                    ' 平均値の場合
                    bpmonth_ = 8
                    bp_date = Me.pgw.bpcurDate.AddDays((0 - Me.pgw.bpcurDate.DayOfWeek)) ' 週初め(日曜)を求める
                    bp_markerSize = 10
                End If

        End Select
        ' Every bar pen gets the same width for the selected range.
        BpUworkZone1.Width = bp_markerSize
        BpMworkZone1.Width = bp_markerSize
        BpYworkZone1.Width = bp_markerSize
        BpSworkZone1.Width = bp_markerSize
        BpAworkZone1.Width = bp_markerSize
        '配列クリア
        For i = 0 To 92
            For i2 = 0 To 2
                bp_btm_bottomY_(i, i2) = 0
                bp_btm_topY_(i, i2) = 0
                bp_btm_bottomY2_(i, i2) = 0
                bp_btm_topY2_(i, i2) = 0
            Next
        Next i

        '初期変数の設定
        If (BpGraphRangeFlg = 3) And (BpGraphTypeFlg = 0) Then
            ' 全範囲の場合は本日の月のグラフを書かない為、項目単位間隔-1とする。
            Xj = (X1 - bp_s) / (bpmonth_ + 1)
            ' One extra slot width is reserved on the right so the first bar sits one step inside
            ' the edge. Example: Xj = 575 / 91 ≈ 6.32, so the first center is ≈ 571.68 and the
            ' last (i = 89) is ≈ 9.2, still above 0.
            Xfirstcenter = X1 - Xj      ' 最初の目盛中心
        Else
            ' 上記以外の場合
            Xj = (X1 - bp_s) / bpmonth_
            ' Example: weekly Xj = 575 / 7 ≈ 82.14, so slot centers fall at 578, ≈ 495.86 and so
            ' on leftwards.
            Xfirstcenter = X1           ' 最初の目盛中心
        End If

        ' The daily slot is divided into quarters so up to three readings sit side by side. Type 0
        ' is drawn at center - v34 (leftmost), type 1 and type 4 at center - v12, and type 2 at
        ' center - v14. Weekly example: 20.54, 41.07 and 61.61 px.
        v14 = Xj / 4                    ' 第1週間用
        v12 = v14 * 2                   ' 第2週間用
        v34 = v14 * 3                   ' 第4週間用

        ' The average graph places two bars per slot, one third and two thirds of a slot width
        ' left of the center. Example: with eight slots, Xj = 71.875, giving ≈ 23.96 and ≈ 47.92.
        bp_pitch = Xj / 3
        bp_pitch2 = bp_pitch * 2

        ' Slot 0 is the newest date at the right. Each iteration ends by moving Xfirstcenter one
        ' Xj to the left.
        For i = 0 To (bpmonth_ - 1)
            If ((BpGraphRangeFlg = 0) Or (BpGraphRangeFlg = 1)) And (BpGraphTypeFlg <> 3) Then
                ' Daily ranges step back one day per slot from bp_date.
                bp_ginitalDate = bp_date.AddDays(0 - i)
            ElseIf (BpGraphRangeFlg = 2 And BpGraphTypeFlg <> 3) Then
                bp_ginitalDate = bp_date.AddMonths(0 - i)
            ElseIf BpGraphTypeFlg = 3 Then
                ' Average slots step back one week per slot. Slot 7 is seven Sundays before slot
                ' 0.
                bp_ginitalDate = bp_date.AddDays((0 - i) * 7)
            End If

            ' The whole of bpgrpData is rescanned for each slot. Every entry whose display_date
            ' equals the slot date and passes the time-zone filter draws a bar.
            If ((BpGraphRangeFlg = 0) Or (BpGraphRangeFlg = 1) Or (BpGraphRangeFlg = 2)) And (BpGraphTypeFlg <> 3) Then
                ' 目盛位置日付を取得する
                For i2 = 0 To pgw.bpgraphDataCnt - 1
                    ' This early exit only works if bpgrpData is sorted by display_date in
                    ' descending order; an unsorted array would lose readings after the first
                    ' older date.
                    If bpgrpData(i2).display_date < bp_ginitalDate Then    ' 目盛位置日付より小さい場合は描画データなし 
                        ' （描画データは降順のため次の要素もチェックせず終わり）
                        Exit For
                    ElseIf bpgrpData(i2).display_date = bp_ginitalDate Then    ' 目盛位置日付と描画データ同じ場合
                        ' Time-zone filter: flag 3 accepts measure types 0, 1 and 2; flags 0, 1
                        ' and 2 accept only the same type; flag 4 accepts only type 4. Several
                        ' matching entries on one date each draw a bar, but only the last one's
                        ' endpoints are kept for the connecting lines.
                        If (bpgrpData(i2).measure_type = 2) And ((BpGraphTimeZoneFlg = 3) Or (BpGraphTimeZoneFlg = 2)) Then
                            ' 最大血圧と最小血圧のグラフから、該当する測定項目のY軸座標を求める
                            bp_topYY = bp_topY + (bp_Y1 - bpgrpData(i2).maxbp) * bp_topY_SCALE / fh
                            ' Worked example with Y1 = 200 and fh = 30: maxbp 140 gives 5 + 60 *
                            ' 20 / 30 = 45, and minbp 90 gives 5 + 110 * 20 / 30 ≈ 78.33. A higher
                            ' pressure gives a smaller Y, which is higher on screen.
                            bp_bottomYY = bp_topY + (bp_Y1 - bpgrpData(i2).minbp) * bp_topY_SCALE / fh
                            ' 不整脈の場合は破時線に設定する
                            If bpgrpData(i2).input_type = 0 Then
                                ' The style is set for every record in both directions, so a
                                ' dotted reading does not carry over to the next solid one drawn
                                ' with the same pen.
                                BpYworkZone1.DashStyle = DashStyle.Solid
                            Else
                                BpYworkZone1.DashStyle = DashStyle.Dot
                            End If
                            ' Type 2 is drawn at the rightmost quarter and stored in column 2,
                            ' which the connection pass visits first within a slot.
                            g.DrawLine(BpYworkZone1, Xfirstcenter - v14, bp_topYY, Xfirstcenter - v14, bp_bottomYY)

                            ' 折れ線グラフ繋ぎに必要な座標をセットする
                            bp_btm_bottomY_(i, 2) = Xfirstcenter - v14
                            ' Y of the maximum-pressure end goes into bp_btm_bottomY2_ and Y of
                            ' the minimum-pressure end into bp_btm_topY2_, matching the two
                            ' polylines drawn later.
                            bp_btm_bottomY2_(i, 2) = bp_topYY
                            bp_btm_topY_(i, 2) = Xfirstcenter - v14
                            bp_btm_topY2_(i, 2) = bp_bottomYY
                        ElseIf (bpgrpData(i2).measure_type = 1) And ((BpGraphTimeZoneFlg = 3) Or (BpGraphTimeZoneFlg = 1)) Then
                            ' 最大血圧と最小血圧のグラフから、該当する測定項目のY軸座標を求める
                            bp_topYY = bp_topY + (bp_Y1 - bpgrpData(i2).maxbp) * bp_topY_SCALE / fh
                            bp_bottomYY = bp_topY + (bp_Y1 - bpgrpData(i2).minbp) * bp_topY_SCALE / fh
                            ' 不整脈の場合は破時線に設定する
                            If bpgrpData(i2).input_type = 0 Then
                                BpMworkZone1.DashStyle = DashStyle.Solid
                            Else
                                BpMworkZone1.DashStyle = DashStyle.Dot
                            End If
                            g.DrawLine(BpMworkZone1, Xfirstcenter - v12, bp_topYY, Xfirstcenter - v12, bp_bottomYY)

                            ' 折れ線グラフ繋ぎに必要な座標をセットする
                            bp_btm_bottomY_(i, 1) = Xfirstcenter - v12
                            bp_btm_bottomY2_(i, 1) = bp_topYY
                            bp_btm_topY_(i, 1) = Xfirstcenter - v12
                            bp_btm_topY2_(i, 1) = bp_bottomYY
                        ElseIf (bpgrpData(i2).measure_type = 0) And ((BpGraphTimeZoneFlg = 3) Or (BpGraphTimeZoneFlg = 0)) Then
                            ' 最大血圧と最小血圧のグラフから、該当する測定項目のY軸座標を求める
                            bp_topYY = bp_topY + (bp_Y1 - bpgrpData(i2).maxbp) * bp_topY_SCALE / fh
                            bp_bottomYY = bp_topY + (bp_Y1 - bpgrpData(i2).minbp) * bp_topY_SCALE / fh
                            ' 不整脈の場合は破時線に設定する
                            If bpgrpData(i2).input_type = 0 Then
                                BpUworkZone1.DashStyle = DashStyle.Solid
                            Else
                                BpUworkZone1.DashStyle = DashStyle.Dot
                            End If

                            ' Type 0 takes the leftmost quarter and column 0, so it is connected
                            ' after types 2 and 1 of the same slot.
                            g.DrawLine(BpUworkZone1, Xfirstcenter - v34, bp_topYY, Xfirstcenter - v34, bp_bottomYY)

                            ' 折れ線グラフ繋ぎに必要な座標をセットする
                            bp_btm_bottomY_(i, 0) = Xfirstcenter - v34
                            bp_btm_bottomY2_(i, 0) = bp_topYY
                            bp_btm_topY_(i, 0) = Xfirstcenter - v34
                            bp_btm_topY2_(i, 0) = bp_bottomYY
                        ElseIf (bpgrpData(i2).measure_type = 4) And (BpGraphTimeZoneFlg = 4) Then
                            ' 最大血圧と最小血圧のグラフから、該当する測定項目のY軸座標を求める
                            bp_topYY = bp_topY + (bp_Y1 - bpgrpData(i2).maxbp) * bp_topY_SCALE / fh
                            bp_bottomYY = bp_topY + (bp_Y1 - bpgrpData(i2).minbp) * bp_topY_SCALE / fh
                            ' 不整脈の場合は破時線に設定する
                            If bpgrpData(i2).input_type = 0 Then
                                BpSworkZone1.DashStyle = DashStyle.Solid
                            Else
                                BpSworkZone1.DashStyle = DashStyle.Dot
                            End If
                            ' Type 4 is drawn at the middle quarter but stored in column 0. Flag 4
                            ' admits no other type, so nothing else competes for that column in
                            ' the same slot.
                            g.DrawLine(BpSworkZone1, Xfirstcenter - v12, bp_topYY, Xfirstcenter - v12, bp_bottomYY)

                            ' 折れ線グラフ繋ぎに必要な座標をセットする
                            bp_btm_bottomY_(i, 0) = Xfirstcenter - v12
                            bp_btm_bottomY2_(i, 0) = bp_topYY
                            bp_btm_topY_(i, 0) = Xfirstcenter - v12
                            bp_btm_topY2_(i, 0) = bp_bottomYY
                        End If
                    End If
                Next
            ElseIf (BpGraphRangeFlg = 3) And (BpGraphTypeFlg = 0) Then
                ' In the full range, slot i takes bpgrpData(i) directly, so the array must already
                ' be ordered newest first. The loop stops as soon as the data runs out before the
                ' 90 slots are filled.
                If pgw.bpgraphDataCnt = i Then
                    Exit For
                End If
                ' 最大血圧と最小血圧のグラフから、該当する測定項目のY軸座標を求める
                bp_topYY = bp_topY + (bp_Y1 - bpgrpData(i).maxbp) * bp_topY_SCALE / fh
                bp_bottomYY = bp_topY + (bp_Y1 - bpgrpData(i).minbp) * bp_topY_SCALE / fh
                ' 不整脈の場合は破時線に設定する
                If bpgrpData(i).input_type = 0 Then
                    BpAworkZone1.DashStyle = DashStyle.Solid
                Else
                    BpAworkZone1.DashStyle = DashStyle.Dot
                End If
                ' Bars sit on the slot center because the full range has one reading per slot.
                g.DrawLine(BpAworkZone1, Xfirstcenter, bp_topYY, Xfirstcenter, bp_bottomYY)

                ' 折れ線グラフ繋ぎに必要な座標をセットする
                bp_btm_bottomY_(i, 0) = Xfirstcenter
                bp_btm_bottomY2_(i, 0) = bp_topYY
                bp_btm_topY_(i, 0) = Xfirstcenter
                bp_btm_topY2_(i, 0) = bp_bottomYY
            ElseIf ((BpGraphRangeFlg = 3) Or (BpGraphRangeFlg = 1) Or (BpGraphRangeFlg = 2)) And (BpGraphTypeFlg = 3) Then
                ' For model_type 2, bpMEgrpData is matched to slots by position (element i for
                ' slot i), not by date.
                If libDefine.BpModelInfo.model_type = 2 Then
                    ' 目盛位置日付を取得する
                    For i2 = 0 To pgw.bpgraphDataCnt - 1
                        ' Because i2 counts upward, this loop only reaches element i, and only
                        ' when i is below bpgraphDataCnt; later elements are never read.
                        If i2 > i Then    ' 目盛位置より大きい場合は描画データなし 
                            Exit For
                        ElseIf i = i2 Then    ' 目盛位置と描画データ同じ場合
                            ' A count of 0 skips the bar, which avoids dividing by zero and leaves
                            ' column 1 empty so the connection pass bridges over it.
                            If bpMEgrpData(i2).sleep_measure_cnt > 0 Then
                                ' 深夜
                                ' 最大血圧と最小血圧のグラフから、該当する測定項目のY軸座標を求める
                                bp_topYY = CType(bp_topY + (bp_Y1 - ToHalfAdjust(bpMEgrpData(i2).sleep_bpmax_sum / bpMEgrpData(i2).sleep_measure_cnt, 0)) * bp_topY_SCALE / fh, Single)
                                ' The mean of the summed values is passed through ToHalfAdjust
                                ' with 0 before mapping. Example: sums of 1300 over 10 readings
                                ' give a mean of 130, which maps to 5 + 70 * 20 / 30 ≈ 51.67 when
                                ' Y1 = 200 and fh = 30.
                                bp_bottomYY = CType(bp_topY + (bp_Y1 - ToHalfAdjust(bpMEgrpData(i2).sleep_bpmin_sum / bpMEgrpData(i2).sleep_measure_cnt, 0)) * bp_topY_SCALE / fh, Single)
                                ' The average branch never changes DashStyle, and this routine
                                ' only reaches it when the type is 3, so these bars keep the new
                                ' pen's solid style.
                                g.DrawLine(BpYworkZone1, Xfirstcenter - bp_pitch, bp_topYY, Xfirstcenter - bp_pitch, bp_bottomYY)

                                ' 折れ線グラフ繋ぎに必要な座標をセットする
                                bp_btm_bottomY_(i, 1) = Xfirstcenter - bp_pitch
                                ' The sleep average uses column 1 at the right third and the wake
                                ' average uses column 0 at the left third, so the connecting lines
                                ' run sleep then wake within a slot.
                                bp_btm_bottomY2_(i, 1) = bp_topYY
                                bp_btm_topY_(i, 1) = Xfirstcenter - bp_pitch
                                bp_btm_topY2_(i, 1) = bp_bottomYY

                            End If
                            If bpMEgrpData(i2).wake_measure_cnt > 0 Then
                                ' 最大血圧と最小血圧のグラフから、該当する測定項目のY軸座標を求める
                                bp_topYY = CType(bp_topY + (bp_Y1 - ToHalfAdjust(bpMEgrpData(i2).wake_bpmax_sum / bpMEgrpData(i2).wake_measure_cnt, 0)) * bp_topY_SCALE / fh, Single)
                                bp_bottomYY = CType(bp_topY + (bp_Y1 - ToHalfAdjust(bpMEgrpData(i2).wake_bpmin_sum / bpMEgrpData(i2).wake_measure_cnt, 0)) * bp_topY_SCALE / fh, Single)
                                g.DrawLine(BpUworkZone1, Xfirstcenter - bp_pitch2, bp_topYY, Xfirstcenter - bp_pitch2, bp_bottomYY)

                                ' 折れ線グラフ繋ぎに必要な座標をセットする
                                bp_btm_bottomY_(i, 0) = Xfirstcenter - bp_pitch2
                                bp_btm_bottomY2_(i, 0) = bp_topYY
                                bp_btm_topY_(i, 0) = Xfirstcenter - bp_pitch2
                                bp_btm_topY2_(i, 0) = bp_bottomYY
                            End If
                        End If
                    Next
                Else
                    ' The loop bound is the slot count (8), not the data count, so bpMEgrpData
                    ' must hold at least eight elements and be sorted by target_date in descending
                    ' order for the early exit to hold.
                    For i2 = 0 To bpmonth_ - 1
                        ' DateTime.Compare below 0 means the element is older than the slot's
                        ' Sunday, so no later element can match it.
                        If System.DateTime.Compare(bpMEgrpData(i2).target_date, bp_ginitalDate) < 0 Then
                            Exit For
                        ElseIf System.DateTime.Compare(bpMEgrpData(i2).target_date, bp_ginitalDate) = 0 Then
                            If bpMEgrpData(i2).sleep_measure_cnt > 0 Then
                                ' 最大血圧と最小血圧のグラフから、該当する測定項目のY軸座標を求める
                                bp_topYY = CType(bp_topY + (bp_Y1 - ToHalfAdjust(bpMEgrpData(i2).sleep_bpmax_sum / bpMEgrpData(i2).sleep_measure_cnt, 0)) * bp_topY_SCALE / fh, Single)
                                bp_bottomYY = CType(bp_topY + (bp_Y1 - ToHalfAdjust(bpMEgrpData(i2).sleep_bpmin_sum / bpMEgrpData(i2).sleep_measure_cnt, 0)) * bp_topY_SCALE / fh, Single)
                                g.DrawLine(BpYworkZone1, Xfirstcenter - bp_pitch, bp_topYY, Xfirstcenter - bp_pitch, bp_bottomYY)

                                ' 折れ線グラフ繋ぎに必要な座標をセットする
                                bp_btm_bottomY_(i, 1) = Xfirstcenter - bp_pitch
                                bp_btm_bottomY2_(i, 1) = bp_topYY
                                bp_btm_topY_(i, 1) = Xfirstcenter - bp_pitch
                                bp_btm_topY2_(i, 1) = bp_bottomYY
                            End If
                            If bpMEgrpData(i2).wake_measure_cnt > 0 Then
                                ' 最大血圧と最小血圧のグラフから、該当する測定項目のY軸座標を求める
                                bp_topYY = CType(bp_topY + (bp_Y1 - ToHalfAdjust(bpMEgrpData(i2).wake_bpmax_sum / bpMEgrpData(i2).wake_measure_cnt, 0)) * bp_topY_SCALE / fh, Single)
                                bp_bottomYY = CType(bp_topY + (bp_Y1 - ToHalfAdjust(bpMEgrpData(i2).wake_bpmin_sum / bpMEgrpData(i2).wake_measure_cnt, 0)) * bp_topY_SCALE / fh, Single)
                                g.DrawLine(BpUworkZone1, Xfirstcenter - bp_pitch2, bp_topYY, Xfirstcenter - bp_pitch2, bp_bottomYY)

                                ' 折れ線グラフ繋ぎに必要な座標をセットする
                                bp_btm_bottomY_(i, 0) = Xfirstcenter - bp_pitch2
                                bp_btm_bottomY2_(i, 0) = bp_topYY
                                bp_btm_topY_(i, 0) = Xfirstcenter - bp_pitch2
                                bp_btm_topY2_(i, 0) = bp_bottomYY
                            End If
                        End If
                    Next i2
                End If
            End If

            ' Moving one slot width left keeps slot i at X1 - i * Xj, or one extra step in from
            ' that in the full range.
            Xfirstcenter = Xfirstcenter - Xj
        Next

        '***************************************************************************
        ' 折れ線描画
        '***************************************************************************
        For i = 0 To 92
            ' Within a slot, columns are read as 2, 1, 0, which is right to left, the same
            ' direction as the slot order. The result is one continuous polyline from the right
            ' edge to the left.
            For i2 = 0 To 2

                ' データ有のみ取得
                If bp_btm_bottomY_(i, 2 - i2) <> 0 And bp_btm_bottomY_last = 0 Then
                    ' The first filled cell only seeds the previous point; nothing is drawn until
                    ' a second filled cell is found.
                    bp_btm_bottomY_last = bp_btm_bottomY_(i, 2 - i2)
                    bp_btm_bottomY2_last = bp_btm_bottomY2_(i, 2 - i2)
                    bp_btm_topY_last = bp_btm_topY_(i, 2 - i2)
                    bp_btm_topY2_last = bp_btm_topY2_(i, 2 - i2)
                ElseIf bp_btm_bottomY_(i, 2 - i2) <> 0 And bp_btm_bottomY_last <> 0 Then
                    ' Each filled cell after the first draws one segment on the maximum polyline
                    ' and one on the minimum polyline from the previous point, then becomes the
                    ' previous point. Empty cells are passed over, so gaps between readings are
                    ' bridged by a single straight segment.
                    bp_btm_bottomY_end = bp_btm_bottomY_(i, 2 - i2)
                    bp_btm_bottomY2_end = bp_btm_bottomY2_(i, 2 - i2)
                    bp_btm_topY_end = bp_btm_topY_(i, 2 - i2)
                    bp_btm_topY2_end = bp_btm_topY2_(i, 2 - i2)
                    g.DrawLine(BpLineColor, bp_btm_bottomY_last, bp_btm_bottomY2_last, bp_btm_bottomY_end, bp_btm_bottomY2_end)
                    g.DrawLine(BpLineColor, bp_btm_topY_last, bp_btm_topY2_last, bp_btm_topY_end, bp_btm_topY2_end)

                    bp_btm_bottomY_last = bp_btm_bottomY_end
                    bp_btm_bottomY2_last = bp_btm_bottomY2_end
                    bp_btm_topY_last = bp_btm_topY_end
                    bp_btm_topY2_last = bp_btm_topY2_end
                End If
            Next
        Next
        '*******************
        ' 使用したオブジェクトのリソースを解放する
        '******************
        BpUworkZone1.Dispose()
        ' Each pen is disposed once on this normal path.
        BpMworkZone1.Dispose()
        BpYworkZone1.Dispose()
        BpSworkZone1.Dispose()
        BpAworkZone1.Dispose()
        BpLineColor.Dispose()
    End Sub

    '********************************************************************************
    '*  機能      : 折れ線グラフの接続処理を行う
    '* 【引き数】  : g Graphicsオブジェクト
    '* 【戻り値】  : なし
    '*
    '*  機能説明  : 折れ線グラフの接続処理を行う
    '********************************************************************************
    Private Sub BpDispPulseGraphLine(ByVal g As Graphics)
        ' Draws the pulse graph in the same slot layout as the pressure graph, but each reading is
        ' a short vertical tick around one Y value instead of a span. It records one point per
        ' reading and then joins the points with a single gray polyline.
        Dim bp_pitch As Single          ' 目盛幅の1/3
        Dim bp_pitch2 As Single         ' 目盛幅の2/3
        Dim fh As Single                ' 目盛間隔
        Dim bpmonth_ As Integer         ' 目盛数
        Dim Xfirstcenter As Single      ' 目盛中心のX座標
        Dim bp_date As Date             ' 基準日付
        Dim bp_bottomY2 As Single       ' ポイント半分
        Dim bp_s As Integer             ' マージン開始座標
        Dim X1 As Integer               ' X軸始点
        Dim Xj As Single                ' Xの書き込み間隔
        Dim i As Integer    ' インデックス
        Dim i2 As Integer   ' インデックス

        '線描画用のペンオブジェクト作成
        Dim BpUworkZone1 As New Pen(Color.MediumTurquoise, 5)               ' 朝：50%幅(02/11/11文字列上書に伴い変更)   (02/01/18追加）
        Dim BpMworkZone1 As New Pen(Color.Orange, 5)                        ' 昼：50%幅(02/11/11文字列上書に伴い変更)   (02/01/18追加）
        Dim BpYworkZone1 As New Pen(Color.BlueViolet, 5)                    ' 晩：50%幅(02/11/11文字列上書に伴い変更)   (02/01/18追加）
        Dim BpSworkZone1 As New Pen(Color.Plum, 5)                          ' 就寝前      (02/10/18追加)                                
        Dim BpAworkZone1 As New Pen(Color.Green, 3)                         ' 全：50%幅(週間時除く)  (02/01/18追加）
        Dim BpLineColor As New Pen(Color.Gray, 1)                           ' 最高～最低接続線(02/01/21追加)

        Dim bp_ginitalDate As Date      ' 目盛位置日付
        Dim bp_bottomYY As Single       ' 脈拍のY軸座標
        ' Only one polyline is kept, so a single pair of arrays holds the X and Y of each tick's
        ' center, with X 0 meaning an empty cell.
        Dim bp_btm_bottomY_(,) As Single        ' 接続線X座標を保持する配列
        Dim bp_btm_bottomY_last As Single
        Dim bp_btm_bottomY_end As Single
        Dim bp_btm_bottomY2_(,) As Single       ' 接続線Y座標を保持する配列
        Dim bp_btm_bottomY2_last As Single
        Dim bp_btm_bottomY2_end As Single
        Dim bp_markerSize As Single     ' ペン幅

        ' インスタンス生成
        Dim pls_Y1 As Integer = CType(Me.lblPLSY1.Text, Integer)   ' Y軸最上目盛値
        ' Like the pressure labels, these label texts must be numeric or CType throws.
        Dim pls_Y5 As Integer = CType(Me.lblPLSY5.Text, Integer)   ' Y軸最下目盛値
        ' The pulse axis has four divisions. Example: Y1 = 120 and Y5 = 40 give fh = 20.
        fh = (pls_Y1 - pls_Y5) / 4

        '配列宣言
        ReDim bp_btm_bottomY_(93, 3)
        ReDim bp_btm_bottomY2_(93, 3)
        '配列変数初期化
        bp_btm_bottomY_last = 0
        bp_btm_bottomY_end = 0
        bp_btm_bottomY2_last = 0
        bp_btm_bottomY2_end = 0

        Dim bp_bottomY_SCALE As Single  ' １目盛の高さ
        Dim v14 As Single
        Dim v12 As Single
        Dim v34 As Single

        ' 脈拍の値からY軸座標を求める場合、開始座標+(Y軸の始点-脈拍の値)*1目盛りの高さ/目盛間隔
        Dim bp_bottomY As Integer = 121                 '目盛開始座標
        ' A pulse value is mapped to 121 + (pls_Y1 - pulse) * 20 / fh. Example: pulse 70 with Y1 =
        ' 120 and fh = 20 gives 121 + 50 = 171.
        bp_bottomY_SCALE = 20                           '１目盛の高さ(dot)
        ' Each tick runs from Y - bp_bottomY2 down to Y + PulseY_SCALE. Both values are reset per
        ' range so the tick length follows the pen width.
        Dim PulseY_SCALE As Single = 2.5                ' スケール半分（高さ）
        bp_bottomY2 = 2                 ' ポイント半分

        X1 = 578                                    ' X軸始点
        bp_s = 3                                        ' マージン開始座標(データ列開始座標2011-11-11)


        '****************
        ' 目盛数を求める
        '****************
        '描画データがなければ処理抜け
        If pgw.bpalldatacnt = 0 Then
            BpUworkZone1.Dispose()
            BpMworkZone1.Dispose()
            BpYworkZone1.Dispose()
            BpSworkZone1.Dispose()
            BpAworkZone1.Dispose()
            BpLineColor.Dispose()
            Exit Sub
        End If

        ' 目盛数・選択された範囲に応じてセットする日付を求める
        Select Case BpGraphRangeFlg
            ' Weekly example: a tick for pulse 70 runs from 169 to 173.5 and is 5 px wide.
            Case 0
                ' 週間の場合
                bpmonth_ = 7
                bp_date = Me.pgw.bpcurDate.AddDays((0 - Me.pgw.bpcurDate.DayOfWeek)) ' 週初め(日曜)を求める
                ' 月単位で計算を行うよう、週初め(日曜)に６日加算し、終わりの日付(土曜日)とする
                bp_date = bp_date.AddDays(6)
                bp_markerSize = 5
                PulseY_SCALE = 2.5             ' スケール半分（高さ）
                bp_bottomY2 = 2             ' ポイント半分

            Case 1
                If BpGraphTypeFlg = 3 Then
                    ' 平均値の場合
                    bpmonth_ = 8
                    bp_date = Me.pgw.bpcurDate.AddDays((0 - Me.pgw.bpcurDate.DayOfWeek)) ' 週初め(日曜)を求める
                    bp_markerSize = 7
                    PulseY_SCALE = 3.5             ' スケール半分（高さ）
                    bp_bottomY2 = 3             ' ポイント半分
                Else
                    ' 月間の場合
                    bpmonth_ = DateTime.DaysInMonth(Me.pgw.bpcurDate.Year, Me.pgw.bpcurDate.Month)
                    bp_date = CType(Me.pgw.bpcurDate.Year & "/" & Me.pgw.bpcurDate.Month & "/" & bpmonth_, Date)
                    bp_markerSize = 2
                    PulseY_SCALE = 1.5
                    bp_bottomY2 = 1
                End If

            Case 2
                ' 年間の場合
                If BpGraphTypeFlg = 3 Then
                    ' 平均値の場合
                    bpmonth_ = 8
                    bp_date = Me.pgw.bpcurDate.AddDays((0 - Me.pgw.bpcurDate.DayOfWeek)) ' 週初め(日曜)を求める
                    bp_markerSize = 7
                    PulseY_SCALE = 3.5             ' スケール半分（高さ）
                    bp_bottomY2 = 3             ' ポイント半分
                Else
                    bpmonth_ = 12
                    bp_date = CType(Me.pgw.bpcurDate.Year & "/12/01", Date)
                    bp_markerSize = 5
                    PulseY_SCALE = 2.5             ' スケール半分（高さ）
                    bp_bottomY2 = 2             ' ポイント半分
                End If

            Case 3
                ' 全範囲の場合
                If BpGraphTypeFlg = 0 Then
                    bpmonth_ = 90
                    bp_date = CType(Me.pgw.bpcurDate.Year & "/12/31", Date)
                    ' The full range uses the thinnest marker (2.5) because its 90 slots are only
                    ' about 6.3 px apart.
                    bp_markerSize = 2.5
                    PulseY_SCALE = 1.5             ' スケール半分（高さ）
                    bp_bottomY2 = 1             ' ポイント半分
                ElseIf BpGraphTypeFlg = 3 Then
                    ' 平均値の場合
                    bpmonth_ = 8
                    bp_date = Me.pgw.bpcurDate.AddDays((0 - Me.pgw.bpcurDate.DayOfWeek)) ' 週初め(日曜)を求める
                    bp_markerSize = 7
                    PulseY_SCALE = 3.5             ' スケール半分（高さ）
                    bp_bottomY2 = 3             ' ポイント半分
                End If

        End Select

        'ペンの幅指定
        BpUworkZone1.Width = bp_markerSize
        ' The connector pen is not in this list and stays at width 1.
        BpMworkZone1.Width = bp_markerSize
        BpYworkZone1.Width = bp_markerSize
        BpSworkZone1.Width = bp_markerSize
        BpAworkZone1.Width = bp_markerSize

        '配列クリア
        For i = 0 To 92
            For i2 = 0 To 2
                bp_btm_bottomY_(i, i2) = 0
                bp_btm_bottomY2_(i, i2) = 0
            Next
        Next i

        ' 初期変数の設定
        If (BpGraphRangeFlg = 3) And (BpGraphTypeFlg = 0) Then
            ' 全範囲の場合は本日の月のグラフを書かない為、項目単位間隔-1とする。
            Xj = (X1 - bp_s) / (bpmonth_ + 1)
            ' The same slot geometry as the pressure graph keeps pulse ticks vertically aligned
            ' with the pressure bars above them.
            Xfirstcenter = X1 - Xj      ' 最初の目盛中心
        Else
            ' 上記以外の場合
            Xj = (X1 - bp_s) / bpmonth_
            Xfirstcenter = X1           ' 最初の目盛中心
        End If

        v14 = Xj / 4                    ' 第1週間用
        v12 = v14 * 2                   ' 第2週間用
        v34 = v14 * 3                   ' 第4週間用

        bp_pitch = Xj / 3
        bp_pitch2 = bp_pitch * 2

        ' Slot dates are derived exactly as in the pressure routine: daily, monthly or weekly
        ' steps back from bp_date.
        For i = 0 To (bpmonth_ - 1)
            If ((BpGraphRangeFlg = 0) Or (BpGraphRangeFlg = 1)) And (BpGraphTypeFlg <> 3) Then
                bp_ginitalDate = bp_date.AddDays(0 - i)
            ElseIf (BpGraphRangeFlg = 2 And BpGraphTypeFlg <> 3) Then
                bp_ginitalDate = bp_date.AddMonths(0 - i)
            ElseIf BpGraphTypeFlg = 3 Then
                bp_ginitalDate = bp_date.AddDays((0 - i) * 7)
            End If

            If ((BpGraphRangeFlg = 0) Or (BpGraphRangeFlg = 1) Or (BpGraphRangeFlg = 2)) And (BpGraphTypeFlg <> 3) Then

                ' 目盛位置日付を取得する
                For i2 = 0 To pgw.bpgraphDataCnt - 1
                    ' Stopping at the first older date again relies on bpgrpData being in
                    ' descending display_date order.
                    If bpgrpData(i2).display_date < bp_ginitalDate Then    ' 目盛位置日付より小さい場合は描画データなし 
                        ' （描画データは降順のため次の要素もチェックせず終わり）
                        Exit For
                    ElseIf bpgrpData(i2).display_date = bp_ginitalDate Then    ' 目盛位置日付と描画データ同じ場合
                        ' The same time-zone filter and sub-column placement as the pressure graph
                        ' apply: type 2 goes to column 2 at the rightmost quarter, and type 1 to
                        ' column 1.
                        If (bpgrpData(i2).measure_type = 2) And ((BpGraphTimeZoneFlg = 3) Or (BpGraphTimeZoneFlg = 2)) Then
                            ' 脈拍のグラフから、該当する測定項目のY軸座標を求める
                            bp_bottomYY = (bp_bottomY + (pls_Y1 - bpgrpData(i2).pulse) * bp_bottomY_SCALE / fh)
                            ' 折れ線描画
                            g.DrawLine(BpYworkZone1, Xfirstcenter - v14, CType(bp_bottomYY - bp_bottomY2, Single), Xfirstcenter - v14, bp_bottomYY + PulseY_SCALE)
                            ' 折れ線グラフ繋ぎに必要な座標をセットする
                            bp_btm_bottomY_(i, 2) = Xfirstcenter - v14
                            ' Only the tick's center Y is stored, not its drawn ends, so the
                            ' connecting line passes through the middle of each tick.
                            bp_btm_bottomY2_(i, 2) = bp_bottomYY

                        ElseIf (bpgrpData(i2).measure_type = 1) And ((BpGraphTimeZoneFlg = 3) Or (BpGraphTimeZoneFlg = 1)) Then
                            ' 脈拍のグラフから、該当する測定項目のY軸座標を求める
                            bp_bottomYY = (bp_bottomY + (pls_Y1 - bpgrpData(i2).pulse) * bp_bottomY_SCALE / fh)
                            ' 折れ線描画
                            g.DrawLine(BpMworkZone1, Xfirstcenter - v12, CType(bp_bottomYY - bp_bottomY2, Single), Xfirstcenter - v12, bp_bottomYY + PulseY_SCALE)
                            ' 折れ線グラフ繋ぎに必要な座標をセットする
                            bp_btm_bottomY_(i, 1) = Xfirstcenter - v12
                            bp_btm_bottomY2_(i, 1) = bp_bottomYY
                        ElseIf (bpgrpData(i2).measure_type = 0) And ((BpGraphTimeZoneFlg = 3) Or (BpGraphTimeZoneFlg = 0)) Then
                            ' 脈拍のグラフから、該当する測定項目のY軸座標を求める
                            bp_bottomYY = (bp_bottomY + (pls_Y1 - bpgrpData(i2).pulse) * bp_bottomY_SCALE / fh)
                            ' 折れ線描画
                            g.DrawLine(BpUworkZone1, Xfirstcenter - v34, CType(bp_bottomYY - bp_bottomY2, Single), Xfirstcenter - v34, bp_bottomYY + PulseY_SCALE)
                            ' 折れ線グラフ繋ぎに必要な座標をセットする
                            bp_btm_bottomY_(i, 0) = Xfirstcenter - v34
                            ' Type 0 uses column 0 at the leftmost quarter.
                            bp_btm_bottomY2_(i, 0) = bp_bottomYY


                        ElseIf (bpgrpData(i2).measure_type = 4) And (BpGraphTimeZoneFlg = 4) Then
                            ' 脈拍のグラフから、該当する測定項目のY軸座標を求める
                            bp_bottomYY = (bp_bottomY + (pls_Y1 - bpgrpData(i2).pulse) * bp_bottomY_SCALE / fh)
                            ' 折れ線描画
                            g.DrawLine(BpSworkZone1, Xfirstcenter - v12, CType(bp_bottomYY - bp_bottomY2, Single), Xfirstcenter - v12, bp_bottomYY + PulseY_SCALE)
                            ' 折れ線グラフ繋ぎに必要な座標をセットする
                            bp_btm_bottomY_(i, 0) = Xfirstcenter - v12
                            ' Type 4 shares column 0, which is safe because flag 4 excludes types
                            ' 0 to 2.
                            bp_btm_bottomY2_(i, 0) = bp_bottomYY
                        End If

                    End If
                Next i2
            ElseIf (BpGraphRangeFlg = 3) And (BpGraphTypeFlg = 0) Then
                ' The full range reads bpgrpData(i) by position and stops once the data count is
                ' reached.
                If pgw.bpgraphDataCnt = i Then
                    Exit For
                End If
                ' 脈拍のグラフから、該当する測定項目のY軸座標を求める
                bp_bottomYY = (bp_bottomY + (pls_Y1 - bpgrpData(i).pulse) * bp_bottomY_SCALE / fh)
                ' 折れ線描画
                g.DrawLine(BpAworkZone1, Xfirstcenter, CType(bp_bottomYY - bp_bottomY2, Single), Xfirstcenter, bp_bottomYY + PulseY_SCALE)
                ' 折れ線グラフ繋ぎに必要な座標をセットする
                bp_btm_bottomY_(i, 0) = Xfirstcenter
                bp_btm_bottomY2_(i, 0) = bp_bottomYY
            ElseIf ((BpGraphRangeFlg = 3) Or (BpGraphRangeFlg = 1) Or (BpGraphRangeFlg = 2)) And (BpGraphTypeFlg = 3) Then
                ' For model_type 2, averages are matched to slots by array position, as in the
                ' pressure routine.
                If libDefine.BpModelInfo.model_type = 2 Then
                    ' 目盛位置日付を取得する
                    For i2 = 0 To pgw.bpgraphDataCnt - 1
                        If i2 > i Then    ' 目盛位置より大きい場合は描画データなし 
                            Exit For
                        ElseIf i = i2 Then    ' 目盛位置と描画データ同じ場合
                            ' 脈拍のグラフから、該当する測定項目のY軸座標を求める
                            ' 折れ線描画
                            If bpMEgrpData(i2).sleep_measure_cnt > 0 Then
                                ' The sleep average pulse is rounded through ToHalfAdjust before
                                ' mapping. A count of 0 skips the tick and leaves column 1 empty.
                                bp_bottomYY = CType((bp_bottomY + (pls_Y1 - ToHalfAdjust(bpMEgrpData(i2).sleep_pulse_sum / bpMEgrpData(i2).sleep_measure_cnt, 0)) * bp_bottomY_SCALE / fh), Single)
                                g.DrawLine(BpYworkZone1, Xfirstcenter - bp_pitch, CType(bp_bottomYY - bp_bottomY2, Single), Xfirstcenter - bp_pitch, bp_bottomYY + PulseY_SCALE)
                                ' 折れ線グラフ繋ぎに必要な座標をセットする
                                bp_btm_bottomY_(i, 1) = Xfirstcenter - bp_pitch
                                bp_btm_bottomY2_(i, 1) = bp_bottomYY
                            End If
                            If bpMEgrpData(i2).wake_measure_cnt > 0 Then
                                bp_bottomYY = CType((bp_bottomY + (pls_Y1 - ToHalfAdjust(bpMEgrpData(i2).wake_pulse_sum / bpMEgrpData(i2).wake_measure_cnt, 0)) * bp_bottomY_SCALE / fh), Single)
                                g.DrawLine(BpUworkZone1, Xfirstcenter - bp_pitch2, CType(bp_bottomYY - bp_bottomY2, Single), Xfirstcenter - bp_pitch2, bp_bottomYY + PulseY_SCALE)
                                ' 折れ線グラフ繋ぎに必要な座標をセットする
                                bp_btm_bottomY_(i, 0) = Xfirstcenter - bp_pitch2
                                bp_btm_bottomY2_(i, 0) = bp_bottomYY
                            End If
                        End If
                    Next
                Else
                    ' Other models match slots by target_date, reading up to eight elements of
                    ' bpMEgrpData, which must be in descending date order.
                    For i2 = 0 To bpmonth_ - 1
                        If System.DateTime.Compare(bpMEgrpData(i2).target_date, bp_ginitalDate) < 0 Then
                            Exit For
                        ElseIf System.DateTime.Compare(bpMEgrpData(i2).target_date, bp_ginitalDate) = 0 Then
                            If bpMEgrpData(i2).sleep_measure_cnt > 0 Then
                                ' 脈拍のグラフから、該当する測定項目のY軸座標を求める
                                ' 折れ線描画
                                bp_bottomYY = CType((bp_bottomY + (pls_Y1 - ToHalfAdjust(bpMEgrpData(i2).sleep_pulse_sum / bpMEgrpData(i2).sleep_measure_cnt, 0)) * bp_bottomY_SCALE / fh), Single)
                                g.DrawLine(BpYworkZone1, Xfirstcenter - bp_pitch, CType(bp_bottomYY - bp_bottomY2, Single), Xfirstcenter - bp_pitch, bp_bottomYY + PulseY_SCALE)
                                ' 折れ線グラフ繋ぎに必要な座標をセットする
                                bp_btm_bottomY_(i, 1) = Xfirstcenter - bp_pitch
                                bp_btm_bottomY2_(i, 1) = bp_bottomYY
                            End If
                            If bpMEgrpData(i2).wake_measure_cnt > 0 Then
                                bp_bottomYY = CType((bp_bottomY + (pls_Y1 - ToHalfAdjust(bpMEgrpData(i2).wake_pulse_sum / bpMEgrpData(i2).wake_measure_cnt, 0)) * bp_bottomY_SCALE / fh), Single)
                                g.DrawLine(BpUworkZone1, Xfirstcenter - bp_pitch2, CType(bp_bottomYY - bp_bottomY2, Single), Xfirstcenter - bp_pitch2, bp_bottomYY + PulseY_SCALE)
                                ' 折れ線グラフ繋ぎに必要な座標をセットする
                                bp_btm_bottomY_(i, 0) = Xfirstcenter - bp_pitch2
                                bp_btm_bottomY2_(i, 0) = bp_bottomYY
                            End If
                        End If
                    Next
                End If
            End If

            ' The next slot is one Xj further left.
            Xfirstcenter = Xfirstcenter - Xj
        Next

        '折れ線描画
        For i = 0 To 92
            ' Columns are read 2, 1, 0 so the single pulse polyline runs right to left, and empty
            ' cells are skipped.
            For i2 = 0 To 2
                ' データ有のみ取得
                If bp_btm_bottomY_(i, 2 - i2) <> 0 And bp_btm_bottomY_last = 0 Then
                    bp_btm_bottomY_last = bp_btm_bottomY_(i, 2 - i2)
                    bp_btm_bottomY2_last = bp_btm_bottomY2_(i, 2 - i2)
                ElseIf bp_btm_bottomY_(i, 2 - i2) <> 0 And bp_btm_bottomY_last <> 0 Then
                    bp_btm_bottomY_end = bp_btm_bottomY_(i, 2 - i2)
                    bp_btm_bottomY2_end = bp_btm_bottomY2_(i, 2 - i2)
                    ' Each segment joins the previous tick center to the current one, which then
                    ' becomes the previous point.
                    g.DrawLine(BpLineColor, bp_btm_bottomY_last, bp_btm_bottomY2_last, bp_btm_bottomY_end, bp_btm_bottomY2_end)
                    bp_btm_bottomY_last = bp_btm_bottomY_end
                    bp_btm_bottomY2_last = bp_btm_bottomY2_end
                End If
            Next
        Next

        '*******************
        ' 使用したオブジェクトのリソースを解放する
        '******************
        BpUworkZone1.Dispose()
        ' The pens are disposed here on the normal path; the empty-data exit above disposes them
        ' separately.
        BpMworkZone1.Dispose()
        BpYworkZone1.Dispose()
        BpSworkZone1.Dispose()
        BpAworkZone1.Dispose()
        BpLineColor.Dispose()

    End Sub

    '********************************************************************************
    '*  機能      : データの取得処理を行う
    '* 【引き数】  : なし
    '* 【戻り値】  : なし
    '*
    '*  機能説明  : データの取得処理を行う
    '********************************************************************************
    Private Sub BpGetData()
        ' 全件表示フラグをリセットする
        BpAllLastFlg = 0

        ' グラフの表示項目別にデータを取得する
        Select Case BpGraphTypeFlg
            ' 血圧・脈拍
            Case 0
                ' データ範囲別にデータを取得する
                Select Case BpGraphRangeFlg
                    ' 週間グラフ
                    Case 0
                        ' 週間分の不整脈の有無データをセットする
                        BpGetWeekIrregularHeartbeatData(BpGraphTypeFlg, pgw, bpIrregularHeartgrpData)
                        ' 不整脈該当日にフラグを設定する
                        BpSetIHData()
                        ' Ihyesnoフラグを設定する
                        BpSetIHFlg()

                        ' 週間マー別用平均値取得
                        BpGetWeekMeBunpuData(BpGraphTypeFlg, pgw, bpMEAvegrpData)

                        ' 週間マー別用平均値セット
                        BpSetMEAveData()

                        ' 測定過多Yes,Noをセットする
                        BpSetOverMEFlg()
                        ' 週間データの取得
                        BpGetWeekHendoData(BpGraphTypeFlg, pgw, bpgrpData)
                        ' コメントデータのある月を求める
                        BpGetCommentDate(Me.pgw, BpGetCommentDateNum, BpCommentDataCnt)
                        ' 月間グラフ
                    Case 1
                        ' 月間分の不整脈の有無データをセットする
                        BpGetMonthIrregularHeartbeatData(BpGraphTypeFlg, pgw, bpIrregularHeartgrpData)
                        ' 不整脈該当日にフラグを設定する
                        BpSetIHData()
                        ' Ihyesnoフラグセットする
                        BpSetIHFlg()

                        ' 月間in平均値データ取得
                        BpGetMonthMEBunpuData(BpGraphTypeFlg, pgw, bpMEAvegrpData)

                        ' 月間In平均セットtもフラグを設定する
                        BpSetMEAveData()

                        ' 測定過多Yes,Noをセットする
                        BpSetOverMEFlg()
                        ' 月間データの取得
                        BpGetMonthHendoData(BpGraphTypeFlg, pgw, bpgrpData)
                        ' 年間グラフ
                    Case 2
                        ' 年間分の不整脈の有無データをセットする
                        BpGetYearIrregularHeartbeatData(BpGraphTypeFlg, pgw, bpIrregularHeartgrpData)
                        ' 不整脈該当日にフラグを設定する
                        BpSetIHData()
                        ' Ihyesnoフラグセットする
                        BpSetIHFlg()

                        ' 年間in平均値データ取得
                        BpGetYearMEBunpuData(BpGraphTypeFlg, pgw, bpMEAvegrpData)

                        ' 年間In平均セットtもフラグを設定する
                        BpSetMEAveData()

                        ' 測定過多Yes,Noをセットする
                        BpSetOverMEFlg()
                        ' 年間データの取得
                        BpGetYearHendoData(BpGraphTypeFlg, pgw, bpgrpData)
                        ' 全範囲グラフ
                    Case 3
                        ' 全範囲データの取得
                        BpGetAllHendoData(BpGraphTypeFlg, pgw, bpgrpData)

                End Select


                ' マー別
            Case 1
                ' データ範囲別にデータを取得する
                Select Case BpGraphRangeFlg
                    ' 週間グラフ
                    Case 0
                        ' Type 1 fetches time-zone data into bpMEgrpData for the weekly, monthly
                        ' or yearly range. With no case for the full range, range 3 fetches
                        ' nothing here. For type 0 above, each irregular-heartbeat and average
                        ' fetch is followed by its Set calls in that order, the weekly range also
                        ' loads comment dates, and the full range only loads bpgrpData.
                        BpGetWeekMESaData(BpGraphTypeFlg, pgw, bpMEgrpData)
                        ' 月間グラフ
                    Case 1
                        BpGetMonthMESaData(BpGraphTypeFlg, pgw, bpMEgrpData)
                        ' 年間グラフ
                    Case 2
                        BpGetYearMESaData(BpGraphTypeFlg, pgw, bpMEgrpData)

                End Select

                ' 頻度グラフ
            Case 2
                ' データ範囲別にデータを取得する
                Select Case BpGraphRangeFlg
                    ' 週間グラフ
                    Case 0
                        ' Frequency graphs fill bpgrpData through the Hindo routines, again with
                        ' no full-range case.
                        BpGetWeekHindoData(BpGraphTypeFlg, pgw, bpgrpData)
                        ' 月間グラフ
                    Case 1
                        BpGetMonthHindoData(BpGraphTypeFlg, pgw, bpgrpData)
                        ' 年間グラフ
                    Case 2
                        BpGetYearHindoData(BpGraphTypeFlg, pgw, bpgrpData)

                End Select

                ' 平均値グラフ
            Case 3
                ' The average type uses the weekly average fetch whatever the range flag is. This
                ' matches the drawing routines, which use eight weekly slots for type 3 in every
                ' range.
                BpGetWeekAvgData(BpGraphTypeFlg, pgw, bpMEgrpData)

                ' 一覧グラフ
            Case 4
                ' The list type also ignores the range flag and loads bpgrpData in one call.
                BpGetAllIchiranData(BpGraphTypeFlg, pgw, bpgrpData)

        End Select

    End Sub

#End Region
    '********************************************************************************
    '*  機能      : 横軸目盛出力処理を行う
    '* 【引き数】  : g Graphicsオブジェクト
    '* 【戻り値】  : なし
    '*
    '*  機能説明  : グラフの横軸の目盛出力処理を行う
    '*
    '********************************************************************************
    Private Sub BpDispHindoHorScale(ByVal g As Graphics)
        '描画データがなければ処理抜け
        If pgw.bpalldatacnt = 0 Then
            ' With no data there is no scale to print.
            Exit Sub
        End If

        ' The three axis routines run in a fixed order: maximum pressure, minimum pressure, then
        ' pulse.
        Call BpDispHindoMaxBpHorScale()  ' 最高血圧

        Call BpDispHindoMinBpHorScale()  ' 最低血圧

        Call BpDispHindoPulseHorScale()  ' 脈拍

    End Sub


End Class
