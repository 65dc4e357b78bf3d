Option Strict Off
Option Explicit On

Partial Public Class frmCombBpNp
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The time-zone buttons in BiGraphTimeZoneFlg order: 0 morning, 1 daytime, 2 evening, 3 all,
    ''' 4 head (T). Their image lists are btnType2, 3, 4, 1 and 5, as in frmGraphBP.
    ''' </summary>
    Private Function BiTimeZoneButtons() As Label()
        ' Each label's position is its time-zone number: BisetBtn highlights by index and
        ' btnTime_Click sets BiGraphTimeZoneFlg from Array.IndexOf on this array, so reordering it
        ' changes which zone each button selects.
        Return New Label() {Label7, Label6, Label4, Label8, Label5}
    End Function

    '============================================================================
    '	機能：範囲・時間帯・前後ボタンの絵を今の表示に合わせる
    '	(範囲は2、時間帯は1が選択中。前後は3が使えない)
    '============================================================================
    Private Sub BisetBtn()
        Dim ranges() As Label = {btnRange1, btnRange2, btnRange3}
        Dim zones() As Label = BiTimeZoneButtons()
        Dim i As Integer

        ' The selected range shows the pressed image with the default cursor, so it does not look
        ' clickable; the others get the hand.
        For i = 0 To 2
            If i = BiGraphRangeFlg Then
                ranges(i).ImageIndex = libDefine.ICON_TYPE.MOUSE_DOWN
                ranges(i).Cursor = Cursors.Default
            Else
                ranges(i).ImageIndex = libDefine.ICON_TYPE.NORMAL
                ranges(i).Cursor = Cursors.Hand
            End If
        Next
        ' Time-zone labels use image 1 for the selected zone and 0 for the rest, not ICON_TYPE
        ' values.
        For i = 0 To 4
            If i = BiGraphTimeZoneFlg Then
                zones(i).ImageIndex = 1
                zones(i).Cursor = Cursors.Default
            Else
                zones(i).ImageIndex = 0
                zones(i).Cursor = Cursors.Hand
            End If
        Next
        ' Previous and next are enabled from the same checks the move methods use, so a disabled
        ' button matches a move that would do nothing.
        If BiCheckPrevPoint() = 1 Then
            btnPre.ImageIndex = libDefine.ICON_TYPE.NORMAL
        Else
            btnPre.ImageIndex = libDefine.ICON_TYPE.DISABLE
        End If
        If BiCheckNextPoint() = 1 Then
            btnNext.ImageIndex = libDefine.ICON_TYPE.NORMAL
        Else
            btnNext.ImageIndex = libDefine.ICON_TYPE.DISABLE
        End If
        ' btnMost copies btnNext because BiMoveLastestPoint uses the same BiCheckNextPoint test.
        btnMost.ImageIndex = btnNext.ImageIndex
        ' Disabled buttons get the default cursor, so the hand appears only where a click does
        ' something.
        For Each btn As Label In New Label() {btnPre, btnNext, btnMost}
            If btn.ImageIndex = libDefine.ICON_TYPE.DISABLE Then
                btn.Cursor = Cursors.Default
            Else
                btn.Cursor = Cursors.Hand
            End If
        Next
    End Sub

    '============================================================================
    '	機能：年・月の選択肢 (データのある年と1～12月)
    '============================================================================
    Private Sub BiSetComboItems()
        Dim i As Integer

        ' Years are rebuilt from the first to the last reading year on every reload, since new
        ' data can widen the range.
        ComboBox1.Items.Clear()
        For i = bppgw.bpdataStartDate.Year To bppgw.bpdataEndDate.Year
            ComboBox1.Items.Add(i)
        Next
        ' Months 1 to 12 do not depend on the data, so they are added once.
        If ComboBox2.Items.Count = 0 Then
            For i = 1 To 12
                ComboBox2.Items.Add(i)
            Next
        End If
    End Sub

    '============================================================================
    '	機能：選んだ年・月へ移動する (日は今の日のまま、データの範囲の中で)
    '============================================================================
    Private Sub ComboBox_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedValueChanged, ComboBox2.SelectedValueChanged
        Dim y, m As Integer

        ' BiRefreshGraph clears ComboBox2 before setting ComboBox1, so the year change it causes
        ' arrives here with no month and is ignored.
        If ComboBox1.SelectedIndex < 0 Or ComboBox2.SelectedIndex < 0 Then
            Exit Sub
        End If
        ' Items are boxed Integers; Option Strict Off lets them convert back implicitly.
        y = ComboBox1.SelectedItem
        m = ComboBox2.SelectedItem
        ' BiRefreshGraphが今の年月を選び直した時は何もしない
        If y = bppgw.bpcurDate.Year And m = bppgw.bpcurDate.Month Then
            Exit Sub
        End If
        ' The day is kept but limited to the new month: day 31 moving to a 30-day month becomes
        ' 30, and moving to February becomes 28 or 29.
        bppgw.bpcurDate = New Date(y, m, Math.Min(bppgw.bpcurDate.Day, Date.DaysInMonth(y, m)))
        ' A choice outside the data is pulled to the first or last reading date, so the view opens
        ' on a range that holds a reading.
        If bppgw.bpcurDate < bppgw.bpdataStartDate Then bppgw.bpcurDate = bppgw.bpdataStartDate
        If bppgw.bpcurDate > bppgw.bpdataEndDate Then bppgw.bpcurDate = bppgw.bpdataEndDate
        Call BiRefreshGraph()
        CType(ParentForm, frmGraphMain).MenuPreNextEnableCheck()
    End Sub

    Private Sub btn_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnRange1.MouseDown, btnRange2.MouseDown, btnRange3.MouseDown, Label4.MouseDown, Label5.MouseDown, Label6.MouseDown, Label7.MouseDown, Label8.MouseDown, btnPre.MouseDown, btnNext.MouseDown, btnMost.MouseDown
        ' The Click handlers read the button of the last press and ignore right clicks.
        LastClick = e.Button
        If LastClick = MouseButtons.Right Then
            Exit Sub
        End If
        ' Only a button in its normal image shows pressed; selected and disabled ones keep theirs.
        If sender.ImageIndex = libDefine.ICON_TYPE.NORMAL Then
            ' sender is late-bound under Option Strict Off; every control in the Handles list is a
            ' Label with an image list.
            sender.ImageIndex = libDefine.ICON_TYPE.MOUSE_DOWN
        End If
    End Sub

    ' A released or left button goes back to the image of the current state.
    Private Sub btn_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRange1.MouseLeave, btnRange2.MouseLeave, btnRange3.MouseLeave, btnRange1.MouseUp, btnRange2.MouseUp, btnRange3.MouseUp, Label4.MouseLeave, Label5.MouseLeave, Label6.MouseLeave, Label7.MouseLeave, Label8.MouseLeave, btnPre.MouseUp, btnNext.MouseUp, btnMost.MouseUp
        ' BisetBtn recomputes every image from the current flags, which undoes the pressed image
        ' set on MouseDown.
        Call BisetBtn()
    End Sub

    Private Sub btnRange_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRange1.Click, btnRange2.Click, btnRange3.Click
        If LastClick = MouseButtons.Right Then
            Exit Sub
        End If
        ' The sender's index in this array, 0 to 2, is the range number changeGraph expects.
        Call changeGraph(Array.IndexOf(New Label() {btnRange1, btnRange2, btnRange3}, sender), BpGraphType.HENDO)
    End Sub

    Private Sub btnTime_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label4.Click, Label5.Click, Label6.Click, Label7.Click, Label8.Click
        If LastClick = MouseButtons.Right Then
            Exit Sub
        End If
        ' Only the selection and the scale repaint change; no data is reloaded for a new time
        ' zone.
        BiGraphTimeZoneFlg = Array.IndexOf(BiTimeZoneButtons(), sender)
        Call BisetBtn()
        PictureBoxScale.Refresh()
    End Sub

    Private Sub btnMove_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPre.Click, btnNext.Click, btnMost.Click
        If LastClick = MouseButtons.Right Then
            Exit Sub
        End If
        ' The three buttons share this handler and are told apart by reference; anything that is
        ' not btnPre or btnNext is btnMost.
        If sender Is btnPre Then
            Call BiMovePreviousPoint()
        ElseIf sender Is btnNext Then
            Call BiMoveNextPoint()
        Else
            Call BiMoveLastestPoint()
        End If
    End Sub

    'PictureBoxの目盛表示
    Private Sub PictureBoxScale_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBoxScale.Paint
        '血圧グラフの線描画
        Call BiDispBpGraphLine(e.Graphics)
        '心拍数グラフの線描画
        Call BiDispPulseGraphLine(e.Graphics)
    End Sub

    '============================================================================
    '	機能：歩数グラフのクリック。日付の帯(下の14ピクセル)なら一つ細かい範囲へ(年→月、月→週)、
    '	      棒ならその日(年は月)の値を表示する
    '============================================================================
    Private Sub panelGraph_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles panelGraph.Click
        Dim index, g As Integer
        Dim day As Date
        Dim keys() As String = {"NpMsgSteps2", "NpMsgStime2", "NpMsgCalorie2", "NpMsgDistance2", "NpMsgBurnedFat2"}
        Dim units() As String = {"NpStepCntName", "NpMinutesName2", "NpCalName", "NpDistanceName2", "NpFatBurnName"}
        Dim fmts() As String = {"{0:#,##0}", "{0:#,##0}", "{0:#,##0}", "{0:#,##0.00} ", "{0:#,##0.0}"}
        Dim vals() As Object
        Dim datefmt As String = "YMD"
        Dim title As String = "NpMsgTitle2"

        ' The hand cursor, set by Timer1_Tick inside targetRect, marks a click on the graph;
        ' mouseX and mouseY are the position of the last tick.
        If LastClick = MouseButtons.Right Or Not panelGraph.Cursor Is Cursors.Hand Then
            Exit Sub
        End If
        ' Column from the last mouse x: with targetRect.Width 700 and 7 columns each is 100
        ' pixels, so mouseX 250 past targetRect.X gives 2.5, Int 2, the third column.
        index = Int((mouseX - targetRect.X) / (targetRect.Width / pgw.graphDataCnt))
        Select Case BiGraphRangeFlg
            Case 0
                ' Week columns count from Sunday: index minus DayOfWeek moves from the current
                ' date to that column's day.
                day = bppgw.bpcurDate.AddDays(index - bppgw.bpcurDate.DayOfWeek)
            Case 1
                ' Month columns are days from 1; in the year range the columns are months from
                ' January.
                day = New Date(bppgw.bpcurDate.Year, bppgw.bpcurDate.Month, index + 1)
            Case Else
                day = New Date(bppgw.bpcurDate.Year, index + 1, 1)
        End Select

        ' A click in the bottom 14 pixels opens that day or month in the next finer range;
        ' bppgw.bpcurDate is set first so changeGraph draws around it.
        If mouseY > targetRect.Y + targetRect.Height - 14 Then
            bppgw.bpcurDate = day
            Call changeGraph(BiGraphRangeFlg - 1, BpGraphType.HENDO)
            Exit Sub
        End If

        ' targetGraph picks which of the five measures is reported; keys, units, fmts and vals
        ' share that index.
        g = pgw.targetGraph
        ' distance is divided by 100 and fatburn by 10 before they are formatted with two and one
        ' decimals.
        vals = New Object() {grpData(index).walk, grpData(index).swalk_time, grpData(index).calory, grpData(index).distance / 100, grpData(index).fatburn / 10}
        ' The timer is stopped and the cursor reset while the modal message box is open, and the
        ' timer restarts after it closes.
        Timer1.Enabled = False
        panelGraph.Cursor = Cursors.Default
        ' When GetDistanceType returns 1 the other distance unit name is used.
        If libLocalize.GetDistanceType() = 1 Then
            units(3) = "NpDistanceName"
        End If
        ' Year columns are months, so the date shows year and month only, under the other title.
        If BiGraphRangeFlg = 2 Then
            datefmt = "YM"
            title = "NpMsgTitle3"
        End If
        MessageBox.Show(libLocalize.LocalDateFormat(day.ToString("yyyy/MM/dd"), datefmt) & vbCr & vbCr & _
                        GetResourceString(keys(g)) & ": " & String.Format(fmts(g), vals(g)) & GetResourceString(units(g)), _
                        GetResourceString(title) & GetResourceString(keys(g)))
        Timer1.Enabled = True
    End Sub

End Class
