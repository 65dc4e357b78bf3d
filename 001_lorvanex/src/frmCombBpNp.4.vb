' Draws the blood-pressure bars and pulse strokes of the combined graph and sets the week-view
' irregular-heartbeat markers. It reads the shared state bppgw, bpgrpData, BiGraphRangeFlg and
' BiGraphTimeZoneFlg. Both drawing routines lay the chosen week, month or year out as columns from
' x = 578 leftwards, newest first, and scan bpgrpData for each column's date. Each shown reading
' gets one mark in a quarter of its column chosen by its measure_type, and its position is kept in
' 94-by-4 arrays so a second pass can join consecutive readings with gray lines. The vertical
' scales come from the text of the axis labels, so those labels must hold integers before a draw.
Option Strict Off
Option Explicit On

Imports System.Data.OleDb
Imports VB = Microsoft.VisualBasic
Partial Public Class frmCombBpNp
    Inherits System.Windows.Forms.Form

    '----------------------------------------------------------------------------------------------
    '   グラフ変数定義
    '----------------------------------------------------------------------------------------------

    ' 血圧・脈拍測定データクラス


    '-----------------------------------------------------------------------------------------------
    '   グラフデータ血圧線描画
    '
    '   引数 : g : グラフィックインスタンス
    '
    '-----------------------------------------------------------------------------------------------
    Private Sub BiDispBpGraphLine(ByVal g As System.Drawing.Graphics)
        ' The twin of BiDispPulseGraphLine (same readings, columns, slots and time-zone filter),
        ' each reading drawn as frmGraphBP draws it: a bar from the systolic to the diastolic
        ' value, dotted when typed in by hand, the upper and the lower ends joined by gray lines.

        Dim BaseDate As Date                    ' 基準日付
        Dim GridBaseY As Integer                ' 基準グリッドY座標( pixel )
        Dim BpMax As Integer                    ' グラフ最大値( mmHg )
        Dim BpMin As Integer                    ' グラフ最小値( mmHg )
        Dim BpRange As Single                   ' グラフの範囲( mmHg )

        ' Each time zone has its own pen, so a bar's colour shows morning (turquoise), noon
        ' (orange), evening (violet) or the type-4 reading (plum); PenZone only points at one of
        ' them and is never disposed on its own.
        Dim PenAM As New Pen(Color.MediumTurquoise, 3)
        Dim PenDM As New Pen(Color.Orange, 3)
        Dim PenPM As New Pen(Color.BlueViolet, 3)
        Dim PenPL As New Pen(Color.Plum, 3)
        Dim PenVGR As New Pen(Color.Gray, 1)
        Dim PenZone As Pen = Nothing

        ' 接続線保存用 ( 行 : 罫線、列 : 0 朝、1 昼、2 晩 )
        Dim X_(,) As Single                     ' 棒のX座標( pixel )
        ' Indexed (column, slot), where column i counts back from BaseDate and slot is 0, 1 or 2;
        ' slot 3 is allocated but never written.
        Dim TopY_(,) As Single                  ' 最高血圧のY座標( pixel )
        Dim BtmY_(,) As Single                  ' 最低血圧のY座標( pixel )
        Dim XP As Single                        ' 直前
        Dim TopYP As Single
        Dim BtmYP As Single
        Dim XCur As Single                      ' 棒の描画位置( pixel )
        Dim slot As Integer

        ' lblBPY1 stands 5 px below the top of the picture box and each of the five steps down to
        ' lblBPY6 is 14 px (rate). With labels 200 and 50 a step is 30 mmHg, so a systolic of 170 is
        ' drawn at y = 5 + (200 - 170) * 14 / 30 = 19.
        BpMax = CType(lblBPY1.Text, Integer)
        BpMin = CType(lblBPY6.Text, Integer)
        BpRange = (BpMax - BpMin) / 5

        ' ReDim zero-fills the arrays, which is what lets X = 0 mean an empty slot in the joining
        ' pass; 94 rows exceed the 31 columns of the longest month.
        ReDim X_(93, 3)
        ReDim TopY_(93, 3)
        ReDim BtmY_(93, 3)

        Dim itemwidth2 As Single                ' アイテム間隔の1/4
        Dim itemwidth2x2 As Single              ' アイテム間隔の2/4
        Dim itemwidth2x3 As Single              ' アイテム間隔の3/4
        Dim linedist As Single                  ' 罫線間隔
        Dim itemcount As Integer                ' アイテム数
        Dim rate As Single                      ' グラフ高さ

        GridBaseY = 5
        rate = 14

        ' 計測データがない場合は線が引かれない
        If bppgw.bpalldatacnt = 0 Then
            PenAM.Dispose()
            PenDM.Dispose()
            PenPM.Dispose()
            PenPL.Dispose()
            PenVGR.Dispose()
            Exit Sub
        End If

        ' The bars are as wide as frmGraphBP draws them: 3 px, 2 px in the month.
        Select Case BiGraphRangeFlg
            Case 0
                ' 週間
                itemcount = 7
                ' DayOfWeek counts from Sunday = 0, so subtracting it gives the Sunday of the
                ' current week and adding 6 gives the Saturday. For example, a Wednesday moves
                ' back 3 days, then forward 6. That Saturday is the rightmost column.
                BaseDate = bppgw.bpcurDate.AddDays(-bppgw.bpcurDate.DayOfWeek)
                BaseDate = BaseDate.AddDays(6)
            Case 1
                ' 月間
                itemcount = DateTime.DaysInMonth(bppgw.bpcurDate.Year, bppgw.bpcurDate.Month)
                ' Builds the last day of the month as a year/month/day string and converts it with
                ' CType, which parses by the current culture; for a 30-day month this is the 30th,
                ' the rightmost column.
                BaseDate = CType(bppgw.bpcurDate.Year & "/" & bppgw.bpcurDate.Month & "/" & itemcount, Date)
                PenAM.Width = 2
                PenDM.Width = 2
                PenPM.Width = 2
                PenPL.Width = 2
            Case 2
                ' 年間
                itemcount = 12
                ' In the year view each column is a month ending at 1 December, so a reading
                ' matches only if its display_date is the first of its month.
                BaseDate = CType(bppgw.bpcurDate.Year & "/12/01", Date)
        End Select

        ' The pulse line's columns: 575 px from x = 578 leftwards.
        linedist = (578 - 3) / itemcount
        Dim temppoint As Single                 ' 罫線位置ワーク
        temppoint = 578
        itemwidth2 = linedist / 4
        itemwidth2x2 = itemwidth2 * 2
        itemwidth2x3 = itemwidth2 * 3
        Dim tmpDate As Date

        ' 罫線の分だけループ
        Dim i As Integer
        Dim col As Integer
        For i = 0 To itemcount - 1

            ' Week and month columns step back one day each, year columns one month.
            If BiGraphRangeFlg = 0 Or BiGraphRangeFlg = 1 Then
                tmpDate = BaseDate.AddDays(-i)
            ElseIf BiGraphRangeFlg = 2 Then
                tmpDate = BaseDate.AddMonths(-i)
            End If

            ' データ数分ループしてデータ位置を決定
            For col = 0 To bppgw.bpgraphDataCnt - 1
                ' 計測データの終わり
                If bpgrpData(col).display_date < tmpDate Then
                    Exit For
                End If

                If bpgrpData(col).display_date = tmpDate Then
                    ' slot stays -1 when BiGraphTimeZoneFlg filters the reading out: 3 admits
                    ' types 0 to 2, and 0, 1 or 2 admits only that type. 4 admits only type 4.
                    slot = -1
                    If bpgrpData(col).measure_type = 2 And (BiGraphTimeZoneFlg = 3 Or BiGraphTimeZoneFlg = 2) Then
                        ' P
                        PenZone = PenPM
                        slot = 2
                        XCur = temppoint - itemwidth2
                    ElseIf bpgrpData(col).measure_type = 1 And (BiGraphTimeZoneFlg = 3 Or BiGraphTimeZoneFlg = 1) Then
                        ' A
                        PenZone = PenDM
                        slot = 1
                        XCur = temppoint - itemwidth2x2
                    ElseIf bpgrpData(col).measure_type = 0 And (BiGraphTimeZoneFlg = 3 Or BiGraphTimeZoneFlg = 0) Then
                        ' M
                        PenZone = PenAM
                        slot = 0
                        XCur = temppoint - itemwidth2x3
                    ElseIf bpgrpData(col).measure_type = 4 And BiGraphTimeZoneFlg = 4 Then
                        ' T(代表頭部血圧) : 中央に描き、列0に保存する(脈と同じ)
                        PenZone = PenPL
                        ' Type 4 and morning never both fill slot 0 in one draw, because flag 4
                        ' admits no type-0 reading and no other flag admits type 4.
                        slot = 0
                        XCur = temppoint - itemwidth2x2
                    End If

                    If slot >= 0 Then
                        ' 手入力は点線
                        If bpgrpData(col).input_type = 0 Then
                            PenZone.DashStyle = Drawing2D.DashStyle.Solid
                        Else
                            PenZone.DashStyle = Drawing2D.DashStyle.Dot
                        End If
                        ' When two readings of one type share a date, both bars are drawn but only
                        ' the last one found stays in the arrays and gets joined.
                        X_(i, slot) = XCur
                        TopY_(i, slot) = GridBaseY + (BpMax - bpgrpData(col).maxbp) * rate / BpRange
                        BtmY_(i, slot) = GridBaseY + (BpMax - bpgrpData(col).minbp) * rate / BpRange
                        g.DrawLine(PenZone, XCur, TopY_(i, slot), XCur, BtmY_(i, slot))
                    End If
                End If
            Next col

            ' Moves the column's right edge one column left for the next, older date.
            temppoint = temppoint - linedist
        Next i

        ' As for the pulse: right to left, empty slots (X = 0) bridged.
        XP = 0
        For i = 0 To 92
            For col = 0 To 3 - 1
                If X_(i, 2 - col) <> 0 Then
                    If XP <> 0 Then
                        ' Two gray lines per pair of bars: one joins the systolic tops, the other
                        ' the diastolic bottoms.
                        g.DrawLine(PenVGR, XP, TopYP, X_(i, 2 - col), TopY_(i, 2 - col))
                        g.DrawLine(PenVGR, XP, BtmYP, X_(i, 2 - col), BtmY_(i, 2 - col))
                    End If
                    XP = X_(i, 2 - col)
                    TopYP = TopY_(i, 2 - col)
                    BtmYP = BtmY_(i, 2 - col)
                End If
            Next col
        Next i

        PenAM.Dispose()
        PenDM.Dispose()
        PenPM.Dispose()
        PenPL.Dispose()
        PenVGR.Dispose()

    End Sub
    '-----------------------------------------------------------------------------------------------
    '   グラフデータ点線描画
    '
    '   引数 : g : グラフィックインスタンス
    '
    '-----------------------------------------------------------------------------------------------
    Private Sub BiDispPulseGraphLine(ByVal g As System.Drawing.Graphics)

        ' Marks each pulse reading as a short vertical stroke below the blood-pressure area, using
        ' the same columns, quarter positions, date matching and time-zone filter as
        ' BiDispBpGraphLine, then joins the strokes with gray lines.
        Dim BaseDate As Date                    ' 基準日付
        Dim GridBaseY As Integer                ' 基準グリッドY座標( pixel )
        Dim PlsMaxH As Integer                  ' グラフ最大高さ( pixel )
        Dim PlsDevH As Integer                  ' グラフ１脈白領域高さ( pixel )

        Dim PlsMax As Integer                   ' グラフ最大値( BPM )
        Dim PlsMin As Integer                   ' グラフ最小値( BPM )
        Dim PlsRange As Single                  ' グラフの範囲( BPM )

        ' These widths of 5 are replaced by itemwidth1 once the range is known.
        Dim PenAM As New Pen(Color.MediumTurquoise, 5)
        Dim PenDM As New Pen(Color.Orange, 5)
        Dim PenPM As New Pen(Color.BlueViolet, 5)

        Dim PenVG As New Pen(Color.Green, 3)
        Dim PenVGR As New Pen(Color.Gray, 1)
        Dim PlsY As Single
        Dim PenPL As New Pen(Color.Plum, 5)

        ' 点線保存用
        Dim PlsYP As Single                     ' 脈データY座標( pixel )      ※直前
        ' Going by the code, PlsY_ and PlsYP hold a stroke's horizontal pixel, while X_, X, XP and
        ' XCur hold its vertical pixel; a horizontal value of 0 marks an empty slot.
        Dim PlsY_(,) As Single                  ' 脈データY座標( pixel )      ※現在 
        Dim X As Single
        Dim XP As Single
        Dim X_(,) As Single
        Dim XCur As Single                      ' 脈データ描画位置( pixel )

        PlsMax = CType(lblPLSY1.Text, Integer)          ' レーザー対応 グラフに渡す値は移行後の値のままで、描画するときに修正する
        PlsMin = CType(lblPLSY5.Text, Integer)          ' レーザー対応 グラフに渡す値は移行後の値のままで、描画するときに修正する
        ' Five labels make four steps, so PlsRange is BPM per step. With labels 120 and 40 a step
        ' is 20 BPM, and a pulse of 80 lands at y = 91 + (120 - 80) * 15 / 20 = 121.
        PlsRange = (PlsMax - PlsMin) / 4

        ReDim PlsY_(93, 3)      ' 書き換え     
        ReDim X_(93, 3)

        PlsYP = 0.0
        PlsY = 0.0
        XP = 0
        X = 0
        Dim itemwidth1 As Single                ' 線の太さ
        Dim itemwidth2 As Single                ' アイテム間隔の1/4
        Dim itemwidth2x2 As Single              ' アイテム間隔の2/4
        Dim itemwidth2x3 As Single              ' アイテム間隔の3/4
        Dim itemwidth3 As Single                ' アイテム間隔の1/3
        Dim itemwidth3x2 As Single              ' アイテム間隔の2/3

        Dim linedist As Single                  ' 罫線間隔
        Dim lineoffset As Single
        Dim lineoffset2 As Single

        Dim itemcount As Integer                ' アイテム数
        Dim rate As Single                       ' グラフ高さ

        ' The pulse area starts at y = 91 and each step is 15 px tall. PlsMaxH and PlsDevH give
        ' the same 578 px right edge and 575 px column span as the blood-pressure bars.
        GridBaseY = 91
        rate = 15           ' グラフの拡大率を何倍にするか
        ' A stroke runs from lineoffset px above to lineoffset2 px below the value: 4.5 px tall in
        ' the week and year views, 2.5 px in the month view.
        lineoffset2 = 2.5
        lineoffset = 2
        PlsMaxH = 578
        PlsDevH = 3

        ' 計測データがない場合は線が引かれない
        If bppgw.bpalldatacnt = 0 Then
            PenAM.Dispose()
            PenDM.Dispose()
            PenPM.Dispose()
            PenVG.Dispose()
            PenVGR.Dispose()
            PenPL.Dispose()
            Exit Sub
        End If

        Select Case BiGraphRangeFlg
            Case 0
                ' 週間
                itemcount = 7
                BaseDate = bppgw.bpcurDate.AddDays(-bppgw.bpcurDate.DayOfWeek)
                BaseDate = BaseDate.AddDays(6)
                itemwidth1 = 5
                lineoffset2 = 2.5
                lineoffset = 2
            Case 1
                ' 月間
                itemcount = DateTime.DaysInMonth(bppgw.bpcurDate.Year, bppgw.bpcurDate.Month)
                BaseDate = CType(bppgw.bpcurDate.Year & "/" & bppgw.bpcurDate.Month & "/" & itemcount, Date)
                itemwidth1 = 2
                lineoffset2 = 1.5
                lineoffset = 1
            Case 2
                ' 年間
                itemcount = 12
                BaseDate = CType(bppgw.bpcurDate.Year & "/12/01", Date)
                itemwidth1 = 5
                lineoffset2 = 2.5
                lineoffset = 2
        End Select

        ' グラフの点を小さくする(基本１脈１点であり、１罫線１０ｍｍｈなので他の一罫２ｍｍhが１未満とならないため
        PenAM.Width = itemwidth1
        PenDM.Width = itemwidth1
        PenPM.Width = itemwidth1
        PenPL.Width = itemwidth1
        PenVG.Width = itemwidth1

        Dim row As Integer
        Dim col As Integer

        For row = 0 To 92
            For col = 0 To 3 - 1
                PlsY_(row, col) = 0
                X_(row, col) = 0
            Next col
        Next row

        linedist = (PlsMaxH - PlsDevH) / itemcount
        Dim temppoint As Single                 ' 折れ線間隔用ワーク
        temppoint = PlsMaxH
        itemwidth2 = linedist / 4
        itemwidth2x2 = itemwidth2 * 2
        itemwidth2x3 = itemwidth2 * 3
        itemwidth3 = linedist / 3
        itemwidth3x2 = itemwidth3 * 2
        Dim tmpDate As Date

        ' 罫線の分だけループ        
        Dim i As Integer
        For i = 0 To itemcount - 1

            If BiGraphRangeFlg = 0 Or BiGraphRangeFlg = 1 Then
                tmpDate = BaseDate.AddDays(-i)
            ElseIf BiGraphRangeFlg = 2 Then
                tmpDate = BaseDate.AddMonths(-i)
            End If

            ' データ数分ループしてデータ位置を決定
            For col = 0 To bppgw.bpgraphDataCnt - 1
                ' 計測データの終わり
                If bpgrpData(col).display_date < tmpDate Then
                    Exit For
                End If

                If bpgrpData(col).display_date = tmpDate Then
                    ' Each branch puts the vertical pixel in XCur, draws the stroke, then stores
                    ' the horizontal position in PlsY_ and the vertical in X_. A second reading of
                    ' the same type and date overwrites the first in the arrays.
                    If bpgrpData(col).measure_type = 2 And (BiGraphTimeZoneFlg = 3 Or BiGraphTimeZoneFlg = 2) Then
                        ' P
                        XCur = GridBaseY + (PlsMax - bpgrpData(col).pulse) * rate / PlsRange
                        g.DrawLine(PenPM, temppoint - itemwidth2, XCur - lineoffset, temppoint - itemwidth2, XCur + lineoffset2)
                        PlsY_(i, 2) = temppoint - itemwidth2
                        X_(i, 2) = XCur
                    ElseIf bpgrpData(col).measure_type = 1 And (BiGraphTimeZoneFlg = 3 Or BiGraphTimeZoneFlg = 1) Then
                        ' A
                        XCur = GridBaseY + (PlsMax - bpgrpData(col).pulse) * rate / PlsRange
                        g.DrawLine(PenDM, temppoint - itemwidth2x2, XCur - lineoffset, temppoint - itemwidth2x2, XCur + lineoffset2)
                        PlsY_(i, 1) = temppoint - itemwidth2x2
                        X_(i, 1) = XCur
                    ElseIf bpgrpData(col).measure_type = 0 And (BiGraphTimeZoneFlg = 3 Or BiGraphTimeZoneFlg = 0) Then
                        ' M
                        XCur = GridBaseY + (PlsMax - bpgrpData(col).pulse) * rate / PlsRange
                        g.DrawLine(PenAM, temppoint - itemwidth2x3, XCur - lineoffset, temppoint - itemwidth2x3, XCur + lineoffset2)
                        PlsY_(i, 0) = temppoint - itemwidth2x3
                        X_(i, 0) = XCur
                    ElseIf bpgrpData(col).measure_type = 4 And BiGraphTimeZoneFlg = 4 Then
                        ' T(代表頭部血圧)
                        XCur = GridBaseY + (PlsMax - bpgrpData(col).pulse) * rate / PlsRange
                        ' The type-4 stroke is centred in its column and stored in slot 0, like
                        ' the type-4 bar.
                        g.DrawLine(PenPL, temppoint - itemwidth2x2, XCur - lineoffset, temppoint - itemwidth2x2, XCur + lineoffset2)
                        PlsY_(i, 0) = temppoint - itemwidth2x2
                        X_(i, 0) = XCur
                    End If

                End If
            Next col

            temppoint = temppoint - linedist
        Next i

        ' PlsYP = 0 means no earlier stroke. The first stroke found only becomes the start point;
        ' each later one gets a gray line from the previous stroke and becomes the new start, so
        ' empty slots and days are bridged. Within a row slots are read 2, 1, 0, evening first.
        For row = 0 To 92
            For col = 0 To 3 - 1
                If PlsY_(row, 2 - col) <> 0 And PlsYP = 0 Then
                    PlsYP = PlsY_(row, 2 - col)
                    XP = X_(row, 2 - col)
                ElseIf PlsY_(row, 2 - col) <> 0 And PlsYP <> 0 Then
                    PlsY = PlsY_(row, 2 - col)
                    X = X_(row, 2 - col)
                    g.DrawLine(PenVGR, PlsYP, XP, PlsY, X)
                    PlsYP = PlsY
                    XP = X
                End If
            Next col
        Next row

        ' The pens are disposed here because each call creates a new set.
        PenAM.Dispose()
        PenDM.Dispose()
        PenPM.Dispose()
        PenVG.Dispose()
        PenVGR.Dispose()
        PenPL.Dispose()

    End Sub
    '-------------------------------------------------------------------------------
    '   不整脈フラグセット（ピクチャボックス）
    '-------------------------------------------------------------------------------
    Private Sub BiDispIrregularHeartbeatLabel()
        ' 表示期間による不整脈表示箇所の切り替え
        Select Case BiGraphRangeFlg
            Case 0
                ' 週間
                BiDispWeekIHLabel()
                BiDispMonthIHLabelClear()
                BiDispYearIHLabelClear()
            Case 1
                ' 月間
                BiDispMonthIHLabel()
                BiDispWeekIHLabelClear()
                BiDispYearIHLabelClear()
            Case 2
                ' 年間
                BiDispYearIHLabel()
                BiDispWeekIHLabelClear()
                BiDispMonthIHLabelClear()
        End Select

    End Sub
    '-------------------------------------------------------------------------------
    '   不整脈フラグセット（ピクチャボックス-週間）
    '-------------------------------------------------------------------------------
    Private Sub BiDispWeekIHLabel()
        ' Entry k of biIrregularHeartbeatFlg and biIrregularHeartData drives PictBoxIHW(k+1), for
        ' k = 0 to 6. Only a flag of exactly 1 shows a marker and any other value hides it. A
        ' hidden marker keeps whatever tooltip it last had.
        Dim total As Integer
        Dim irregular As Integer
        Dim irHeartMsg1 As String
        Dim irHeartMsg2 As String
        Dim irHeartStr As String

        ' The two localized captions are fetched once and reused. Each tooltip is caption 1
        ' followed by the total count, a line break, then caption 2 followed by the irregular
        ' count; a total of 14 and an irregular count of 3 give two lines ending in 14 and 3.
        irHeartMsg1 = libLocalize.GetResourceString("BpIrregularHeartbeatMsg1")
        irHeartMsg2 = libLocalize.GetResourceString("BpIrregularHeartbeatMsg2")

        If biIrregularHeartbeatFlg(0) = 1 Then
            PictBoxIHW1.Visible = True
            total = biIrregularHeartData(0).total_cnt
            irregular = biIrregularHeartData(0).irregular_cnt
            irHeartStr = irHeartMsg1 & total & vbCrLf & irHeartMsg2 & irregular
            Call ToolTip1.SetToolTip(PictBoxIHW1, irHeartStr)
        Else
            PictBoxIHW1.Visible = False
        End If
        If biIrregularHeartbeatFlg(1) = 1 Then
            PictBoxIHW2.Visible = True
            total = biIrregularHeartData(1).total_cnt
            irregular = biIrregularHeartData(1).irregular_cnt
            irHeartStr = irHeartMsg1 & total & vbCrLf & irHeartMsg2 & irregular
            Call ToolTip1.SetToolTip(PictBoxIHW2, irHeartStr)
        Else
            PictBoxIHW2.Visible = False
        End If
        If biIrregularHeartbeatFlg(2) = 1 Then
            PictBoxIHW3.Visible = True
            total = biIrregularHeartData(2).total_cnt
            irregular = biIrregularHeartData(2).irregular_cnt
            irHeartStr = irHeartMsg1 & total & vbCrLf & irHeartMsg2 & irregular
            Call ToolTip1.SetToolTip(PictBoxIHW3, irHeartStr)
        Else
            PictBoxIHW3.Visible = False
        End If
        If biIrregularHeartbeatFlg(3) = 1 Then
            PictBoxIHW4.Visible = True
            total = biIrregularHeartData(3).total_cnt
            irregular = biIrregularHeartData(3).irregular_cnt
            irHeartStr = irHeartMsg1 & total & vbCrLf & irHeartMsg2 & irregular
            Call ToolTip1.SetToolTip(PictBoxIHW4, irHeartStr)
        Else
            PictBoxIHW4.Visible = False
        End If
        If biIrregularHeartbeatFlg(4) = 1 Then
            PictBoxIHW5.Visible = True
            total = biIrregularHeartData(4).total_cnt
            irregular = biIrregularHeartData(4).irregular_cnt
            irHeartStr = irHeartMsg1 & total & vbCrLf & irHeartMsg2 & irregular
            Call ToolTip1.SetToolTip(PictBoxIHW5, irHeartStr)
        Else
            PictBoxIHW5.Visible = False
        End If
        If biIrregularHeartbeatFlg(5) = 1 Then
            PictBoxIHW6.Visible = True
            total = biIrregularHeartData(5).total_cnt
            irregular = biIrregularHeartData(5).irregular_cnt
            irHeartStr = irHeartMsg1 & total & vbCrLf & irHeartMsg2 & irregular
            Call ToolTip1.SetToolTip(PictBoxIHW6, irHeartStr)
        Else
            PictBoxIHW6.Visible = False
        End If
        If biIrregularHeartbeatFlg(6) = 1 Then
            PictBoxIHW7.Visible = True
            total = biIrregularHeartData(6).total_cnt
            irregular = biIrregularHeartData(6).irregular_cnt
            irHeartStr = irHeartMsg1 & total & vbCrLf & irHeartMsg2 & irregular
            Call ToolTip1.SetToolTip(PictBoxIHW7, irHeartStr)
        Else
            PictBoxIHW7.Visible = False
        End If

    End Sub

End Class
