' Shows one user's step, walking-time, calorie, distance and fat-burn figures as a graph over a
' day (24 hourly bars), a week, a month or a year, plus a fifth range that shows the total panel
' instead of the graph. Shared state lives in pgw (range, graph type, current date, week start)
' and in targetRect, the graph area that Timer1 checks the mouse against. On load, pgw is seeded
' from defaults and then from the stored configuration, and setDispInit rebuilds buttons, panels,
' maxima and the graph each time the range changes. Timer1 turns the cursor into a hand over
' targetRect, and panelGraph_Click acts only while that hand is showing: it either drills down one
' range or shows the clicked bar's values. Range, graph and move buttons swap image indexes to
' mark pressed or selected state, and range or graph changes are reported to the parent
' frmGraphMain through MenuControl.
Option Strict Off
Option Explicit On

Partial Public Class frmGraphNP
	Inherits System.Windows.Forms.Form

    ' Mouse Move Event Judge Click or Drag

    Public Sub SetUser(ByVal udata As libDefine.sUserData)
        ' Keeps the whole user record for later use by the form.
        sel_user_data = udata
        ' The user id is copied into sel_user_conf because that structure, not sel_user_data, is
        ' what ConfigReadSet passes to GetNpConfigData.
        sel_user_conf.user_id = sel_user_data.user_id
    End Sub

    ''' <summary>
    ''' Gives pgw fixed starting values before the configuration is read. The form's Load event
    ''' calls this first, so later steps can overwrite these values.
    ''' </summary>
    Private Sub InitPgWork()
        ' Initialize pgw Data without DB related data
        pgw.targetRange = 0
        pgw.targetGraph = 0
        pgw.graphScaleMax = 2500
        pgw.graphDataCnt = 24
        ' Rebuilding the date from its year, month and day parts drops the time of day, so curDate
        ' holds today at midnight.
        pgw.curDate = Date.Parse(Date.Now.Year & "/" & Date.Now.Month & "/" & Date.Now.Day)
        pgw.dispMode = 0
        pgw.start_dayweek = 0
        pgw.npalldatacnt = 0
    End Sub

    ' Read Configuration value
    Public Sub ConfigReadSet()
        ' Read user Configuration data from NPconfig data in sqlite DB.
        Call GetNpConfigData(sel_user_conf, walkListData)

        ' Set pgw.start_dayweek
        pgw.start_dayweek = sel_user_conf.start_dayweek
    End Sub

    ''' <summary>
    ''' The order matters here. Defaults come first, then the configuration, which supplies the
    ''' start range, graph and week start. After that come the date range, the display setup and the
    ''' record count. The cursor polling and the localized titles come last.
    ''' </summary>
    Private Sub frmGraphNP_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        ' Making lblMessage a child of pboxTop places its location relative to the picture box and
        ' draws it over the box.
        lblMessage.Parent = pboxTop             ' <=== Attention

        ' Mark of Event
        Call SetImageList(0, imgEventMark)

        InitPgWork()
        ConfigReadSet()

        ' These overwrite the zeros that InitPgWork set, so the form opens on the range and graph
        ' saved in the user's configuration.
        pgw.targetRange = sel_user_conf.start_range
        pgw.targetGraph = sel_user_conf.start_graph
        ' GetDateRange receives pgw after curDate and targetRange are set, and before setDispInit
        ' draws with them.
        Call GetDateRange(pgw)

        setDispInit(pgw.targetRange)
        Call NpGetAllDataCount(pgw.npalldatacnt)

        setRangeMessage()

        ' The timer is enabled here whatever the start range is, and targetRect is then recomputed
        ' from the range that setDispInit stored in pgw.
        SetTimer(True)
        targetRect = GetGraphRect(pgw.targetRange)

        ' The distance type chooses image index 0 or 1 for the four report title images, and it
        ' chooses which of the two title labels is visible.
        If libLocalize.GetDistanceType() = 1 Then
            lblReportDailyTitle.ImageIndex = 0
            reportTitle.ImageIndex = 0
            reportTitle_Total.ImageIndex = 0
            reportTop5BG2.ImageIndex = 0
            titleNp1.Visible = True
            titleNp2.Visible = False
        Else
            ' Outside distance type 1, titleNp2 is swapped in only for language serial 3. For
            ' other languages the designer's visibility stays as it is.
            If GetLanguageSerial() = 3 Then
                titleNp2.Visible = True
                titleNp1.Visible = False
            End If
            lblReportDailyTitle.ImageIndex = 1
            reportTitle.ImageIndex = 1
            reportTitle_Total.ImageIndex = 1
            reportTop5BG2.ImageIndex = 1
        End If

        ' RefreshGraph runs again after the menu is initialized, although setDispInit has already
        ' refreshed the graph once.
        MenuInit()
        Call RefreshGraph()
    End Sub

    ''' <summary>
    ''' Stops cursor polling. It does not reset any pgw state.
    ''' </summary>
    Public Sub NP_END()
        SetTimer(False)
    End Sub

    ''' <summary>
    ''' Used from outside the form and from Load. setDispInit switches Timer1 directly instead.
    ''' </summary>
    Public Sub SetTimer(ByVal flg As Boolean)
        Timer1.Enabled = flg
    End Sub

    ''' <summary>
    ''' Polls the mouse position over panelGraph into the shared mouseX and mouseY. The click
    ''' handler reads those stored values, not the click's own coordinates, so a click uses the
    ''' position from the last tick.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick
        Call GetControlMousePosition(panelGraph, mouseX, mouseY)

        Dim mf As frmGraphMain
        mf = CType(Me.ParentForm(), frmGraphMain)
        ' While the parent form reports a halt, the cursor is left as it was, so clicks on the
        ' graph keep whatever behavior the last cursor allowed.
        If mf.CheckFormHaltFlg() = False Then
            ' A hand cursor is the only signal panelGraph_Click uses to decide that a click hit
            ' the graph.
            If targetRect.Contains(mouseX, mouseY) = True Then
                panelGraph.Cursor = Cursors.Hand
            Else
                panelGraph.Cursor = Cursors.Default
            End If
        End If
    End Sub

    Private Sub panelGraph_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles panelGraph.MouseDown
        ' LastClick is recorded on MouseDown because the Click event that follows carries no
        ' button information. Every Click handler in the form checks it to ignore right-button
        ' clicks.
        LastClick = eventArgs.Button
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Acts only when Timer1 has set the hand cursor. posX is measured from the graph's left edge,
    ''' and posY stays in panel coordinates so it can be compared with targetRect.Y.
    ''' </summary>
    Private Sub panelGraph_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles panelGraph.Click
        ' When click Graph
        If LastClick = System.Windows.Forms.MouseButtons.Right Then
            Exit Sub
        End If
        If panelGraph.Cursor Is Cursors.Hand Then
            Dim posX, posY As Integer
            Dim seps As String
            posX = mouseX - targetRect.X
            posY = mouseY

            seps = GetTimeSep()

            Dim index As Integer
            Dim rangeNo As Integer
            Dim mes, propaty, ampmstart, ampmend, mesupper, pdate As String
            Dim offsetDate As Date

            ' The day range always splits the width into 24 hourly bars and shows a plain
            ' step-count message. It never drills down.
            If pgw.targetRange = 0 Then
                Dim hh1, hh2 As Integer
                mes = GetResourceString("NpMsgTitle1")
                ' Int floors the quotient. For example, with a width of 480 each hour is 20 pixels
                ' wide, so posX 125 gives 6.25, which floors to index 6, the 6-7 slot.
                index = Int(posX / (targetRect.Width / 24))                  ' Calculate target data index
                hh1 = index
                hh2 = hh1 + 1
                ' The last hour wraps, so index 23 ends at hour 0 instead of 24.
                If hh2 > 23 Then hh2 = 0
                ' For 12-hour time, hours 12 to 23 lose 12 and become PM, and 0 becomes 12. So
                ' index 23 reads "11 PM - 12 AM" and index 0 reads "12 AM - 1 AM".
                If GetTimeType() = 1 Then
                    If hh1 > 11 Then
                        ampmstart = "PM"
                        hh1 = hh1 - 12
                    Else
                        ampmstart = "AM"
                    End If
                    If hh1 = 0 Then hh1 = 12
                    If hh2 > 11 Then
                        ampmend = "PM"
                        hh2 = hh2 - 12
                    Else
                        ampmend = "AM"
                    End If
                    If hh2 = 0 Then hh2 = 12
                    ampmstart = hh1 & " " & ampmstart & " - " & hh2 & " " & ampmend
                Else
                    ampmstart = hh1 & " - " & hh2
                End If
                Dim walkvstr, swalkvstr As String
                ' The format puts in thousands separators and shows zero as "0", so 12345 steps
                ' reads "12,345".
                walkvstr = String.Format("{0:#,###,##0}", grpData(index).walk)
                swalkvstr = String.Format("{0:#,###,##0}", grpData(index).swalk)

                propaty = LocalDateFormat(pgw.curDate.Date, "MD") & "  " & ampmstart & vbCr & vbCr & GetResourceString("NpMsgSteps2") & ": " & walkvstr & " " & GetResourceString("NpStepCntName") & "," & vbCr & GetResourceString("NpMsgSteps3") & ": " & swalkvstr & " " & GetResourceString("NpStepCntName") & "   " & vbCr
                mes = mes & GetResourceString("NpMsgSteps5")
                System.Windows.Forms.MessageBox.Show(propaty, mes)
            Else
                ' Other ranges divide by the bar count in pgw.graphDataCnt instead of a fixed 24,
                ' so the bar width follows the number of bars in the current range.
                index = Int(posX / (targetRect.Width / pgw.graphDataCnt))      ' Calculate target data index
                If pgw.targetRange = 3 Then
                    mes = GetResourceString("NpMsgTitle3")
                    pdate = GetResourceString("MonthName" & CStr(index + 1))
                    ' In the year view each bar is a month, so the drill-down date is the first of
                    ' month index+1 in curDate's year.
                    mesupper = pgw.curDate.Year & "/" & CStr(index + 1) & "/1"
                    offsetDate = Date.Parse(mesupper)
                ElseIf pgw.targetRange = 1 Then                                      ' Data of Week 
                    mes = GetResourceString("NpMsgTitle2")
                    ' DayOfWeek converts to 0 for Sunday through 6 for Saturday. When the
                    ' configured start day comes later in the week than curDate, the week began in
                    ' the previous calendar week, so 7 days are subtracted. Example: start 1
                    ' (Monday) with curDate a Sunday gives 1-0-7+index = index-6, so bar 0 is the
                    ' Monday before.
                    If pgw.start_dayweek > pgw.curDate.DayOfWeek Then
                        offsetDate = pgw.curDate.AddDays(pgw.start_dayweek - pgw.curDate.DayOfWeek - 7 + index)
                    Else
                        ' Example: start 0 (Sunday) with curDate a Wednesday gives 0-3+index, so
                        ' bar 0 is the Sunday three days earlier.
                        offsetDate = pgw.curDate.AddDays(pgw.start_dayweek - pgw.curDate.DayOfWeek + index)
                    End If
                    pdate = LocalDateFormat(offsetDate.ToString, "MD")
                Else
                    mes = GetResourceString("NpMsgTitle2")
                    ' In the month view each bar is a day, so bar index maps to day index+1 of
                    ' curDate's month.
                    mesupper = pgw.curDate.Year & "/" & pgw.curDate.Month & "/" & CStr(index + 1)
                    offsetDate = Date.Parse(mesupper)
                    pdate = LocalDateFormat(mesupper, "MD")
                End If

                ' A click in the date strip, the bottom 14 pixels of the graph, drills down: the
                ' period's date becomes curDate and the view switches one range finer (year to
                ' month, month to week, week to day). Other clicks only show the bar's values.
                If posY > (targetRect.Y + targetRect.Height - 14) Then
                    ' Only curDate changes here. setDispInit then takes the new range, redraws the
                    ' graph and recomputes targetRect for it.
                    pgw.curDate = offsetDate
                    ' Each range maps to the next finer one. rangeNo is never set for any other
                    ' range and keeps its default of 0.
                    If pgw.targetRange = 1 Then
                        rangeNo = 0
                    ElseIf pgw.targetRange = 2 Then
                        rangeNo = 1
                    ElseIf pgw.targetRange = 3 Then
                        rangeNo = 2
                    End If

                    ' Change Graph Range
                    setDispInit(rangeNo)
                    setRangeMessage()
                    Dim mf As frmGraphMain
                    mf = CType(Me.ParentForm(), frmGraphMain)
                    ' The parent menu is brought into line with the new range and graph, and no
                    ' message box is shown for a drill-down click.
                    mf.MenuControl(pgw.targetRange, pgw.targetGraph)
                    Exit Sub
                End If

                ' pgw.targetGraph selects both the field of grpData(index) that is shown and the
                ' resource strings. The year range uses its own heading strings throughout.
                Select Case pgw.targetGraph
                    Case 0  ' Step Count
                        Dim walkvstr, swalkvstr As String
                        If pgw.targetRange = 3 Then
                            mesupper = GetResourceString("NpMsgSteps6")
                        Else
                            mesupper = GetResourceString("NpMsgSteps4")
                        End If
                        walkvstr = String.Format("{0:#,###,##0}", grpData(index).walk)
                        swalkvstr = String.Format("{0:#,###,##0}", grpData(index).swalk)
                        propaty = mes & mesupper & pdate & "," & vbCr & vbCr & GetResourceString("NpMsgSteps2") & ": " & walkvstr & GetResourceString("NpStepCntName") & "," & vbCr & GetResourceString("NpMsgSteps3") & ": " & swalkvstr & GetResourceString("NpStepCntName") & "   " & vbCr
                        mes = mes & GetResourceString("NpMsgSteps5")

                    Case 1  ' Walk Time < 1 
                        Dim vmin, vsec As Integer
                        Dim vstr As String

                        ' swalk_time is split into minutes and seconds here, but the text built
                        ' below formats swalk_time itself.
                        vmin = Int(grpData(index).swalk_time / 60)
                        vsec = Int((grpData(index).swalk_time Mod 60))

                        If pgw.targetRange = 3 Then
                            mesupper = GetResourceString("NpMsgStime3")
                        Else
                            mesupper = GetResourceString("NpMsgStime1")
                        End If
                        ' This format also adds thousands separators, and it shows zero as "0".
                        vstr = String.Format("{0:###,##0}", grpData(index).swalk_time)
                        propaty = mes & mesupper & " " & pdate & "," & vbCr & vbCr & GetResourceString("NpMsgStime2") & ": " & vstr & GetResourceString("NpMinutesName2") & "   " & vbCr
                        mes = mes & GetResourceString("NpMsgStime2")

                    Case 2  ' Calorie
                        Dim vstr As String
                        If pgw.targetRange = 3 Then
                            mesupper = GetResourceString("NpMsgCalorie3")
                        Else
                            mesupper = GetResourceString("NpMsgCalorie1")
                        End If
                        vstr = String.Format("{0:#,###,##0}", grpData(index).calory)
                        propaty = mes & mesupper & pdate & "," & vbCr & vbCr & GetResourceString("NpMsgCalorie2") & ": " & vstr & GetResourceString("NpCalName") & "   " & vbCr
                        mes = mes & GetResourceString("NpMsgCalorie2")

                    Case 3  ' Distance
                        Dim vdec As Decimal
                        Dim vstr, vunit As String
                        ' Distance is stored in hundredths, so 12345 becomes 123.45. The unit
                        ' label follows the localized distance type.
                        vdec = CType((grpData(index).distance / 100), Decimal)
                        ' The alignment part ",3" pads the text to at least three characters, and
                        ' two decimals are always shown.
                        vstr = String.Format("{0,3:#,##0.00}", vdec)
                        If libLocalize.GetDistanceType() = 1 Then
                            vunit = GetResourceString("NpDistanceName")
                        Else
                            vunit = GetResourceString("NpDistanceName2")
                        End If
                        If pgw.targetRange = 3 Then
                            mesupper = GetResourceString("NpMsgDistance3")
                        Else
                            mesupper = GetResourceString("NpMsgDistance1")
                        End If
                        propaty = mes & mesupper & pdate & "," & vbCr & vbCr & GetResourceString("NpMsgDistance2") & ": " & vstr & " " & vunit & "   " & vbCr
                        mes = mes & GetResourceString("NpMsgDistance2")

                    Case 4  ' Fatmuscle burn
                        Dim vdec As Decimal
                        Dim vstr As String
                        ' Fat burn is stored in tenths, so 257 becomes 25.7, shown with one
                        ' decimal.
                        vdec = CType((grpData(index).fatburn / 10), Decimal)
                        vstr = String.Format("{0,3:#,##0.0}", vdec)
                        If pgw.targetRange = 3 Then
                            mesupper = GetResourceString("NpMsgBurnedFat3")
                        Else
                            mesupper = GetResourceString("NpMsgBurnedFat1")
                        End If
                        propaty = mes & mesupper & pdate & "," & vbCr & vbCr & GetResourceString("NpMsgBurnedFat2") & ": " & vstr & GetResourceString("NpFatBurnName") & "   " & vbCr
                        mes = mes & GetResourceString("NpMsgBurnedFat2")
                End Select
                ' The timer is stopped while the modal box is open and the cursor is reset to
                ' Default. After the box closes, restarting the timer lets the next tick show the
                ' hand again only if the pointer is still over the graph.
                Timer1.Enabled = False
                panelGraph.Cursor = Cursors.Default
                System.Windows.Forms.MessageBox.Show(propaty, mes)
                Timer1.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shared by all five range buttons, so eventSender is read late-bound. Indexes 0 to 4 are
    ''' normal images and the same index plus 5 is the pressed or selected image.
    ''' </summary>
    Private Sub btnRange_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles btnRange1.MouseDown, btnRange2.MouseDown, btnRange3.MouseDown, btnRange4.MouseDown, btnRange5.MouseDown
        LastClick = eventArgs.Button
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            Exit Sub
        End If
        ' Transform image
        If eventSender.ImageIndex < 5 Then
            ' Adding 5 shows the pressed image. A button already above 4 is the selected range and
            ' is left as it is.
            eventSender.ImageIndex = eventSender.ImageIndex + 5 ' picture change
        End If
    End Sub

    ''' <summary>
    ''' When the pointer leaves, the pressed image is undone unless the button is the selected
    ''' range. Subtracting 5 recovers the button's range number because setBtnRange gives button k
    ''' either index k or k+5.
    ''' </summary>
    Private Sub btnRange_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnRange1.MouseLeave, btnRange2.MouseLeave, btnRange3.MouseLeave, btnRange4.MouseLeave, btnRange5.MouseLeave
        Dim pno As Integer
        pno = eventSender.ImageIndex
        If pno > 4 Then
            pno = pno - 5
            If pno <> pgw.targetRange Then
                eventSender.ImageIndex = pno
            End If
        End If
    End Sub

    ''' <summary>
    ''' The image index is the only way the handler learns which button was clicked. Once normalized
    ''' to 0-4 it is the range number passed to setDispInit. Clicking the current range does
    ''' nothing.
    ''' </summary>
    Private Sub btnRange_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnRange1.Click, btnRange2.Click, btnRange3.Click, btnRange4.Click, btnRange5.Click
        If LastClick = System.Windows.Forms.MouseButtons.Right Then
            Exit Sub
        End If
        Dim pno As Integer
        pno = eventSender.ImageIndex
        If pno > 4 Then
            pno = pno - 5
        End If
        If pno <> pgw.targetRange Then
            ' Myself
            setDispInit(pno)
            setRangeMessage()
            Dim mf As frmGraphMain
            mf = CType(Me.ParentForm(), frmGraphMain)
            mf.MenuControl(pgw.targetRange, pgw.targetGraph)
        End If
    End Sub

    ''' <summary>
    ''' Works the same way as the range buttons, but for the five graph types, compared against
    ''' pgw.targetGraph.
    ''' </summary>
    Private Sub btnGraph1_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles btnGraph5.MouseDown, btnGraph4.MouseDown, btnGraph3.MouseDown, btnGraph2.MouseDown, btnGraph1.MouseDown
        LastClick = eventArgs.Button
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            Exit Sub
        End If
        ' Transform image
        If eventSender.ImageIndex < 5 Then
            eventSender.ImageIndex = eventSender.ImageIndex + 5 ' picture change
        End If
    End Sub

    Private Sub btnGraph1_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnGraph5.MouseLeave, btnGraph4.MouseLeave, btnGraph3.MouseLeave, btnGraph2.MouseLeave, btnGraph1.MouseLeave
        Dim pno As Integer
        pno = eventSender.ImageIndex
        If pno > 4 Then
            pno = pno - 5
            If pno <> pgw.targetGraph Then
                eventSender.ImageIndex = pno
            End If
        End If
    End Sub

    ''' <summary>
    ''' Changing the graph type keeps the range. setBtnGraph stores the new type in pgw.targetGraph
    ''' before the title and graph are redrawn, and before the parent reads it in MenuControl.
    ''' </summary>
    Private Sub btnGraph1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnGraph5.Click, btnGraph4.Click, btnGraph3.Click, btnGraph2.Click, btnGraph1.Click
        ' Change Graph Type.
        If LastClick = System.Windows.Forms.MouseButtons.Right Then
            Exit Sub
        End If
        Dim pno As Integer
        pno = eventSender.ImageIndex
        If pno > 4 Then
            pno = pno - 5
        End If
        If pno <> pgw.targetGraph Then
            ' Myself
            setBtnGraph(pno)
            ' Graph titles are numbered from 1 because title 0 belongs to the day range (see
            ' setDispInit).
            setGraphTitle(pno + 1)
            RefreshGraph()
            Dim mf As frmGraphMain
            mf = CType(Me.ParentForm(), frmGraphMain)
            mf.MenuControl(pgw.targetRange, pgw.targetGraph)
        End If
    End Sub

    ''' <summary>
    ''' The move buttons use image 0 for normal and 2 for pressed. Any other index is left untouched
    ''' both here and when the pointer leaves.
    ''' </summary>
    Private Sub btnMove_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles btnPre.MouseDown, btnNext.MouseDown, btnMostRecent.MouseDown
        LastClick = eventArgs.Button
        If eventArgs.Button = System.Windows.Forms.MouseButtons.Right Then
            Exit Sub
        End If
        ' Transform image
        If eventSender.ImageIndex = 0 Then
            eventSender.ImageIndex = 2
        End If
    End Sub

    Private Sub btnMove_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnPre.MouseLeave, btnNext.MouseLeave, btnMostRecent.MouseLeave
        If eventSender.ImageIndex = 2 Then
            eventSender.ImageIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' Previous, next and most-recent navigation are handled by MovePreviousPoint, MoveNextPoint
    ''' and MoveLastestPoint. Right-button clicks are ignored.
    ''' </summary>
    Private Sub btnPrev_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnPre.Click
        If LastClick = System.Windows.Forms.MouseButtons.Right Then
            Exit Sub
        End If
        MovePreviousPoint()
    End Sub

    Private Sub btnNext_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnNext.Click
        If LastClick = System.Windows.Forms.MouseButtons.Right Then
            Exit Sub
        End If
        MoveNextPoint()
    End Sub

    Private Sub btnNew_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnMostRecent.Click
        If LastClick = System.Windows.Forms.MouseButtons.Right Then
            Exit Sub
        End If
        MoveLastestPoint()
    End Sub

    ''' <summary>
    ''' Called by the menu. The graph type is applied only for ranges 1 to 3, and for ranges 0 and 4
    ''' the stored type is kept. Nothing happens when both range and type already match. Unlike the
    ''' button handlers, it rebuilds the menu with MenuInit instead of calling MenuControl.
    ''' </summary>
    Public Sub changeGraph(ByVal grange As Integer, ByVal gtype As Integer)
        ' Range change Call From Menu
        If (grange <> pgw.targetRange) Or (gtype <> pgw.targetGraph) Then
            If (grange = 1) Or (grange = 2) Or (grange = 3) Then
                pgw.targetGraph = gtype
            End If
            setDispInit(grange)
            setRangeMessage()
            MenuInit()
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the display for range no. SetGraphConf runs before setBtnRange writes no into
    ''' pgw.targetRange, so it receives pgw with the previous range still set.
    ''' </summary>
    Private Sub setDispInit(ByVal no As Integer)
        ' The timer stays off for range 4, and targetRect is left unchanged there. Ranges 0 to 3
        ' recompute targetRect and turn the timer back on. GetGraphRect reads the display mode
        ' that SetGraphConf last set, which the combined view sets to its own.
        Timer1.Enabled = False
        Call SetGraphConf(pgw, walkListData)
        setBtnRange(no)
        ' Panel visibility has to follow the range: ranges 0 to 3 show the graph panel and range 4
        ' shows the total panel instead.
        setPanelDisp(no)
        If no = 1 Or no = 2 Or no = 3 Then
            ' Range no>=1
            If no = 3 Then
                ' The axis maximum comes from monthly totals in the year view and from daily
                ' totals in the week and month views. Either way it is stored in the shared
                ' dataMax.
                Call GetMonthMax(dataMax)
            Else
                Call GetDayMax(dataMax)
            End If
            ' Passing the stored type back through setBtnGraph redraws the graph buttons for the
            ' new range without changing the type.
            Call setBtnGraph(pgw.targetGraph)

            setReportBgRange(no)
            Call setGraphTitle(pgw.targetGraph + 1)
            Call setGraphUnit(no)
            ' The event-mark level is shown only for the day range.
            lvlEvent.Visible = False
            ' The new range is already in pgw.targetRange at this point, so the clickable area
            ' matches the graph that is about to be drawn.
            targetRect = GetGraphRect(pgw.targetRange)
            Timer1.Enabled = True
        ElseIf no = 0 Then
            ' Range no == 0
            Call GetDayTimeMax(dataMax)
            Call setGraphTitle(0)
            Call setGraphUnit(0)
            lvlEvent.Visible = True
            targetRect = GetGraphRect(pgw.targetRange)
            Timer1.Enabled = True
        End If
        ' This runs for every range, including 4, where the timer stays off and targetRect is left
        ' unchanged.
        Call RefreshGraph()
    End Sub

    ''' <summary>
    ''' pano says whether each panel is visible for range no (nonzero means visible). Panels are
    ''' indexed 0 Daily, 1 Weekly, 2 Total and 3 Graph. ano only sets the order of the updates.
    ''' </summary>
    Private Sub setPanelDisp(ByVal no As Integer)
        Dim pos As Integer
        ' Panel Disp set
        Dim pano(4, 0 To 3) As Integer
        ' Resulting visibility: range 0 shows Daily and Graph, ranges 1 to 3 show Weekly and
        ' Graph, and range 4 shows only Total.
        pano(0, 0) = -1 : pano(0, 1) = +0 : pano(0, 2) = +0 : pano(0, 3) = -1
        pano(1, 0) = +0 : pano(1, 1) = -1 : pano(1, 2) = +0 : pano(1, 3) = -1
        pano(2, 0) = +0 : pano(2, 1) = -1 : pano(2, 2) = +0 : pano(2, 3) = -1
        pano(3, 0) = +0 : pano(3, 1) = -1 : pano(3, 2) = +0 : pano(3, 3) = -1
        pano(4, 0) = +0 : pano(4, 1) = +0 : pano(4, 2) = -1 : pano(4, 3) = +0
        Dim ano(4, 0 To 3) As Integer
        ' The order lists the panels that become visible before the ones being hidden. For range 4
        ' that is Total first, then Daily, Weekly and Graph.
        ano(0, 0) = +0 : ano(0, 1) = +3 : ano(0, 2) = +1 : ano(0, 3) = 2
        ano(1, 0) = +1 : ano(1, 1) = +3 : ano(1, 2) = +0 : ano(1, 3) = 2
        ano(2, 0) = +1 : ano(2, 1) = +3 : ano(2, 2) = +0 : ano(2, 3) = 2
        ano(3, 0) = +1 : ano(3, 1) = +3 : ano(3, 2) = +0 : ano(3, 3) = 2
        ano(4, 0) = +2 : ano(4, 1) = +0 : ano(4, 2) = +1 : ano(4, 3) = 3
        For pos = 0 To 3
            ' The Case picks the panel by the ano entry, but each panel reads its own fixed pano
            ' column, so the result does not depend on the order.
            Select Case ano(no, pos)
                Case 0  ' Daily
                    panelDaily.Visible = (pano(no, 0) <> 0)
                Case 1
                    panelWeekly.Visible = (pano(no, 1) <> 0)
                Case 2
                    panelTotal.Visible = (pano(no, 2) <> 0)
                Case 3
                    panelGraph.Visible = (pano(no, 3) <> 0)
            End Select
        Next pos
    End Sub

    ''' <summary>
    ''' Stores the range in pgw.targetRange and gives the selected button index no+5 and the others
    ''' their own index k. Later handlers recover a button's range number from this. The selected
    ''' button gets the default cursor because clicking it again does nothing.
    ''' </summary>
    Private Sub setBtnRange(ByVal no As Integer)
        ' Range button Set
        Dim pano(4, 0 To 4) As Integer
        pano(0, 0) = 5 : pano(0, 1) = 1 : pano(0, 2) = 2 : pano(0, 3) = 3 : pano(0, 4) = 4
        pano(1, 0) = 0 : pano(1, 1) = 6 : pano(1, 2) = 2 : pano(1, 3) = 3 : pano(1, 4) = 4
        pano(2, 0) = 0 : pano(2, 1) = 1 : pano(2, 2) = 7 : pano(2, 3) = 3 : pano(2, 4) = 4
        pano(3, 0) = 0 : pano(3, 1) = 1 : pano(3, 2) = 2 : pano(3, 3) = 8 : pano(3, 4) = 4
        pano(4, 0) = 0 : pano(4, 1) = 1 : pano(4, 2) = 2 : pano(4, 3) = 3 : pano(4, 4) = 9
        pgw.targetRange = no
        btnRange1.ImageIndex = pano(no, 0)
        btnRange2.ImageIndex = pano(no, 1)
        btnRange3.ImageIndex = pano(no, 2)
        btnRange4.ImageIndex = pano(no, 3)
        btnRange5.ImageIndex = pano(no, 4)

        If btnRange1.ImageIndex > 4 Then
            btnRange1.Cursor = Cursors.Default
        Else
            btnRange1.Cursor = Cursors.Hand
        End If
        If btnRange2.ImageIndex > 4 Then
            btnRange2.Cursor = Cursors.Default
        Else
            btnRange2.Cursor = Cursors.Hand
        End If
        If btnRange3.ImageIndex > 4 Then
            btnRange3.Cursor = Cursors.Default
        Else
            btnRange3.Cursor = Cursors.Hand
        End If
        If btnRange4.ImageIndex > 4 Then
            btnRange4.Cursor = Cursors.Default
        Else
            btnRange4.Cursor = Cursors.Hand
        End If
        If btnRange5.ImageIndex > 4 Then
            btnRange5.Cursor = Cursors.Default
        Else
            btnRange5.Cursor = Cursors.Hand
        End If

        ' The range-name label's image index is the range number itself.
        lblRangeName.ImageIndex = pgw.targetRange
    End Sub

    ''' <summary>
    ''' Follows the same scheme as setBtnRange, but for the graph buttons and pgw.targetGraph. The
    ''' selected type's button gets index no+5 and the default cursor, and the others show their own
    ''' index with a hand cursor.
    ''' </summary>
    Private Sub setBtnGraph(ByVal no As Integer)
        ' Graph button Set
        Dim pano(4, 0 To 4) As Integer
        pano(0, 0) = 5 : pano(0, 1) = 1 : pano(0, 2) = 2 : pano(0, 3) = 3 : pano(0, 4) = 4
        pano(1, 0) = 0 : pano(1, 1) = 6 : pano(1, 2) = 2 : pano(1, 3) = 3 : pano(1, 4) = 4
        pano(2, 0) = 0 : pano(2, 1) = 1 : pano(2, 2) = 7 : pano(2, 3) = 3 : pano(2, 4) = 4
        pano(3, 0) = 0 : pano(3, 1) = 1 : pano(3, 2) = 2 : pano(3, 3) = 8 : pano(3, 4) = 4
        pano(4, 0) = 0 : pano(4, 1) = 1 : pano(4, 2) = 2 : pano(4, 3) = 3 : pano(4, 4) = 9
        pgw.targetGraph = no
        btnGraph1.ImageIndex = pano(no, 0)
        btnGraph2.ImageIndex = pano(no, 1)
        btnGraph3.ImageIndex = pano(no, 2)
        btnGraph4.ImageIndex = pano(no, 3)
        btnGraph5.ImageIndex = pano(no, 4)

        If btnGraph1.ImageIndex > 4 Then
            btnGraph1.Cursor = Cursors.Default
        Else
            btnGraph1.Cursor = Cursors.Hand
        End If
        If btnGraph2.ImageIndex > 4 Then
            btnGraph2.Cursor = Cursors.Default
        Else
            btnGraph2.Cursor = Cursors.Hand
        End If
        If btnGraph3.ImageIndex > 4 Then
            btnGraph3.Cursor = Cursors.Default
        Else
            btnGraph3.Cursor = Cursors.Hand
        End If
        If btnGraph4.ImageIndex > 4 Then
            btnGraph4.Cursor = Cursors.Default
        Else
            btnGraph4.Cursor = Cursors.Hand
        End If
        If btnGraph5.ImageIndex > 4 Then
            btnGraph5.Cursor = Cursors.Default
        Else
            btnGraph5.Cursor = Cursors.Hand
        End If
    End Sub

#Region "Windows Form Desginer"
#End Region
End Class
