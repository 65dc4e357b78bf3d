' Moves the graph view one period forward or back, jumps to the newest data, and redraws the view.
' pgw holds the current position (bpcurDate, bpcurTime, bpcurMeasureID) and bptargetRange, while
' BpGraphTypeFlg and BpGraphRangeFlg choose the stepping rule, with a separate weekly path for
' model_type 2. Each move runs the same chain: a check, then a step, then BpRefreshGraph (reload
' data and range buttons) and BpRefreshGraph2 (repaint one panel). It then updates lblMessage and
' asks the parent frmGraphMain to re-evaluate its previous/next menus. BpAllLastFlg keeps the
' result of the record lookup for the 'all' range between checks.
Option Strict Off
Option Explicit On

Partial Public Class frmGraphBP
    Inherits System.Windows.Forms.Form

    '表示状況管理ワーク
    'グラフ用データ:体温用
    'グラフ用データ:体組成
    'グラフ表示の最新グラフ開始日(HEM-7080IT(体組成計)日単位平均取得時で必要)
    'グラフ表示の基準開始日(HEM-7080IT(体組成計)日単位平均取得時で必要)
    'グラフ表示の最後まで読み込みしたフラグ(day用)

    '''
    '''   次のグラフ表示の開始点が取れるかどうかをチェックする
    '''   
    '''     次のグラフの開始日データがあるか否か
    '''**************************************************************************/
    Public Function BpCheckNextPoint()

        Dim wkdate As Date
        Dim wkdate_s As Date
        Dim wkdate_e As Date
        Dim wkdate2 As Long
        Dim wkdate2_s As Integer
        Dim wkdate2_e As Integer
        Dim ret As Integer

        ret = 0

        ' Returns 1 when a later range than the one shown exists, else 0. The rule depends on
        ' bptargetRange (0 week, 1 month, 2 year, 3 all) and, in month, year and all, on
        ' BpGraphTypeFlg. The function declares no return type, so under Option Strict Off it
        ' returns Object, and callers compare it to 1.
        Select Case pgw.bptargetRange
            Case 0  '週間のグラフ指定
                ' Both dates are moved back to the Sunday of their week, since DayOfWeek counts
                ' Sunday as 0: a Wednesday (3) goes back 3 days. A next week exists only when the
                ' current week starts before the week holding the last data date, so two dates in
                ' the same week give 0.
                wkdate_s = pgw.bpcurDate.AddDays(-pgw.bpcurDate.DayOfWeek)
                wkdate_e = pgw.bpdataEndDate.AddDays(-pgw.bpdataEndDate.DayOfWeek)

                If wkdate_s < wkdate_e Then
                    ret = 1
                End If
            Case 1  '月間のグラフ指定
                ' Graph type 3 in month range steps by weeks, not months. model_type 2 compares
                ' the raw dates, and other models compare Sunday-aligned weeks as in case 0.
                If modBpDefine.BpGraphTypeFlg = 3 Then
                    If libDefine.BpModelInfo.model_type = 2 Then
                        If pgw.bpcurDate < pgw.bpdataEndDate Then
                            ret = 1
                        End If
                    Else
                        wkdate_s = pgw.bpcurDate.AddDays(-pgw.bpcurDate.DayOfWeek)
                        wkdate_e = pgw.bpdataEndDate.AddDays(-pgw.bpdataEndDate.DayOfWeek)

                        If wkdate_s < wkdate_e Then
                            ret = 1
                        End If
                    End If
                Else

                    ' Year*100+Month turns a date into a sortable month key. December of one year
                    ' (Y*100+12) is below January of the next ((Y+1)*100+1), and any two days in
                    ' the same month give equal keys and no next range.
                    wkdate2_s = pgw.bpcurDate.Year * 100 + pgw.bpcurDate.Month
                    wkdate2_e = pgw.bpdataEndDate.Year * 100 + pgw.bpdataEndDate.Month

                    If wkdate2_s < wkdate2_e Then
                        ret = 1
                    End If
                End If
            Case 2  '年間のグラフ指定
                ' Type 3 in year range uses the same weekly rule as in month range; every other
                ' type compares only the calendar year.
                If modBpDefine.BpGraphTypeFlg = 3 Then
                    If libDefine.BpModelInfo.model_type = 2 Then
                        If pgw.bpcurDate < pgw.bpdataEndDate Then
                            ret = 1
                        End If
                    Else
                        wkdate_s = pgw.bpcurDate.AddDays(-pgw.bpcurDate.DayOfWeek)
                        wkdate_e = pgw.bpdataEndDate.AddDays(-pgw.bpdataEndDate.DayOfWeek)

                        If wkdate_s < wkdate_e Then
                            ret = 1
                        End If
                    End If
                Else

                    If pgw.bpcurDate.Year < pgw.bpdataEndDate.Year Then
                        ret = 1
                    End If
                End If
            Case 3  '全てのグラフ指定

                ' For type 0 the 'all' range is paged by a record lookup, not by calendar
                ' arithmetic, and nothing is offered once the current date is past
                ' BpVisibleDataEndDate.
                If modBpDefine.BpGraphTypeFlg = 0 Then

                    If Not (pgw.bpcurDate > modBpDefine.BpVisibleDataEndDate) Then   'BpVisibleDataEndDate:グラフ表示可能な最後の日付（経過観察のフィルター処理で使用

                        ' BpAllLastFlg caches the lookup: 0 means not yet computed, 1 means
                        ' computed with no next point, and 11 means computed with a next point (1
                        ' + ret*10). A lookup that finds no data leaves the flag at 0, so the
                        ' lookup is repeated on the next call.
                        If BpAllLastFlg = 0 Then
                            ' A separate work record carrying only the current date, time and
                            ' measure ID is handed to BpGetBefore90. This check therefore never
                            ' passes pgw itself, unlike BpAddNextPoint, which passes pgw and then
                            ' moves to the result.
                            Dim wk As New modBpDefine.sBpPgWork

                            wk.bpcurDate = pgw.bpcurDate
                            wk.bpcurTime = pgw.bpcurTime
                            wk.bpcurMeasureID = pgw.bpcurMeasureID
                            Call modBpDB.BpGetBefore90(wkdate, wkdate2, wk)
                            If wk.bpgraphDataCnt > 0 Then
                                ' A next point exists only if the found date is still inside the
                                ' visible range and the found record differs from the current one
                                ' in date or measure ID. Finding the same record means the view is
                                ' already at the end.
                                If wkdate <= modBpDefine.BpVisibleDataEndDate AndAlso (Not (pgw.bpcurDate = wkdate) Or Not (pgw.bpcurMeasureID = wkdate2)) Then
                                    ret = 1
                                End If
                                BpAllLastFlg = 1 + ret * 10
                            End If
                        Else
                            If BpAllLastFlg > 1 Then
                                ret = 1
                            End If
                        End If
                    End If
                Else
                    ' Type 3 compares against BpVisibleDataEndDate instead of bpdataEndDate when
                    ' the model is not model_type 2; types 1, 2 and 4 in this range always return
                    ' 0.
                    If modBpDefine.BpGraphTypeFlg = 3 Then
                        If libDefine.BpModelInfo.model_type = 2 Then
                            If pgw.bpcurDate < pgw.bpdataEndDate Then
                                ret = 1
                            End If
                        Else
                            wkdate_s = pgw.bpcurDate.AddDays(-pgw.bpcurDate.DayOfWeek)
                            wkdate_e = modBpDefine.BpVisibleDataEndDate.AddDays(-modBpDefine.BpVisibleDataEndDate.DayOfWeek)

                            If wkdate_s < wkdate_e Then
                                ret = 1
                            End If
                        End If
                    End If
                End If
        End Select
        Return (ret)
    End Function

    '''
    '''   パネルの表示設定を行う
    '''   
    '''   Parameters:
    '''   [in] no: どのグラフパネルの表示を変えるか
    '''**************************************************************************/
    Private Sub BpsetPanelDisp(ByVal no As Integer)     'パネルの表示設定
        '1:次のgr表示は0表示、1表示
        '2:前のgr表示は0表示、1表示
        '3:一覧表示
        Dim panel_disp_tbl(,) As Integer = {{-1, 0, 0, 0}, {0, -1, 0, 0}, {0, 0, -1, 0}, {-1, 0, 0, 0}, {0, 0, 0, -1}}

        ' Each row of panel_disp_tbl gives the visibility of panelHendo, panelMe, panelHindo and
        ' PanelIchiran for one value of no, with -1 converting to True and 0 to False. Rows 0 and
        ' 3 both show panelHendo, matching BpRefreshGraph2, and a value of no outside 0 to 4
        ' raises an index error.
        panelHendo.Visible = panel_disp_tbl(no, 0)
        panelMe.Visible = panel_disp_tbl(no, 1)
        panelHindo.Visible = panel_disp_tbl(no, 2)
        PanelIchiran.Visible = panel_disp_tbl(no, 3)
    End Sub

    Private Sub btnPre_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPre.Click
        Call BpMovePreviousPoint()
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        Call BpMoveNextPoint()
    End Sub

    Private Sub btnMost_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMost.Click
        ' sender is read late-bound under Option Strict Off. The jump is ignored while the button
        ' shows the DISABLE icon, so clicking a greyed button does nothing.
        If sender.ImageIndex <> libDefine.ICON_TYPE.DISABLE Then
            Call BpMoveLastestPoint()
        End If
    End Sub

    '''
    '''   movemodeでの表示を新しくする
    '''
    Public Sub BpMoveNextPoint()
        ' The order matters: the step and redraw run only after the check returns 1, then the
        ' range text is refreshed, and last the parent frmGraphMain re-evaluates its previous/next
        ' menus against the new position. ParentForm must be a frmGraphMain for the assignment to
        ' succeed.
        If BpCheckNextPoint() = 1 Then
            Call BpAddNextPoint()
            lblMessage.Text = BpgetRangeText()
            Dim oForm As frmGraphMain
            oForm = Me.ParentForm
            oForm.MenuPreNextEnableCheck()
        End If

    End Sub

    Public Sub BpMovePreviousPoint()
        ' Mirrors BpMoveNextPoint: it is gated by BpCheckPrevPoint returning 1 and steps with
        ' BpAddPrevPoint.
        If BpCheckPrevPoint() = 1 Then
            Call BpAddPrevPoint()

            lblMessage.Text = BpgetRangeText()
            '前後ボタン使用の使用を確認して使用可能不能を切り替える
            Dim oForm As frmGraphMain
            oForm = Me.ParentForm
            oForm.MenuPreNextEnableCheck()
        End If
    End Sub

    Public Sub BpMoveLastestPoint()     'マウスの右クリックイベント連動
        ' Range 3 with any type other than 3 resets to the end of the visible data through
        ' InitAllGraph; every other combination jumps to bpdataEndDate.
        If modBpDefine.BpGraphRangeFlg = 3 And modBpDefine.BpGraphTypeFlg <> 3 Then
            Call InitAllGraph()
        Else
            ' For model_type 2 the weekly average base serial becomes Int32.MaxValue and the
            ' latest week goes back to the base week, undoing any 56-day shifts made by
            ' BpAddNextPoint and BpAddPrevPoint.
            If libDefine.BpModelInfo.model_type = 2 Then
                modBpDefine.BpHEM7080ITWeekAVGBaseSerial = Int32.MaxValue
                Bp7080ITLatestWeek = Bp7080ITBaseWeek
            End If
            pgw.bpcurDate = pgw.bpdataEndDate
        End If
        ' Both refreshes are needed: BpRefreshGraph reloads the data and range buttons, and
        ' BpRefreshGraph2 repaints only the panel of the current graph type.
        Call BpRefreshGraph()
        Call BpRefreshGraph2()

        lblMessage.Text = BpgetRangeText()
        '前後ボタン使用の使用を確認して使用可能不能を切り替える
        Dim oForm As frmGraphMain
        oForm = Me.ParentForm
        oForm.MenuPreNextEnableCheck()
    End Sub

    '''
    '''   すべてのデータ表示
    '''**************************************************************************/
    Private Sub InitAllGraph()
        ' Sets the position to the last visible date with time 999999 and measure ID
        ' Int32.MaxValue. These are high values taken from no record, so the position marks the
        ' end of that date rather than a specific measurement.
        pgw.bpcurDate = modBpDefine.BpVisibleDataEndDate    'グラフ表示可能な最後の日付（経過観察のフィルター処理で使用)
        pgw.bpcurTime = 999999
        pgw.bpcurMeasureID = Int32.MaxValue
    End Sub

    Private Sub Label10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label10.Click
        ' The date label acts as a button only while it shows the RANGE_BAR icon.
        If Label10.ImageIndex = libDefine.ICON_TYPE.RANGE_BAR Then
            'リスト上部の日付部をクリック
            '範囲選択ワインドウを表示
            Dim DateChoiceBox As Form
            DateChoiceBox = New frmBpDateSearch
            ' The dialog is disposed as soon as its result is read; nothing after this line
            ' touches it.
            Dim ret As System.Windows.Forms.DialogResult = DateChoiceBox.ShowDialog()
            DateChoiceBox.Dispose()

            If ret = Windows.Forms.DialogResult.OK Then
                'グラフ表示
                pgw.bpcurDate = modBpDefine.BpVisibleDataEndDate    'グラフ表示可能な最後の日付（経過観察のフィルター処理で使用)
                ' The list view (type 4) is rebuilt by Ichiran_View2, while every graph type
                ' resets to the visible end and redraws. In both cases the parent menus are
                ' rechecked afterwards.
                If modBpDefine.BpGraphTypeFlg = 4 Then
                    Call Ichiran_View2()
                Else
                    Call InitAllGraph()
                    Call BpRefreshGraph()
                    Call BpRefreshGraph2()
                End If

                '前後ボタン使用の使用を確認して使用可能不能を切り替える
                Dim oForm As frmGraphMain
                oForm = Me.ParentForm
                oForm.MenuPreNextEnableCheck()
            End If
        End If
    End Sub

    '''
    '''   次のグラフが表示できるかどうか、できればグラフを1つ更新する
    '''**************************************************************************/
    Private Sub BpAddNextPoint()
        Dim wkmid_count As Long      'HEM-7080IT対応
        Dim wkDate As Date
        Dim wkmid As Long
        'BpMovePreviousPointに効果をなくすため変更禁止
        Select Case pgw.bptargetRange
            Case 0  '週間のグラフ指定
                ' A week step is a flat 7 days, and the weekday is kept; BpCheckNextPoint and
                ' BpDispWeekDayLabel align to Sunday themselves.
                pgw.bpcurDate = pgw.bpcurDate.AddDays(7)
            Case 1  '月間のグラフ指定
                If modBpDefine.BpGraphTypeFlg = 3 Then
                    ' For model_type 2 the next base serial comes from BpGetBefore8, and the
                    ' latest week moves forward 8 weeks (56 days) in step with bpcurDate.
                    If libDefine.BpModelInfo.model_type = 2 Then
                        Call modBpDB.BpGetBefore8(wkmid_count)
                        modBpDefine.BpHEM7080ITWeekAVGBaseSerial = wkmid_count
                        Bp7080ITLatestWeek = Bp7080ITLatestWeek.AddDays(56)
                    End If
                    ' Forward steps are clamped to bpdataEndDate, but backward steps are not.
                    ' Example: with bpcurDate 20 days before the data end, Next lands on the end
                    ' (20 days on) and Prev then goes 56 days back, ending 36 days before the
                    ' starting date.
                    pgw.bpcurDate = pgw.bpcurDate.AddDays(56)

                    If pgw.bpcurDate > pgw.bpdataEndDate Then
                        pgw.bpcurDate = pgw.bpdataEndDate
                    End If

                Else
                    ' AddMonths keeps the day number where it can and otherwise uses the month's
                    ' last day, so the 31st becomes the 30th of a 30-day month. The result is then
                    ' replaced by GetBpCurNewDate(pgw, 0), which receives the already shifted pgw.
                    pgw.bpcurDate = pgw.bpcurDate.AddMonths(1)
                    pgw.bpcurDate = modBpDB.GetBpCurNewDate(pgw, 0)
                End If
            Case 2  '年間のグラフ指定
                If modBpDefine.BpGraphTypeFlg = 3 Then
                    If libDefine.BpModelInfo.model_type = 2 Then
                        Call modBpDB.BpGetBefore8(wkmid_count)
                        modBpDefine.BpHEM7080ITWeekAVGBaseSerial = wkmid_count
                        Bp7080ITLatestWeek = Bp7080ITLatestWeek.AddDays(56)
                    End If
                    pgw.bpcurDate = pgw.bpcurDate.AddDays(56)

                    If pgw.bpcurDate > pgw.bpdataEndDate Then
                        pgw.bpcurDate = pgw.bpdataEndDate
                    End If
                Else
                    ' AddYears from 29 February lands on 28 February in a non-leap year, before
                    ' GetBpCurNewDate is applied.
                    pgw.bpcurDate = pgw.bpcurDate.AddYears(1)
                    pgw.bpcurDate = modBpDB.GetBpCurNewDate(pgw, 0)
                End If
            Case 3  '全てのグラフ指定
                If modBpDefine.BpGraphTypeFlg = 0 Then
                    ' For type 0 the 'all' view pages by record: BpGetBefore90 receives pgw and
                    ' returns a date and measure ID, which become the new position, while
                    ' bpcurTime keeps its old value.
                    Call modBpDB.BpGetBefore90(wkDate, wkmid, pgw)
                    pgw.bpcurDate = wkDate
                    pgw.bpcurMeasureID = wkmid
                ElseIf modBpDefine.BpGraphTypeFlg = 3 Then
                    If libDefine.BpModelInfo.model_type = 2 Then
                        ' Unlike the month and year ranges, the 'all' range for type 3 updates the
                        ' base serial but does not shift Bp7080ITLatestWeek.
                        Call modBpDB.BpGetBefore8(wkmid_count)
                        modBpDefine.BpHEM7080ITWeekAVGBaseSerial = wkmid_count
                    End If
                    pgw.bpcurDate = pgw.bpcurDate.AddDays(56)
                    If pgw.bpcurDate > pgw.bpdataEndDate Then
                        pgw.bpcurDate = pgw.bpdataEndDate
                    End If

                End If
        End Select
        ' Every branch ends with the same reload and repaint, so a range or type with no matching
        ' case still redraws at the unchanged position.
        Call BpRefreshGraph()
        Call BpRefreshGraph2()
    End Sub

    Private Sub BpAddPrevPoint()

        'BpMovePreviousPointに効果をなくすため変更禁止
        Select Case pgw.bptargetRange
            Case 0  '週間のグラフ指定
                pgw.bpcurDate = pgw.bpcurDate.AddDays(-7)
            Case 1  '月間のグラフ指定
                If modBpDefine.BpGraphTypeFlg = 3 Then
                    If libDefine.BpModelInfo.model_type = 2 Then
                        ' When going back, model_type 2 takes its base serial from the
                        ' measure_number of entry 8 of the currently loaded bpMEgrpData, not from
                        ' a database lookup as the forward step does.
                        modBpDefine.BpHEM7080ITWeekAVGBaseSerial = bpMEgrpData(8).measure_number
                        Bp7080ITLatestWeek = Bp7080ITLatestWeek.AddDays(-56)
                    End If
                    pgw.bpcurDate = pgw.bpcurDate.AddDays(-56)
                Else
                    pgw.bpcurDate = pgw.bpcurDate.AddMonths(-1)
                    pgw.bpcurDate = modBpDB.GetBpCurNewDate(pgw, 0)
                End If
            Case 2  '年間のグラフ指定
                If modBpDefine.BpGraphTypeFlg = 3 Then
                    If libDefine.BpModelInfo.model_type = 2 Then
                        modBpDefine.BpHEM7080ITWeekAVGBaseSerial = bpMEgrpData(8).measure_number
                        Bp7080ITLatestWeek = Bp7080ITLatestWeek.AddDays(-56)
                    End If
                    pgw.bpcurDate = pgw.bpcurDate.AddDays(-56)
                Else
                    pgw.bpcurDate = pgw.bpcurDate.AddYears(-1)
                    pgw.bpcurDate = modBpDB.GetBpCurNewDate(pgw, 0)
                End If
            Case 3  '全てのグラフ指定
                If modBpDefine.BpGraphTypeFlg = 0 Then
                    ' For type 0 the previous position is copied from entry 90 of the currently
                    ' loaded bpgrpData (date, time and measure ID), so stepping back depends on
                    ' the data now on screen.
                    pgw.bpcurDate = bpgrpData(90).display_date
                    pgw.bpcurTime = bpgrpData(90).display_time
                    pgw.bpcurMeasureID = bpgrpData(90).measure_id

                ElseIf modBpDefine.BpGraphTypeFlg = 3 Then
                    If libDefine.BpModelInfo.model_type = 2 Then
                        modBpDefine.BpHEM7080ITWeekAVGBaseSerial = bpMEgrpData(8).measure_number
                    End If
                    pgw.bpcurDate = pgw.bpcurDate.AddDays(-56)
                End If

        End Select
        Call BpRefreshGraph()
        Call BpRefreshGraph2()

    End Sub
    Public Sub BpRefreshGraph()

        Dim start As Integer

        ' The range is captured before BpGetData runs, and BpsetRngBtnMove receives that captured
        ' value.
        start = pgw.bptargetRange
        Call BpGetData()
        Call BpsetRngBtnMove(start)

        lblMessage.Text = BpgetRangeText()

    End Sub

    '''
    '''   表示するべきなグラフだけを再表示する
    '''**************************************************************************/
    Public Sub BpRefreshGraph2()

        ' Only the panel for the current graph type is repainted. Type 3 shares panelHendo with
        ' type 0, and any other value repaints nothing.
        Select Case modBpDefine.BpGraphTypeFlg
            Case 0
                panelHendo.Refresh()
            Case 1
                panelMe.Refresh()
            Case 2
                panelHindo.Refresh()
            Case 3
                panelHendo.Refresh()
            Case 4
                PanelIchiran.Refresh()
        End Select

    End Sub

    Private Sub BpDispDayLabel()
        ' Picks one label set for the range and clears the other three, so only one row of date
        ' labels shows. Range 0 always uses the weekly labels, while type 3 uses the 'all' labels
        ' in every other range.
        Select Case modBpDefine.BpGraphRangeFlg
            Case 0
                '一日分データ表示
                Call BpDispWeekDayLabel()
                Call BpDispMonthLabelClear()
                Call BpDispYearLabelClear()
                Call BpDispALLLabelClear()

            Case 1
                If modBpDefine.BpGraphTypeFlg <> 3 Then
                    ' ―週間平均表示  
                    Call BpDispMonthDayLabel()
                    Call BpDispWeekLabelClear()
                    Call BpDispYearLabelClear()
                    Call BpDispALLLabelClear()
                Else
                    Call BpDispALLDayLabel()
                    Call BpDispWeekLabelClear()
                    Call BpDispMonthLabelClear()
                    Call BpDispYearLabelClear()
                End If
            Case 2

                If modBpDefine.BpGraphTypeFlg <> 3 Then
                    '月間データ表示
                    Call BpDispYearDayLabel()
                    Call BpDispWeekLabelClear()
                    Call BpDispMonthLabelClear()
                    Call BpDispALLLabelClear()
                Else
                    Call BpDispALLDayLabel()
                    Call BpDispWeekLabelClear()
                    Call BpDispMonthLabelClear()
                    Call BpDispYearLabelClear()
                End If
            Case 3
                Call BpDispALLDayLabel()
                Call BpDispWeekLabelClear()
                Call BpDispMonthLabelClear()
                Call BpDispYearLabelClear()
        End Select

    End Sub

    Private Sub BpDispWeekDayLabel()
        '週間データの場合
        Dim wkdate As Date
        ' The labels start on the Sunday of the current week (a Thursday, DayOfWeek 4, goes back 4
        ' days), and each following label is one day later.
        wkdate = pgw.bpcurDate.AddDays(-pgw.bpcurDate.DayOfWeek)
        lblWX1.Text = libLocalize.LocalDateFormat(wkdate.ToString("yyyy/MM/dd"), "MDd")
        wkdate = wkdate.AddDays(1)
        lblWX2.Text = libLocalize.LocalDateFormat(wkdate.ToString("yyyy/MM/dd"), "MDd")
        wkdate = wkdate.AddDays(1)
        lblWX3.Text = libLocalize.LocalDateFormat(wkdate.ToString("yyyy/MM/dd"), "MDd")
        wkdate = wkdate.AddDays(1)
        lblWX4.Text = libLocalize.LocalDateFormat(wkdate.ToString("yyyy/MM/dd"), "MDd")
        wkdate = wkdate.AddDays(1)
        lblWX5.Text = libLocalize.LocalDateFormat(wkdate.ToString("yyyy/MM/dd"), "MDd")
        wkdate = wkdate.AddDays(1)
        lblWX6.Text = libLocalize.LocalDateFormat(wkdate.ToString("yyyy/MM/dd"), "MDd")
        wkdate = wkdate.AddDays(1)
        lblWX7.Text = libLocalize.LocalDateFormat(wkdate.ToString("yyyy/MM/dd"), "MDd")

        lblWX1.Visible = True
        lblWX2.Visible = True
        lblWX3.Visible = True
        lblWX4.Visible = True
        lblWX5.Visible = True
        lblWX6.Visible = True
        lblWX7.Visible = True

        lblWX1.ForeColor = System.Drawing.Color.Black
        lblWX2.ForeColor = System.Drawing.Color.Black
        lblWX3.ForeColor = System.Drawing.Color.Black
        lblWX4.ForeColor = System.Drawing.Color.Black
        lblWX5.ForeColor = System.Drawing.Color.Black
        lblWX6.ForeColor = System.Drawing.Color.Black
        lblWX7.ForeColor = System.Drawing.Color.Black
        ' After the seventh label wkdate is the Saturday, so AddDays(-6) gives back the Sunday.
        ' BpWeekStartDate and BpWeekEndDate therefore span the seven labelled days, and the round
        ' trip through a date-only string drops any time of day.
        modBpDefine.BpWeekStartDate = CDate(wkdate.AddDays(-6).ToString("yyyy/M/d"))
        modBpDefine.BpWeekEndDate = CDate(wkdate.ToString("yyyy/M/d"))
    End Sub

End Class
