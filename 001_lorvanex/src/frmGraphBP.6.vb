' Builds the period caption, button states and panel visibility for a graph screen of blood
' pressure readings (maximum, minimum and pulse). Everything is driven by state kept outside this
' class part: the pgw object (current date, selected range, graph and time band, data counts, data
' start date), the modBpDefine range and type flags, and the bpgrpData array. Each "set" routine
' takes a mode number, looks it up in a small pattern table and applies the result to ImageIndex,
' Cursor or Visible on the form's labels, picture boxes and buttons. BpsetRngBtnMove calls
' BpCheckPrevPoint and BpCheckNextPoint, so pgw's range, current date, data start date and graph
' data count must be set before it runs. BpgetRangeText reads the same state to describe the
' period the graph covers.
Option Strict Off
Option Explicit On

Imports System.Windows.Forms.DateTimePicker
Partial Public Class frmGraphBP
    Inherits System.Windows.Forms.Form

#Region " Windows フォーム デザイナで生成されたコード "

#End Region


    '---------------------------------------------------------------------
    '   グラフの範囲文字列を返す
    '
    '       引き数  なし
    '
    '       戻り値  なし
    '---------------------------------------------------------------------
    Private Function BpgetRangeText()
        ' Returns the caption "<BpIchiran resource> <start> - <end>" for the period chosen by
        ' pgw.bptargetRange (0 week, 1 month, 2 year, 3 all, 4 full input range). Each date is
        ' formatted as yyyy/MM/dd and then passed to libLocalize.LocalDateFormat with "YMD". No
        ' return type is declared, so under Option Strict Off the function returns Object holding
        ' a String.
        Dim targetDate As Date = Nothing
        Dim targetDate_e As Date = Nothing
        Dim wk_Date_s As String         'Resource用
        Dim wk_Date_e As String         'Resource用
        Dim col_msg As String = Nothing 'Resource用

        '総データ数０（表示するデータがない)
        If pgw.bpalldatacnt = 0 Then
            ' When there is no data at all, the no-record resource text is returned on its own,
            ' without the BpIchiran prefix.
            Return (libLocalize.GetResourceString("BpNoRecordTitle"))
        End If

        ' A range outside 0-4 leaves col_msg as Nothing, which & treats as empty, so the result is
        ' just the prefix and a space.
        Select Case pgw.bptargetRange
            Case 0
                '一週間のデータ
                targetDate = pgw.bpcurDate.AddDays(-(pgw.bpcurDate.DayOfWeek))
                ' The start is the Sunday of the current week, because DayOfWeek counts Sunday as
                ' 0. For a Wednesday (3), three days are subtracted, and adding 6 gives the
                ' Saturday that closes the week.
                targetDate_e = targetDate.AddDays(6)
                wk_Date_s = libLocalize.LocalDateFormat(targetDate.ToString("yyyy/MM/dd"), "YMD")
                wk_Date_e = libLocalize.LocalDateFormat(targetDate_e.ToString("yyyy/MM/dd"), "YMD")
                col_msg = wk_Date_s & " - " & wk_Date_e

            Case 1
                If modBpDefine.BpGraphTypeFlg = 3 Then
                    '1ヶ月の平均
                    If (libDefine.BpModelInfo.model_type = 2) Then
                        '7080iTの場合は、最新の週を取得して、その前月を表示する
                        targetDate_e = Bp7080ITLatestWeek
                    Else
                        '通常
                        targetDate_e = pgw.bpcurDate.AddDays(-(pgw.bpcurDate.DayOfWeek))
                    End If
                    ' Averaged view (type flag 3). The anchor is a Sunday: the current week's, or
                    ' the latest-week value when model_type is 2. Going back 49 days and forward 6
                    ' spans eight whole weeks (56 days), from the Sunday seven weeks earlier to
                    ' the Saturday of the anchor week.
                    targetDate = targetDate_e.AddDays(-49)
                    targetDate_e = targetDate_e.AddDays(6)
                    wk_Date_s = libLocalize.LocalDateFormat(targetDate.ToString("yyyy/MM/dd"), "YMD")
                    wk_Date_e = libLocalize.LocalDateFormat(targetDate_e.ToString("yyyy/MM/dd"), "YMD")
                    col_msg = wk_Date_s & " - " & wk_Date_e
                Else
                    '1ヶ月のデータ
                    targetDate = New DateTime(pgw.bpcurDate.Year, pgw.bpcurDate.Month, 1)
                    ' Month view: the last day is the 1st plus DaysInMonth - 1. For a 30-day month
                    ' that is the 1st plus 29, the 30th, so month lengths and leap years come from
                    ' the framework.
                    targetDate_e = targetDate.AddDays(DateTime.DaysInMonth(pgw.bpcurDate.Year, pgw.bpcurDate.Month) - 1)
                    wk_Date_s = libLocalize.LocalDateFormat(targetDate.ToString("yyyy/MM/dd"), "YMD")
                    wk_Date_e = libLocalize.LocalDateFormat(targetDate_e.ToString("yyyy/MM/dd"), "YMD")
                    col_msg = wk_Date_s & " - " & wk_Date_e
                End If

            Case 2
                If modBpDefine.BpGraphTypeFlg = 3 Then
                    '1年の平均
                    If (libDefine.BpModelInfo.model_type = 2) Then
                        '7080iTの場合は、最新の週を取得して、その前年を表示する
                        targetDate_e = Bp7080ITLatestWeek
                    Else
                        targetDate_e = pgw.bpcurDate.AddDays(-(pgw.bpcurDate.DayOfWeek))
                    End If
                    ' Uses the same eight-week window as the averaged month case: anchor Sunday
                    ' minus 49 days to anchor plus 6.
                    targetDate = targetDate_e.AddDays(-49)
                    targetDate_e = targetDate_e.AddDays(6)
                    wk_Date_s = libLocalize.LocalDateFormat(targetDate.ToString("yyyy/MM/dd"), "YMD")
                    wk_Date_e = libLocalize.LocalDateFormat(targetDate_e.ToString("yyyy/MM/dd"), "YMD")
                    col_msg = wk_Date_s & " - " & wk_Date_e
                Else
                    '1年のデータ
                    targetDate = New DateTime(pgw.bpcurDate.Year, 1, 1)
                    ' Year view runs from 1 January to 31 December of the current date's year.
                    targetDate_e = New DateTime(pgw.bpcurDate.Year, 12, 31)
                    wk_Date_s = libLocalize.LocalDateFormat(targetDate.ToString("yyyy/MM/dd"), "YMD")
                    wk_Date_e = libLocalize.LocalDateFormat(targetDate_e.ToString("yyyy/MM/dd"), "YMD")
                    col_msg = wk_Date_s & " - " & wk_Date_e
                End If

            Case 3
                'ALL
                'データがない時の判定
                If modBpDefine.BpGraphTypeFlg = 0 Then
                    ' With type flag 0 and no graph points, the visible-data start and end dates
                    ' kept in modBpDefine are used instead.
                    If pgw.bpgraphDataCnt = 0 Then
                        targetDate = modBpDefine.BpVisibleDataStartDate
                        targetDate_e = modBpDefine.BpVisibleDataEndDate
                    Else
                        ' bpgrpData is read newest first: element 0 gives the end date and the
                        ' last element gives the start. When the count is exactly 91, the last
                        ' element is left out, so 91 points take index 89 as the start. This
                        ' matches BpCheckPrevPoint, which treats a count of 91 as meaning older
                        ' data exists.
                        If pgw.bpgraphDataCnt = 91 Then
                            ' Formatting to yyyy/MM/dd and converting back with CDate drops the
                            ' time of day from display_date.
                            targetDate = CDate(bpgrpData(pgw.bpgraphDataCnt - 2).display_date.ToString("yyyy/MM/dd"))
                        Else
                            targetDate = CDate(bpgrpData(pgw.bpgraphDataCnt - 1).display_date.ToString("yyyy/MM/dd"))
                        End If
                        targetDate_e = CDate(bpgrpData(0).display_date.ToString("yyyy/MM/dd"))
                    End If
                ElseIf modBpDefine.BpGraphTypeFlg = 3 Then
                    '7080iTの場合は、最新の週を取得してALLを表示する(7080iTは表示する期間が52週で固定のため)
                    If (libDefine.BpModelInfo.model_type = 2) Then
                        targetDate_e = Bp7080ITLatestWeek
                    Else
                        targetDate_e = pgw.bpcurDate.AddDays(-(pgw.bpcurDate.DayOfWeek))
                    End If
                    ' Averaged ALL uses the same eight-week window as the averaged month and year
                    ' cases.
                    targetDate = targetDate_e.AddDays(-49)
                    targetDate_e = targetDate_e.AddDays(6)
                End If
                ' For a type flag other than 0 or 3, neither date is assigned in this case. Both
                ' keep their initial Nothing, the default Date value, and that value is what gets
                ' formatted.
                wk_Date_s = libLocalize.LocalDateFormat(targetDate.ToString("yyyy/MM/dd"), "YMD")
                wk_Date_e = libLocalize.LocalDateFormat(targetDate_e.ToString("yyyy/MM/dd"), "YMD")
                col_msg = wk_Date_s & " - " & wk_Date_e

            Case 4
                '入力環境(全データ)
                targetDate = modBpDefine.BpVisibleDataStartDate
                ' Full range uses the visible-data bounds from modBpDefine and does not depend on
                ' the current date.
                targetDate_e = modBpDefine.BpVisibleDataEndDate
                wk_Date_s = libLocalize.LocalDateFormat(targetDate.ToString("yyyy/MM/dd"), "YMD")
                wk_Date_e = libLocalize.LocalDateFormat(targetDate_e.ToString("yyyy/MM/dd"), "YMD")
                col_msg = wk_Date_s & " - " & wk_Date_e

        End Select

        col_msg = libLocalize.GetResourceString("BpIchiran") & " " & col_msg

        Return (col_msg)
    End Function


    '--------------------------------------------------------------------
    '   各ボタン（グラフ）の表示－非表示を設定する
    '
    '       引数    no      設定するモードの番号（定数)

    '       戻り値  なし
    '---------------------------------------------------------------------
    Private Sub BpsetBtnGraph(ByVal no As Integer)
        ' Marks which of the four graph selector labels (Label6, Label7, Label8, Label13) is
        ' selected for mode no, and stores no in pgw.bptargetGraph. Row no of ptrn holds one
        ' ImageIndex per label: 2 for the selected one, 0 for the others, and row 4 selects none.
        ' ptrn(4, 3) has 5 rows and 4 columns, so no must be 0-4 or the lookup throws
        ' IndexOutOfRangeException.
        Dim ptrn(4, 3) As Integer
        ptrn(0, 0) = 2 : ptrn(0, 1) = 0 : ptrn(0, 2) = 0 : ptrn(0, 3) = 0
        ptrn(1, 0) = 0 : ptrn(1, 1) = 2 : ptrn(1, 2) = 0 : ptrn(1, 3) = 0
        ptrn(2, 0) = 0 : ptrn(2, 1) = 0 : ptrn(2, 2) = 2 : ptrn(2, 3) = 0
        ptrn(3, 0) = 0 : ptrn(3, 1) = 0 : ptrn(3, 2) = 0 : ptrn(3, 3) = 2
        ptrn(4, 0) = 0 : ptrn(4, 1) = 0 : ptrn(4, 2) = 0 : ptrn(4, 3) = 0

        ' Mode 4 hides PictureBox11; every other mode shows it.
        If no = 4 Then
            PictureBox11.Visible = False
        Else
            PictureBox11.Visible = True
        End If

        ' BpSetGraphData reads this value to choose which series to scan.
        pgw.bptargetGraph = no

        Label6.ImageIndex = ptrn(no, 0)
        Label7.ImageIndex = ptrn(no, 1)
        Label8.ImageIndex = ptrn(no, 2)
        Label13.ImageIndex = ptrn(no, 3)
        ' The selected label gets the default cursor, so the hand cursor appears only on labels
        ' that are not currently selected.
        If Label6.ImageIndex = 2 Then
            Label6.Cursor = System.Windows.Forms.Cursors.Default
        Else
            Label6.Cursor = System.Windows.Forms.Cursors.Hand
        End If
        If Label7.ImageIndex = 2 Then
            Label7.Cursor = System.Windows.Forms.Cursors.Default
        Else
            Label7.Cursor = System.Windows.Forms.Cursors.Hand
        End If
        If Label8.ImageIndex = 2 Then
            Label8.Cursor = System.Windows.Forms.Cursors.Default
        Else
            Label8.Cursor = System.Windows.Forms.Cursors.Hand
        End If
        If Label13.ImageIndex = 2 Then
            Label13.Cursor = System.Windows.Forms.Cursors.Default
        Else
            Label13.Cursor = System.Windows.Forms.Cursors.Hand
        End If
    End Sub


    '--------------------------------------------------------------------
    '   グラフ表示に必要なデータをセットする
    '
    '       引数  なし
    '
    '       戻り値  なし
    '      日付ラベル追加時にちょこっと修正
    '        [変更日] 2004.10.26
    '---------------------------------------------------------------------
    Public Sub BpSetGraphData()
        Dim i As Integer
        Dim val As Integer
        Dim max As Integer

        Dim GraphMax2(3) As Integer
        Dim GraphMax3(3) As Integer
        Dim GraphMax4(3) As Integer

        GraphMax2(0) = 7
        GraphMax2(1) = 31
        GraphMax2(2) = 12
        GraphMax2(3) = 0

        GraphMax3(0) = 60
        GraphMax3(1) = 500
        GraphMax3(2) = 100
        GraphMax3(3) = 20

        GraphMax4(0) = 7
        GraphMax4(1) = 31
        GraphMax4(2) = 12
        GraphMax4(3) = 0

        val = 0
        max = 0


        ' Scans the first pgw.bpgraphDataCnt entries of bpgrpData and keeps the largest value of
        ' the series picked by pgw.bptargetGraph: 0 maxbp, 1 minbp, 2 pulse. max starts at 0, so
        ' it stays 0 in three cases: the count is 0, every value is 0 or below, or bptargetGraph
        ' is outside 0-2 (val is then never assigned).
        For i = 0 To pgw.bpgraphDataCnt - 1
            Select Case pgw.bptargetGraph
                Case 0
                    val = bpgrpData(i).maxbp
                Case 1
                    val = bpgrpData(i).minbp
                Case 2
                    val = bpgrpData(i).pulse

            End Select
            If max < val Then
                max = val
            End If
        Next

    End Sub

    '--------------------------------------------------------------------
    '   前後の日付移動ボタンの変更
    '
    '       引数    no      設定するモードの番号（定数)
    '
    '       戻り値  なし
    '---------------------------------------------------------------------
    Private Sub BpsetRngBtnMove(ByVal no As Integer)
        ' Shows or hides the range navigation buttons and graph labels for mode no, then sets each
        ' navigation button's image from whether earlier or later data exists. Every ptrn entry is
        ' 0, so each image index is just the offset: 3 when the check returns 0, otherwise 0. The
        ' table still limits no to 0-4.
        Dim wImgOffPre As Integer
        Dim wImgOffNext As Integer
        Dim wImgOffMost As Integer
        Dim ptrn(4, 2) As Integer
        ptrn(0, 0) = 0 : ptrn(0, 1) = 0 : ptrn(0, 2) = 0
        ptrn(1, 0) = 0 : ptrn(1, 1) = 0 : ptrn(1, 2) = 0
        ptrn(2, 0) = 0 : ptrn(2, 1) = 0 : ptrn(2, 2) = 0
        ptrn(3, 0) = 0 : ptrn(3, 1) = 0 : ptrn(3, 2) = 0
        ptrn(4, 0) = 0 : ptrn(4, 1) = 0 : ptrn(4, 2) = 0

        ' Mode 3 shows only Label6 among the graph labels. Label10 depends on the type flag, and
        ' with a flag other than 0 or 3, Label10 and btnMost keep whatever visibility they already
        ' had.
        If no = 3 Then
            If modBpDefine.BpGraphTypeFlg = 0 Then
                Label10.Visible = True
            ElseIf modBpDefine.BpGraphTypeFlg = 3 Then
                Label10.Visible = False
            End If

            If modBpDefine.BpGraphTypeFlg = 0 Then
                btnMost.Visible = True
            ElseIf modBpDefine.BpGraphTypeFlg = 3 Then
                btnMost.Visible = True
            End If
            Label6.Visible = True
            Label7.Visible = False
            Label8.Visible = False
            Label13.Visible = False
            btnPre.Visible = True
            btnNext.Visible = True

        ElseIf no = 0 Then
            Label10.Visible = False
            btnPre.Visible = True
            btnNext.Visible = True
            btnMost.Visible = True
            Label6.Visible = True
            Label7.Visible = True
            Label8.Visible = True
            Label13.Visible = False

        ElseIf no = 2 Then
            Label10.Visible = False
            btnPre.Visible = True
            btnNext.Visible = True
            btnMost.Visible = True
            Label6.Visible = True
            Label7.Visible = True
            Label8.Visible = True
            Label13.Visible = True

        ElseIf no = 4 Then
            ' Mode 4 hides all navigation buttons and graph labels and shows only Label10.
            Label10.Visible = True
            btnPre.Visible = False
            btnNext.Visible = False
            btnMost.Visible = False
            Label6.Visible = False
            Label7.Visible = False
            Label8.Visible = False
            Label13.Visible = False

        ElseIf no = 1 Then
            Label6.Visible = True
            Label7.Visible = True
            Label8.Visible = True
            Label10.Visible = False
            btnPre.Visible = True
            btnNext.Visible = True
            btnMost.Visible = True
            Label13.Visible = True

        End If

        ' The previous button gets image 3 when BpCheckPrevPoint reports no earlier data.
        If BpCheckPrevPoint() = 0 Then
            wImgOffPre = 3
        Else
            wImgOffPre = 0
        End If

        ' btnMost follows the same BpCheckNextPoint result as btnNext.
        If BpCheckNextPoint() = 0 Then
            wImgOffNext = 3
            wImgOffMost = 3
        Else
            wImgOffNext = 0
            wImgOffMost = 0
        End If

        btnPre.ImageIndex = ptrn(no, 0) + wImgOffPre
        btnNext.ImageIndex = ptrn(no, 1) + wImgOffNext
        btnMost.ImageIndex = ptrn(no, 2) + wImgOffMost

        ' Image 3 is the inactive look, so a button showing it gets the default cursor instead of
        ' the hand.
        If btnPre.ImageIndex = 3 Then
            btnPre.Cursor = System.Windows.Forms.Cursors.Default
        Else
            btnPre.Cursor = System.Windows.Forms.Cursors.Hand
        End If
        If btnNext.ImageIndex = 3 Then
            btnNext.Cursor = System.Windows.Forms.Cursors.Default
        Else
            btnNext.Cursor = System.Windows.Forms.Cursors.Hand
        End If
        If btnMost.ImageIndex = 3 Then
            btnMost.Cursor = System.Windows.Forms.Cursors.Default
        Else
            btnMost.Cursor = System.Windows.Forms.Cursors.Hand
        End If

        'チャートボタン
        If pgw.bpalldatacnt = 0 Then
            ' Label10 gets image 3 and the default cursor when there is no data at all, whatever
            ' mode was set above.
            Label10.ImageIndex = 3
            Label10.Cursor = System.Windows.Forms.Cursors.Default
        Else
            Label10.ImageIndex = 0
            Label10.Cursor = System.Windows.Forms.Cursors.Hand
        End If


    End Sub


    '--------------------------------------------------------------------
    '   各ボタン（時間帯）の表示－非表示を設定する
    '
    '       引数    no      設定するモードの番号（定数)
    '       戻り値  なし
    '---------------------------------------------------------------------

    Private Sub BpsetBtnTimeZone(ByVal no As Integer)
        ' Marks one of five time-band labels as selected (image 1) for mode no, and stores no in
        ' pgw.bptargetTimezone. The table is not diagonal: modes 0, 1 and 2 select Label2, Label3
        ' and Label4, mode 3 selects Label1, and mode 4 selects Label5. For example, no = 0 puts 1
        ' in column 1, which highlights Label2. A no outside 0-4 throws on the lookup.
        Dim ptrn(4, 4) As Integer
        ptrn(0, 0) = 0 : ptrn(0, 1) = 1 : ptrn(0, 2) = 0 : ptrn(0, 3) = 0 : ptrn(0, 4) = 0
        ptrn(1, 0) = 0 : ptrn(1, 1) = 0 : ptrn(1, 2) = 1 : ptrn(1, 3) = 0 : ptrn(1, 4) = 0
        ptrn(2, 0) = 0 : ptrn(2, 1) = 0 : ptrn(2, 2) = 0 : ptrn(2, 3) = 1 : ptrn(2, 4) = 0
        ptrn(3, 0) = 1 : ptrn(3, 1) = 0 : ptrn(3, 2) = 0 : ptrn(3, 3) = 0 : ptrn(3, 4) = 0
        ptrn(4, 0) = 0 : ptrn(4, 1) = 0 : ptrn(4, 2) = 0 : ptrn(4, 3) = 0 : ptrn(4, 4) = 1

        pgw.bptargetTimezone = no

        Label1.ImageIndex = ptrn(no, 0)
        Label2.ImageIndex = ptrn(no, 1)
        Label3.ImageIndex = ptrn(no, 2)
        Label4.ImageIndex = ptrn(no, 3)
        Label5.ImageIndex = ptrn(no, 4)

        ' The selected label gets the default cursor and the other labels get the hand cursor.
        If Label1.ImageIndex = 1 Then
            Label1.Cursor = System.Windows.Forms.Cursors.Default
        Else
            Label1.Cursor = System.Windows.Forms.Cursors.Hand
        End If
        If Label2.ImageIndex = 1 Then
            Label2.Cursor = System.Windows.Forms.Cursors.Default
        Else
            Label2.Cursor = System.Windows.Forms.Cursors.Hand
        End If
        If Label3.ImageIndex = 1 Then
            Label3.Cursor = System.Windows.Forms.Cursors.Default
        Else
            Label3.Cursor = System.Windows.Forms.Cursors.Hand
        End If
        If Label4.ImageIndex = 1 Then
            Label4.Cursor = System.Windows.Forms.Cursors.Default
        Else
            Label4.Cursor = System.Windows.Forms.Cursors.Hand
        End If
        If Label5.ImageIndex = 1 Then
            Label5.Cursor = System.Windows.Forms.Cursors.Default
        Else
            Label5.Cursor = System.Windows.Forms.Cursors.Hand
        End If

    End Sub

    '--------------------------------------------------------------------
    '   定期体重コメントラベルの変更
    '
    '       引数    no      設定するモードの番号（定数)
    '       戻り値  なし
    '---------------------------------------------------------------------
    Private Sub BpSetCommentLabel(ByVal no As Integer)
        ' With Option Strict Off, the Integer -1 converts to True and 0 to False when assigned to
        ' Visible, so the background shows only in mode 0. The seven comment labels are set only
        ' in modes 1-4, where all are hidden; in mode 0 they are left as they are. no must be 0-4.
        Dim tmpOnOff(4) As Integer
        tmpOnOff(0) = -1 : tmpOnOff(1) = 0 : tmpOnOff(2) = 0 : tmpOnOff(3) = 0 : tmpOnOff(4) = 0

        pbCommentBG.Visible = tmpOnOff(no)
        If no <> 0 Then
            lbl_CMT_W1.Visible = tmpOnOff(no)
            lbl_CMT_W2.Visible = tmpOnOff(no)
            lbl_CMT_W3.Visible = tmpOnOff(no)
            lbl_CMT_W4.Visible = tmpOnOff(no)
            lbl_CMT_W5.Visible = tmpOnOff(no)
            lbl_CMT_W6.Visible = tmpOnOff(no)
            lbl_CMT_W7.Visible = tmpOnOff(no)
        End If
    End Sub

    '--------------------------------------------------------------------
    '   入力画面へのボタンの変更
    '
    '       引数    no      設定するモードの番号（定数)
    '       戻り値  なし
    '---------------------------------------------------------------------
    Private Sub BpSetInputBtn(ByVal no As Integer)
        Dim tmpOnOff(4) As Integer
        tmpOnOff(0) = -1 : tmpOnOff(1) = 0 : tmpOnOff(2) = 0 : tmpOnOff(3) = 0 : tmpOnOff(4) = 0
        ' Label9 is shown only in mode 0, using the same -1/0 to True/False conversion.
        Label9.Visible = tmpOnOff(no)
    End Sub

    '--------------------------------------------------------------------
    '   凡例の表示を設定
    '       引数    no      設定するモードの番号
    '       戻り値  なし
    '---------------------------------------------------------------------
    Private Sub BpSetHanreiPanelDisp(ByVal no As Integer)
        ' Rows 0-3 give the visibility of lblGraphMemo1, lblGraphMemo2 and panelBottom, with -1
        ' meaning True. Modes 0 and 1 show the first memo, mode 3 shows the second, mode 2 shows
        ' neither, and every row shows the panel. The table has four rows, so no = 4 works only
        ' when the range flag is 3 or 4 and the table is not read.
        Dim tmpOnOff(3, 2) As Integer

        tmpOnOff(0, 0) = -1 : tmpOnOff(0, 1) = 0 : tmpOnOff(0, 2) = -1
        tmpOnOff(1, 0) = -1 : tmpOnOff(1, 1) = 0 : tmpOnOff(1, 2) = -1
        tmpOnOff(2, 0) = 0 : tmpOnOff(2, 1) = 0 : tmpOnOff(2, 2) = -1
        tmpOnOff(3, 0) = 0 : tmpOnOff(3, 1) = -1 : tmpOnOff(3, 2) = -1

        ' Range flags 3 and 4 hide both memos and the bottom panel whatever no is.
        If modBpDefine.BpGraphRangeFlg = 3 Or modBpDefine.BpGraphRangeFlg = 4 Then
            lblGraphMemo1.Visible = False
            lblGraphMemo2.Visible = False
            panelBottom.Visible = False
        Else
            lblGraphMemo1.Visible = tmpOnOff(no, 0)
            lblGraphMemo2.Visible = tmpOnOff(no, 1)
            panelBottom.Visible = tmpOnOff(no, 2)
        End If

    End Sub

    '--------------------------------------------------------------------
    '   時間帯の表示を設定
    '       引数    no      設定するモードの番号
    '       戻り値  なし
    '---------------------------------------------------------------------
    Private Sub BpSetTimezonePanelDisp(ByVal no As Integer)
        ' Visibility is decided by modBpDefine.BpGraphRangeFlg and BpGraphTypeFlg. PictureBox7 and
        ' PictureBox10 end up hidden in every branch that is handled.
        If modBpDefine.BpGraphRangeFlg = 3 Or modBpDefine.BpGraphRangeFlg = 4 Then
            PictureBox9.Visible = False '波線
            PictureBox7.Visible = False '曲線
            PictureBox12.Visible = False '一時線
            PictureBox10.Visible = False '折れ線
            Label1.Visible = False      '（全て）
            Label2.Visible = False      '起床前
            Label3.Visible = False      '起床後
            Label4.Visible = False      '就寝前
            Label5.Visible = False      '就寝後

        ElseIf modBpDefine.BpGraphRangeFlg = 0 Then
            ' Range flag 0: types 0 and 2 show PictureBox9 with all five time-band labels, and
            ' type 1 hides everything. Type 3 has no branch here, so the controls keep their
            ' previous state.
            If modBpDefine.BpGraphTypeFlg = 0 Then
                PictureBox9.Visible = True
                PictureBox7.Visible = False
                PictureBox12.Visible = False
                PictureBox10.Visible = False
                Label1.Visible = True
                Label2.Visible = True
                Label3.Visible = True
                Label4.Visible = True
                Label5.Visible = True
            ElseIf modBpDefine.BpGraphTypeFlg = 1 Then
                PictureBox9.Visible = False
                PictureBox7.Visible = False
                PictureBox12.Visible = False
                PictureBox10.Visible = False
                Label1.Visible = False
                Label2.Visible = False
                Label3.Visible = False
                Label4.Visible = False
                Label5.Visible = False
            ElseIf modBpDefine.BpGraphTypeFlg = 2 Then
                PictureBox9.Visible = True
                PictureBox7.Visible = False
                PictureBox12.Visible = False
                PictureBox10.Visible = False
                Label1.Visible = True
                Label2.Visible = True
                Label3.Visible = True
                Label4.Visible = True
                Label5.Visible = True
            End If
        ElseIf modBpDefine.BpGraphRangeFlg = 1 Then
            ' Range flags 1 and 2 behave the same way: type 0 shows PictureBox9, type 2 shows
            ' PictureBox12 instead, and types 1 and 3 hide every time-band control.
            If modBpDefine.BpGraphTypeFlg = 0 Then
                PictureBox9.Visible = True
                PictureBox7.Visible = False
                PictureBox12.Visible = False
                PictureBox10.Visible = False
                Label1.Visible = True
                Label2.Visible = True
                Label3.Visible = True
                Label4.Visible = True
                Label5.Visible = True
            ElseIf modBpDefine.BpGraphTypeFlg = 1 Then
                PictureBox9.Visible = False
                PictureBox7.Visible = False
                PictureBox12.Visible = False
                PictureBox10.Visible = False
                Label1.Visible = False
                Label2.Visible = False
                Label3.Visible = False
                Label4.Visible = False
                Label5.Visible = False
            ElseIf modBpDefine.BpGraphTypeFlg = 2 Then
                PictureBox9.Visible = False
                PictureBox7.Visible = False
                PictureBox12.Visible = True
                PictureBox10.Visible = False
                Label1.Visible = True
                Label2.Visible = True
                Label3.Visible = True
                Label4.Visible = True
                Label5.Visible = True
            ElseIf modBpDefine.BpGraphTypeFlg = 3 Then
                PictureBox9.Visible = False
                PictureBox7.Visible = False
                PictureBox12.Visible = False
                PictureBox10.Visible = False
                Label1.Visible = False
                Label2.Visible = False
                Label3.Visible = False
                Label4.Visible = False
                Label5.Visible = False
            End If
        ElseIf modBpDefine.BpGraphRangeFlg = 2 Then
            If modBpDefine.BpGraphTypeFlg = 0 Then
                PictureBox9.Visible = True
                PictureBox7.Visible = False
                PictureBox12.Visible = False
                PictureBox10.Visible = False
                Label1.Visible = True
                Label2.Visible = True
                Label3.Visible = True
                Label4.Visible = True
                Label5.Visible = True
            ElseIf modBpDefine.BpGraphTypeFlg = 1 Then
                PictureBox9.Visible = False
                PictureBox7.Visible = False
                PictureBox12.Visible = False
                PictureBox10.Visible = False
                Label1.Visible = False
                Label2.Visible = False
                Label3.Visible = False
                Label4.Visible = False
                Label5.Visible = False
            ElseIf modBpDefine.BpGraphTypeFlg = 2 Then
                PictureBox9.Visible = False
                PictureBox7.Visible = False
                PictureBox12.Visible = True
                PictureBox10.Visible = False
                Label1.Visible = True
                Label2.Visible = True
                Label3.Visible = True
                Label4.Visible = True
                Label5.Visible = True
            ElseIf modBpDefine.BpGraphTypeFlg = 3 Then
                PictureBox9.Visible = False
                PictureBox7.Visible = False
                PictureBox12.Visible = False
                PictureBox10.Visible = False
                Label1.Visible = False
                Label2.Visible = False
                Label3.Visible = False
                Label4.Visible = False
                Label5.Visible = False
            End If
        End If

    End Sub


    '-------------------------------------------------------
    '-- 前のデータを表示するボタンのチェックをする
    Function BpCheckPrevPoint()
        '最高血圧・最低血圧・脈拍の３種類の
        'データがそろっていることが条件
        Dim tmpDate1 As Date
        ' Returns 1 when data older than the shown period exists, otherwise 0, based on
        ' pgw.bptargetRange, the type flag and the model type. BpsetRngBtnMove uses the result for
        ' the previous button's image and cursor. No return type is declared, so it returns
        ' Object. Range 4 and values outside 0-3 match no case and return 0.
        Dim tmpDate2 As Date
        Dim wk_Datacnt As Integer
        Dim wk_StartDate As Integer
        Dim wk_CurrentDate As Integer

        BpCheckPrevPoint = 0

        Select Case pgw.bptargetRange
            Case 0
                ' Week range compares the Sunday of the current week with the Sunday of the week
                ' holding the first data. For example, data that starts on the Thursday of the
                ' current week gives equal Sundays and returns 0.
                tmpDate1 = pgw.bpcurDate.AddDays(-pgw.bpcurDate.DayOfWeek)    '現在の週の日曜日をセット
                tmpDate2 = pgw.bpdataStartDate.AddDays(-pgw.bpdataStartDate.DayOfWeek)
                If tmpDate1 > tmpDate2 Then
                    BpCheckPrevPoint = 1
                End If

            Case 1
                If modBpDefine.BpGraphTypeFlg = 3 Then
                    If (libDefine.BpModelInfo.model_type = 2) Then
                        '7080iTの場合は、最新の週が取得されているので、それより前がある場合表示
                        If pgw.bpgraphDataCnt = 9 Then
                            ' When model_type is 2, exactly 9 loaded points counts as older data
                            ' existing; any other count returns 0.
                            BpCheckPrevPoint = 1
                        End If
                    Else
                        '平均の場合、日付が週の日曜になっているため、
                        '平均を出す最終日より、データの始まる週に１週間のデータが含まれているかをチェック

                        tmpDate1 = pgw.bpcurDate.AddDays(-pgw.bpcurDate.DayOfWeek)    '現在の週の日曜日をセット
                        ' Fifty days back from the current Sunday is the Saturday just before the
                        ' eight-week window BpgetRangeText shows (which starts 49 days back). That
                        ' date is the newer bound passed to BpGetWeekAvgDataCnt, and tmpDate2, the
                        ' Sunday of the week holding the first data, is the older bound.
                        tmpDate1 = tmpDate1.AddDays(-50)    '現在が含まれる週より前の週より７週取ることになる
                        tmpDate2 = pgw.bpdataStartDate.AddDays(-pgw.bpdataStartDate.DayOfWeek)
                        Call modBpDB.BpGetWeekAvgDataCnt(tmpDate1, tmpDate2, wk_Datacnt)

                        ' A positive value read back from wk_Datacnt after the call means earlier
                        ' data exists.
                        If wk_Datacnt > 0 Then
                            BpCheckPrevPoint = 1
                        End If
                    End If
                Else
                    ' Month range: year * 100 + month turns each date into one comparable integer.
                    ' Month 12 of year Y gives Y*100+12, which is below (Y+1)*100+1 for the next
                    ' January, so year boundaries compare correctly.
                    wk_CurrentDate = pgw.bpcurDate.Year * 100 + pgw.bpcurDate.Month
                    wk_StartDate = pgw.bpdataStartDate.Year * 100 + pgw.bpdataStartDate.Month
                    If wk_CurrentDate > wk_StartDate Then
                        BpCheckPrevPoint = 1
                    End If
                End If

            Case 2
                If modBpDefine.BpGraphTypeFlg = 3 Then
                    If (libDefine.BpModelInfo.model_type = 2) Then
                        '7080iTの場合は、最新の週が取得されているので、それより前がある場合表示
                        If pgw.bpgraphDataCnt = 9 Then
                            BpCheckPrevPoint = 1
                        End If
                    Else
                        '平均の場合、日付が週の日曜になっているため、
                        '平均を出す最終日より、データの始まる週に１週間のデータが含まれているかをチェック
                        tmpDate1 = pgw.bpcurDate.AddDays(-pgw.bpcurDate.DayOfWeek)    '現在の週の日曜日をセット
                        ' Same 50-day offset and week-average count check as the averaged month
                        ' case.
                        tmpDate1 = tmpDate1.AddDays(-50)    '現在が含まれる週より前の週より７週取ることになる
                        tmpDate2 = pgw.bpdataStartDate.AddDays(-pgw.bpdataStartDate.DayOfWeek)
                        Call modBpDB.BpGetWeekAvgDataCnt(tmpDate1, tmpDate2, wk_Datacnt)

                        If wk_Datacnt > 0 Then
                            BpCheckPrevPoint = 1
                        End If
                    End If
                Else
                    ' Year range: earlier data exists only when the data start falls in an earlier
                    ' calendar year.
                    If pgw.bpcurDate.Year > pgw.bpdataStartDate.Year Then
                        BpCheckPrevPoint = 1
                    End If
                End If

            Case 3
                If modBpDefine.BpGraphTypeFlg = 0 Then
                    ' ALL with type flag 0: a count of exactly 91 means older data exists.
                    ' BpgetRangeText uses the same rule to leave the 91st point out of the
                    ' caption.
                    If pgw.bpgraphDataCnt = 91 Then
                        BpCheckPrevPoint = 1
                    End If
                ElseIf modBpDefine.BpGraphTypeFlg = 3 Then
                    If (libDefine.BpModelInfo.model_type = 2) Then
                        '7080iTの場合は、最新の週が取得されているので、それより前がある場合表示
                        If pgw.bpgraphDataCnt = 9 Then
                            BpCheckPrevPoint = 1
                        End If
                    Else
                        ' Averaged ALL uses the same 50-day offset and week-average count check as
                        ' the month and year cases.
                        tmpDate1 = pgw.bpcurDate.AddDays(-pgw.bpcurDate.DayOfWeek)    '現在の週の日曜日をセット
                        tmpDate1 = tmpDate1.AddDays(-50)    '現在が含まれる週より前の週より７週取ることになる
                        tmpDate2 = pgw.bpdataStartDate.AddDays(-pgw.bpdataStartDate.DayOfWeek)
                        Call modBpDB.BpGetWeekAvgDataCnt(tmpDate1, tmpDate2, wk_Datacnt)
                        If wk_Datacnt > 0 Then
                            BpCheckPrevPoint = 1
                        End If
                    End If
                End If
        End Select
    End Function

End Class
