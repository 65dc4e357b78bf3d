' Draws the walking report screens and computes the bar-graph scale. WalkList_Day, WalkList_Range
' and WalkList_Total turn each metric into a percentage of its target with calcPer and store the
' six results in the shared dispBarPer array. They then refresh the small bar panels, whose Paint
' handlers call DispBar to read those percentages back. Paint handlers route each panel to its
' drawer, and setReportBgRange picks which range panel is visible. SetGraphData scans grpData for
' the largest value of the chosen metric, stores it in dataMax, and sets pgw.graphScaleMax from a
' fixed list of scale steps.
Partial Public Class frmGraphNP
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows or hides the three range report panels for report mode no, which must be 0 to 4 or the
    ''' array reads throw. A panel is visible only when its ReportBgIndex entry is non-zero. Mode 1
    ''' shows reportBG1 alone, mode 2 reportBG2, mode 3 reportBG3, and modes 0 and 4 hide all three.
    ''' </summary>
    Private Sub setReportBgRange(ByVal no As Integer)
        ' Row no, column k holds -1 when panel k+1 should be visible and 0 when it should be
        ' hidden.
        Dim ReportBgIndex(,) As Integer = New Integer(,) {{0, 0, 0}, {-1, 0, 0}, {0, -1, 0}, {0, 0, -1}, {0, 0, 0}}
        ' Each row is an ordering of 0, 1 and 2, so the loop sets every panel exactly once. The
        ' ordering only changes which panel is set first.
        Dim ReportBgArry(,) As Integer = New Integer(,) {{0, 1, 2}, {0, 1, 2}, {1, 0, 2}, {2, 0, 1}, {0, 1, 2}}

        For i As Integer = 0 To 2
            Select Case ReportBgArry(no, i)
                Case 0
                    reportBG1.Visible = (ReportBgIndex(no, 0) <> 0)
                Case 1
                    reportBG2.Visible = (ReportBgIndex(no, 1) <> 0)
                Case 2
                    reportBG3.Visible = (ReportBgIndex(no, 2) <> 0)
            End Select
        Next
    End Sub

    ''' <summary>
    ''' Sets the image and cursor of the previous, next and most-recent buttons from CheckPrevPoint
    ''' and CheckNextPoint.
    ''' </summary>
    Private Sub setBtnMove(ByVal no As Integer)

        ' Mode 4 hides all three navigation buttons and skips both checks.
        If no = 4 Then
            btnPre.Visible = False
            btnNext.Visible = False
            btnMostRecent.Visible = False
            Return
        End If

        Dim btPre As Integer
        Dim btNext As Integer
        Dim btMost As Integer

        ' A zero result gives image 3 and the default cursor. Any other result gives image 0 and
        ' the hand cursor.
        If CheckPrevPoint() = 0 Then
            btPre = 3
            btnPre.Cursor = Cursors.Default
        Else
            btPre = 0
            btnPre.Cursor = Cursors.Hand
        End If

        ' The next and most-recent buttons share one check, so they are always enabled or disabled
        ' together.
        If CheckNextPoint() = 0 Then
            btNext = 3
            btMost = 3
            btnNext.Cursor = Cursors.Default
            btnMostRecent.Cursor = Cursors.Default
        Else
            btNext = 0
            btMost = 0
            btnNext.Cursor = Cursors.Hand
            btnMostRecent.Cursor = Cursors.Hand
        End If

        ' The images are applied before the buttons are made visible, so a button is never shown
        ' with the old state.
        btnPre.ImageIndex = btPre
        btnNext.ImageIndex = btNext
        btnMostRecent.ImageIndex = btMost

        btnPre.Visible = True
        btnNext.Visible = True
        btnMostRecent.Visible = True

    End Sub

    ''' <summary>
    ''' Chooses the title images for graph mode no. lblGraphTitle2 always uses image no.
    ''' </summary>
    Private Sub setGraphTitle(ByVal no As Integer)
        ' When GetDistanceType returns 0, the first title uses the image six places further on, so
        ' no = 2 selects image 8. Any other result selects image 2.
        If GetDistanceType() = 0 Then
            lblGraphTitle1.ImageIndex = no + 6
        Else
            lblGraphTitle1.ImageIndex = no
        End If

        lblGraphTitle2.ImageIndex = no
    End Sub

    Private Sub setGraphUnit(ByVal no As Integer)
        lblGraphTitle3.ImageIndex = no
    End Sub


    ''' <summary>
    ''' DispNumber1 to DispNumber5 differ only in the image list passed to DispNumberGraphic, so
    ''' each report column can draw its digits in its own glyph set.
    ''' </summary>
    Sub DispNumber1(ByVal g As Graphics, ByVal dx As Integer, ByVal dy As Integer, ByVal num As Integer, ByVal len As Integer)
        Call DispNumberGraphic(g, imgNum1, dx, dy, num, len)
    End Sub

    Sub DispNumber2(ByVal g As Graphics, ByVal dx As Integer, ByVal dy As Integer, ByVal num As Integer, ByVal len As Integer)
        Call DispNumberGraphic(g, imgNum2, dx, dy, num, len)
    End Sub

    Sub DispNumber3(ByVal g As Graphics, ByVal dx As Integer, ByVal dy As Integer, ByVal num As Integer, ByVal len As Integer)
        Call DispNumberGraphic(g, imgNum3, dx, dy, num, len)
    End Sub

    Sub DispNumber4(ByVal g As Graphics, ByVal dx As Integer, ByVal dy As Integer, ByVal num As Integer, ByVal len As Integer)
        Call DispNumberGraphic(g, imgNum4, dx, dy, num, len)
    End Sub

    ''' <summary>
    ''' Uses the same imgNum4 glyphs as DispNumber4 but calls DispNumberGraphic2 and passes pnt
    ''' along. The callers here pass 2 for distance values and 1 for fat-burn values.
    ''' </summary>
    Sub DispNumber4B(ByVal g As Graphics, ByVal dx As Integer, ByVal dy As Integer, ByVal num As Integer, ByVal len As Integer, ByVal pnt As Integer)
        Call DispNumberGraphic2(g, imgNum4, dx, dy, num, len, pnt)
    End Sub

    Sub DispNumber5(ByVal g As Graphics, ByVal dx As Integer, ByVal dy As Integer, ByVal num As Integer, ByVal len As Integer)
        Call DispNumberGraphic(g, imgNum5, dx, dy, num, len)
    End Sub

    ''' <summary>
    ''' Draws bar barno from the percentage left in dispBarPer(barno), so that array must be filled
    ''' before the panel paints.
    ''' </summary>
    Private Sub DispBar(ByVal g As Graphics, ByVal barno As Integer)
        Dim str As String
        Dim bugi As Integer
        Dim bl As Integer = 0
        bugi = dispBarPer(barno)

        If bugi >= 0 Then

            ' Scales the percentage to a bar at most 80 pixels wide. 50% gives 40 pixels, and 125%
            ' gives 100, which is clamped to 80. CInt rounds half to even, so 33% gives 26.4,
            ' which becomes 26.
            bl = CInt(bugi * 80 / 100)
            If bl > 80 Then bl = 80

            ' A bar of width 0, for example at 0%, draws neither the fill nor the two end caps.
            If bl <> 0 Then
                g.InterpolationMode = Drawing2D.InterpolationMode.NearestNeighbor
                g.DrawImage(imgBar.Images.Item(barno), 8, 5, bl, 11)
                g.DrawImage(imgBarLeft.Images.Item(0), 0, 0)
                g.DrawImage(imgBarRight.Images.Item(0), 81, 0)
            End If

            ' Values above 999 draw the second right-cap image instead of the text, so at most
            ' three digits plus % are ever drawn. The cap is drawn even when bl is 0.
            If bugi > 999 Then
                g.DrawImage(imgBarRight.Images.Item(1), 81, 0)
            Else
                str = String.Format("{0}%", bugi)
                DispString(g, str, 86, 4, 0)
            End If

        Else
            ' Negative percentages show the dash text instead of a bar or a number.
            DispString(g, "---", 86, 4, 0)
        End If

    End Sub
    ''' <summary>
    ''' Draws one of three face icons by percentage: index 2 below 76, index 1 from 76 to 99, and
    ''' index 0 at 100 or more. A negative per draws nothing.
    ''' </summary>
    Sub DispFaceIcon(ByVal g As Graphics, ByVal dx As Integer, ByVal dy As Integer, ByVal per As Integer)

        Dim idx As Integer

        If per >= 0 Then

            If per < 76 Then
                idx = 2
            ElseIf per < 100 Then
                idx = 1
            Else
                idx = 0
            End If
            g.DrawImage(imgFaceIcon.Images.Item(idx), dx, dy)
        End If

    End Sub

    ''' <summary>
    ''' Draws the daily report: the actual values in one column at x 80, the targets in a column at
    ''' x 159, and a face icon per metric at x 298. The six rows sit at y offsets 0, 29, 58, 84, 111
    ''' and 137 from y 22.
    ''' </summary>
    Sub WalkList_Day(ByVal g As Graphics, ByVal wl As sWalkList)
        ' dmode is fixed at 1, so the numeric branch below always runs and the placeholder branch
        ' never does.
        Dim dmode As Integer = 1

        Dim posX1 As Integer
        Dim posX2 As Integer
        Dim posY1 As Integer
        Dim posY2 As Integer

        Dim step_per As Integer
        Dim swalk_per As Integer
        Dim swalk_time_per As Integer
        Dim calory_per As Integer
        Dim distance_per As Integer
        Dim fatburn_per As Integer

        ' The percentages are computed for all six metrics, including those whose target is 0.
        step_per = calcPer(wl.walk, wl.target_walk)
        swalk_per = calcPer(wl.swalk, wl.target_swalk)
        swalk_time_per = calcPer(wl.swalk_time, wl.target_swalk_time)
        calory_per = calcPer(wl.calory, wl.target_calory)
        distance_per = calcPer(wl.distance, wl.target_distance)
        fatburn_per = calcPer(wl.fatburn, wl.target_fatburn)

        ' The bar panels read these slots back through DispBar. Slot order matters: 0 is steps, 1
        ' is swalk, 2 is swalk_time, 3 is calory, 4 is distance and 5 is fatburn.
        dispBarPer(0) = step_per
        dispBarPer(1) = swalk_per
        dispBarPer(2) = swalk_time_per
        dispBarPer(3) = calory_per
        dispBarPer(4) = distance_per
        dispBarPer(5) = fatburn_per

        ' Refresh repaints each bar panel immediately, so the slots above must already hold this
        ' report's values.
        Me.grphBarBG11.Refresh()
        Me.grphBarBG12.Refresh()
        Me.grphBarBG13.Refresh()
        Me.grphBarBG14.Refresh()
        Me.grphBarBG15.Refresh()
        Me.grphBarBG16.Refresh()


        posX1 = 80
        posY1 = 22

        ' The first column uses a width of 7 for the actual values. The first row is drawn one
        ' pixel further left than the others.
        If dmode = 0 Then
            DispHaifun(g, imgNum1, posX1 - 1, posY1, 3)
            DispHaifun(g, imgNum5, posX1, posY1 + 29, 3)
            DispHaifun(g, imgNum4, posX1, posY1 + 58, 3)
            DispHaifun(g, imgNum4, posX1, posY1 + 84, 3)
            DispHaifun(g, imgNum4, posX1, posY1 + 111, 3)
            DispHaifun(g, imgNum4, posX1, posY1 + 137, 3)
        Else
            DispNumber1(g, posX1 - 1, posY1, wl.walk, 7)
            DispNumber5(g, posX1, posY1 + 29, wl.swalk, 7)
            DispNumber4(g, posX1, posY1 + 58, wl.swalk_time, 7)
            DispNumber4(g, posX1, posY1 + 84, wl.calory, 7)
            DispNumber4B(g, posX1, posY1 + 111, wl.distance, 7, 2)
            DispNumber4B(g, posX1, posY1 + 137, wl.fatburn, 7, 1)
        End If

        ' The face icons use their own y offsets (0, 27, 54, 80, 106, 131 from y 25) rather than
        ' the digit rows.
        posX1 = 159
        posY1 = 22
        posX2 = 298
        posY2 = 25

        ' A zero target draws the DispHaifun placeholder and no face icon. A non-zero target draws
        ' the number and an icon from that metric's percentage.
        If wl.target_walk = 0 Then
            DispHaifun(g, imgNum1, posX1 - 1, posY1, 3)
        Else
            DispNumber1(g, posX1 - 1, posY1, wl.target_walk, 7)
            DispFaceIcon(g, posX2, posY2, step_per)
        End If

        If wl.target_swalk = 0 Then
            DispHaifun(g, imgNum5, posX1, posY1 + 29, 3)
        Else
            DispNumber5(g, posX1, posY1 + 29, wl.target_swalk, 7)
            DispFaceIcon(g, posX2, posY2 + 27, swalk_per)
        End If

        If wl.target_swalk_time = 0 Then
            DispHaifun(g, imgNum4, posX1, posY1 + 58, 3)
        Else
            DispNumber4(g, posX1, posY1 + 58, wl.target_swalk_time, 7)
            DispFaceIcon(g, posX2, posY2 + 54, swalk_time_per)
        End If

        If wl.target_calory = 0 Then
            DispHaifun(g, imgNum4, posX1, posY1 + 84, 3)

        Else
            DispNumber4(g, posX1, posY1 + 84, wl.target_calory, 7)
            DispFaceIcon(g, posX2, posY2 + 80, calory_per)
        End If

        If wl.target_distance = 0 Then
            DispHaifun(g, imgNum4, posX1, posY1 + 111, 3)
        Else
            DispNumber4B(g, posX1, posY1 + 111, wl.target_distance, 7, 2)
            DispFaceIcon(g, posX2, posY2 + 106, distance_per)
        End If

        If wl.target_fatburn = 0 Then
            DispHaifun(g, imgNum4, posX1, posY1 + 137, 3)
        Else
            DispNumber4B(g, posX1, posY1 + 137, wl.target_fatburn, 7, 1)
            DispFaceIcon(g, posX2, posY2 + 131, fatburn_per)
        End If

    End Sub

    ''' <summary>
    ''' Draws the range report with three number columns: the total_ fields at x 80 with width 7,
    ''' the plain fields at x 159 with width 9, and the targets at x 239, plus face icons at x 377.
    ''' It fills dispBarPer and refreshes the grphBarBG2x panels in the same way as WalkList_Day.
    ''' </summary>
    Sub WalkList_Range(ByVal g As Graphics, ByVal wl As sWalkList)

        Dim dmode As Integer = 1

        Dim posX1 As Integer
        Dim posX2 As Integer
        Dim posY1 As Integer
        Dim posY2 As Integer

        Dim step_per As Integer
        Dim swalk_per As Integer
        Dim swalk_time_per As Integer
        Dim calory_per As Integer
        Dim distance_per As Integer
        Dim fatburn_per As Integer

        step_per = calcPer(wl.walk, wl.target_walk)
        swalk_per = calcPer(wl.swalk, wl.target_swalk)
        swalk_time_per = calcPer(wl.swalk_time, wl.target_swalk_time)
        calory_per = calcPer(wl.calory, wl.target_calory)
        distance_per = calcPer(wl.distance, wl.target_distance)
        fatburn_per = calcPer(wl.fatburn, wl.target_fatburn)

        dispBarPer(0) = step_per
        dispBarPer(1) = swalk_per
        dispBarPer(2) = swalk_time_per
        dispBarPer(3) = calory_per
        dispBarPer(4) = distance_per
        dispBarPer(5) = fatburn_per

        Me.grphBarBG21.Refresh()
        Me.grphBarBG22.Refresh()
        Me.grphBarBG23.Refresh()
        Me.grphBarBG24.Refresh()
        Me.grphBarBG25.Refresh()
        Me.grphBarBG26.Refresh()


        ' The total_ fields go in the first column. Both placeholder branches below are skipped
        ' because dmode is 1.
        posX1 = 80
        posY1 = 22

        If dmode = 0 Then
            DispHaifun(g, imgNum1, posX1 - 1, posY1, 3)
            DispHaifun(g, imgNum5, posX1, posY1 + 29, 3)
            DispHaifun(g, imgNum4, posX1, posY1 + 58, 3)
            DispHaifun(g, imgNum4, posX1, posY1 + 84, 3)
            DispHaifun(g, imgNum4, posX1, posY1 + 111, 3)
            DispHaifun(g, imgNum4, posX1, posY1 + 137, 3)
        Else
            DispNumber1(g, posX1 - 1, posY1, wl.total_walk, 7)
            DispNumber5(g, posX1, posY1 + 29, wl.total_swalk, 7)
            DispNumber4(g, posX1, posY1 + 58, wl.total_swalk_time, 7)
            DispNumber4(g, posX1, posY1 + 84, wl.total_calory, 7)
            DispNumber4B(g, posX1, posY1 + 111, wl.total_distance, 7, 2)
            DispNumber4B(g, posX1, posY1 + 137, wl.total_fatburn, 7, 1)
        End If

        ' The second column draws the plain fields with width 9, wider than the width 7 used in
        ' the daily report.
        posX1 = 159
        posY1 = 22

        If dmode = 0 Then
            DispHaifun(g, imgNum1, posX1 - 1, posY1, 3)
            DispHaifun(g, imgNum5, posX1, posY1 + 29, 3)
            DispHaifun(g, imgNum4, posX1, posY1 + 58, 3)
            DispHaifun(g, imgNum4, posX1, posY1 + 84, 3)
            DispHaifun(g, imgNum4, posX1, posY1 + 111, 3)
            DispHaifun(g, imgNum4, posX1, posY1 + 137, 3)
        Else
            DispNumber1(g, posX1 - 1, posY1, wl.walk, 9)
            DispNumber5(g, posX1, posY1 + 29, wl.swalk, 9)
            DispNumber4(g, posX1, posY1 + 58, wl.swalk_time, 9)
            DispNumber4(g, posX1, posY1 + 84, wl.calory, 9)
            DispNumber4B(g, posX1, posY1 + 111, wl.distance, 9, 2)
            DispNumber4B(g, posX1, posY1 + 137, wl.fatburn, 9, 1)
        End If

        ' The target and face-icon rows repeat the daily logic, moved right to make room for the
        ' extra column.
        posX1 = 239
        posY1 = 22
        posX2 = 377
        posY2 = 25

        If wl.target_walk = 0 Then
            DispHaifun(g, imgNum1, posX1 - 1, posY1, 3)
        Else
            DispNumber1(g, posX1 - 1, posY1, wl.target_walk, 7)
            DispFaceIcon(g, posX2, posY2, step_per)
        End If

        If wl.target_swalk = 0 Then
            DispHaifun(g, imgNum5, posX1, posY1 + 29, 3)
        Else
            DispNumber5(g, posX1, posY1 + 29, wl.target_swalk, 7)
            DispFaceIcon(g, posX2, posY2 + 27, swalk_per)
        End If

        If wl.target_swalk_time = 0 Then
            DispHaifun(g, imgNum4, posX1, posY1 + 58, 3)
        Else
            DispNumber4(g, posX1, posY1 + 58, wl.target_swalk_time, 7)
            DispFaceIcon(g, posX2, posY2 + 54, swalk_time_per)
        End If

        If wl.target_calory = 0 Then
            DispHaifun(g, imgNum4, posX1, posY1 + 84, 3)

        Else
            DispNumber4(g, posX1, posY1 + 84, wl.target_calory, 7)
            DispFaceIcon(g, posX2, posY2 + 80, calory_per)
        End If

        If wl.target_distance = 0 Then
            DispHaifun(g, imgNum4, posX1, posY1 + 111, 3)
        Else
            DispNumber4B(g, posX1, posY1 + 111, wl.target_distance, 7, 2)
            DispFaceIcon(g, posX2, posY2 + 106, distance_per)
        End If

        If wl.target_fatburn = 0 Then
            DispHaifun(g, imgNum4, posX1, posY1 + 137, 3)
        Else
            DispNumber4B(g, posX1, posY1 + 137, wl.target_fatburn, 7, 1)
            DispFaceIcon(g, posX2, posY2 + 131, fatburn_per)
        End If

    End Sub


    ''' <summary>
    ''' Draws the total report with the same three-column layout as WalkList_Range. The columns are
    ''' shifted right to x 124, 203 and 283, with icons at x 423, and both value columns use width
    ''' 9. It refreshes the grphBarBG3x panels.
    ''' </summary>
    Sub WalkList_Total(ByVal g As Graphics, ByVal wl As sWalkList)

        Dim dmode As Integer = 1

        Dim posX1 As Integer
        Dim posX2 As Integer
        Dim posY1 As Integer
        Dim posY2 As Integer

        Dim step_per As Integer
        Dim swalk_per As Integer
        Dim swalk_time_per As Integer
        Dim calory_per As Integer
        Dim distance_per As Integer
        Dim fatburn_per As Integer


        step_per = calcPer(wl.walk, wl.target_walk)
        swalk_per = calcPer(wl.swalk, wl.target_swalk)
        swalk_time_per = calcPer(wl.swalk_time, wl.target_swalk_time)
        calory_per = calcPer(wl.calory, wl.target_calory)
        distance_per = calcPer(wl.distance, wl.target_distance)
        fatburn_per = calcPer(wl.fatburn, wl.target_fatburn)

        dispBarPer(0) = step_per
        dispBarPer(1) = swalk_per
        dispBarPer(2) = swalk_time_per
        dispBarPer(3) = calory_per
        dispBarPer(4) = distance_per
        dispBarPer(5) = fatburn_per

        Me.grphBarBG31.Refresh()
        Me.grphBarBG32.Refresh()
        Me.grphBarBG33.Refresh()
        Me.grphBarBG34.Refresh()
        Me.grphBarBG35.Refresh()
        Me.grphBarBG36.Refresh()


        ' In this report the total_ fields are drawn with width 9, not 7.
        posX1 = 124
        posY1 = 22

        If dmode = 0 Then
            DispHaifun(g, imgNum1, posX1 - 1, posY1, 3)
            DispHaifun(g, imgNum5, posX1, posY1 + 29, 3)
            DispHaifun(g, imgNum4, posX1, posY1 + 58, 3)
            DispHaifun(g, imgNum4, posX1, posY1 + 84, 3)
            DispHaifun(g, imgNum4, posX1, posY1 + 111, 3)
            DispHaifun(g, imgNum4, posX1, posY1 + 137, 3)
        Else
            DispNumber1(g, posX1 - 1, posY1, wl.total_walk, 9)
            DispNumber5(g, posX1, posY1 + 29, wl.total_swalk, 9)
            DispNumber4(g, posX1, posY1 + 58, wl.total_swalk_time, 9)
            DispNumber4(g, posX1, posY1 + 84, wl.total_calory, 9)
            DispNumber4B(g, posX1, posY1 + 111, wl.total_distance, 9, 2)
            DispNumber4B(g, posX1, posY1 + 137, wl.total_fatburn, 9, 1)
        End If

        posX1 = 203
        posY1 = 22

        If dmode = 0 Then
            DispHaifun(g, imgNum1, posX1 - 1, posY1, 3)
            DispHaifun(g, imgNum5, posX1, posY1 + 29, 3)
            DispHaifun(g, imgNum4, posX1, posY1 + 58, 3)
            DispHaifun(g, imgNum4, posX1, posY1 + 84, 3)
            DispHaifun(g, imgNum4, posX1, posY1 + 111, 3)
            DispHaifun(g, imgNum4, posX1, posY1 + 137, 3)
        Else
            DispNumber1(g, posX1 - 1, posY1, wl.walk, 9)
            DispNumber5(g, posX1, posY1 + 29, wl.swalk, 9)
            DispNumber4(g, posX1, posY1 + 58, wl.swalk_time, 9)
            DispNumber4(g, posX1, posY1 + 84, wl.calory, 9)
            DispNumber4B(g, posX1, posY1 + 111, wl.distance, 9, 2)
            DispNumber4B(g, posX1, posY1 + 137, wl.fatburn, 9, 1)
        End If

        posX1 = 283
        posY1 = 22
        posX2 = 423
        posY2 = 25

        If wl.target_walk = 0 Then
            DispHaifun(g, imgNum1, posX1 - 1, posY1, 3)
        Else
            DispNumber1(g, posX1 - 1, posY1, wl.target_walk, 7)
            DispFaceIcon(g, posX2, posY2, step_per)
        End If

        If wl.target_swalk = 0 Then
            DispHaifun(g, imgNum5, posX1, posY1 + 29, 3)
        Else
            DispNumber5(g, posX1, posY1 + 29, wl.target_swalk, 7)
            DispFaceIcon(g, posX2, posY2 + 27, swalk_per)
        End If

        If wl.target_swalk_time = 0 Then
            DispHaifun(g, imgNum4, posX1, posY1 + 58, 3)
        Else
            DispNumber4(g, posX1, posY1 + 58, wl.target_swalk_time, 7)
            DispFaceIcon(g, posX2, posY2 + 54, swalk_time_per)
        End If

        If wl.target_calory = 0 Then
            DispHaifun(g, imgNum4, posX1, posY1 + 84, 3)

        Else
            DispNumber4(g, posX1, posY1 + 84, wl.target_calory, 7)
            DispFaceIcon(g, posX2, posY2 + 80, calory_per)
        End If

        If wl.target_distance = 0 Then
            DispHaifun(g, imgNum4, posX1, posY1 + 111, 3)
        Else
            DispNumber4B(g, posX1, posY1 + 111, wl.target_distance, 7, 2)
            DispFaceIcon(g, posX2, posY2 + 106, distance_per)
        End If

        If wl.target_fatburn = 0 Then
            DispHaifun(g, imgNum4, posX1, posY1 + 137, 3)
        Else
            DispNumber4B(g, posX1, posY1 + 137, wl.target_fatburn, 7, 1)
            DispFaceIcon(g, posX2, posY2 + 131, fatburn_per)
        End If

    End Sub

    ''' <summary>
    ''' Draws best-list row no (0 to 4) from walkBestListData: the date, then steps, swalk,
    ''' swalk_time and calory at fixed x offsets from 134.
    ''' </summary>
    Sub WalkList_Best1(ByVal g As Graphics, ByVal no As Integer)
        Dim wbd As sWalkDispGraph = walkBestListData(no)
        Dim posX As Integer = 134
        ' Rows are 24 pixels apart, so row 3 starts at y 114.
        Dim posY As Integer = 42 + (no * 24)
        Dim disps As String

        ' An entry with an empty wdate leaves its row blank. The date text sits two pixels below
        ' the digits so the two line up.
        If wbd.wdate <> "" Then
            disps = LocalDateFormat(wbd.wdate, "YMD")
            DispString(g, disps, posX, posY + 2, 1)
            DispNumber2(g, posX + 132, posY, wbd.walk, 9)
            DispNumber3(g, posX + 220, posY, wbd.swalk, 9)
            DispNumber4(g, posX + 320, posY, wbd.swalk_time, 9)
            DispNumber4(g, posX + 396, posY, wbd.calory, 9)

        End If

    End Sub

    ''' <summary>
    ''' Draws the distance and fat-burn columns for the same best-list row on a second panel, using
    ''' the same row spacing and the same empty-date rule as WalkList_Best1.
    ''' </summary>
    Sub WalkList_Best2(ByVal g As Graphics, ByVal no As Integer)
        Dim wbd As sWalkDispGraph = walkBestListData(no)
        Dim posX As Integer = 48
        Dim posY As Integer = 42 + (no * 24)
        If wbd.wdate <> "" Then
            DispNumber4B(g, posX, posY, wbd.distance, 9, 2)
            DispNumber4B(g, posX + 78, posY, wbd.fatburn, 9, 1)
        End If
    End Sub


    ''' <summary>
    ''' Sets pgw.graphDataCnt for the current range and sets pgw.graphScaleMax to the first scale
    ''' step above the largest value. For weekly and monthly views, that largest value also takes in
    ''' the metric's target.
    ''' </summary>
    Sub SetGraphData()

        Dim tval As Integer
        Dim max_val As Integer
        Dim gr_tno As Integer
        Dim max_List(4) As Integer
        Dim gr_maxList(26) As Integer
        Dim gr_DspMax As Integer

        Dim tmpDate As Date


        ' Slot counts per targetRange: 0 gives 24, 1 gives 7, 3 gives 12 and 4 gives 0. With range
        ' 4 the scan loop does not run, so the maximum stays 0.
        max_List(0) = 24
        max_List(1) = 7
        max_List(2) = 31
        max_List(3) = 12
        max_List(4) = 0

        ' The scale steps rise strictly, and the loop at the end relies on that order.
        gr_maxList(0) = 50
        gr_maxList(1) = 100
        gr_maxList(2) = 150
        gr_maxList(3) = 250
        gr_maxList(4) = 500
        gr_maxList(5) = 2500
        gr_maxList(6) = 5000
        gr_maxList(7) = 7500
        gr_maxList(8) = 10000
        gr_maxList(9) = 15000
        gr_maxList(10) = 20000
        gr_maxList(11) = 25000
        gr_maxList(12) = 50000
        gr_maxList(13) = 100000
        gr_maxList(14) = 150000
        gr_maxList(15) = 200000
        gr_maxList(16) = 250000
        gr_maxList(17) = 300000
        gr_maxList(18) = 500000
        gr_maxList(19) = 750000
        gr_maxList(20) = 1000000
        gr_maxList(21) = 1500000
        gr_maxList(22) = 2000000
        gr_maxList(23) = 2500000
        gr_maxList(24) = 5000000
        gr_maxList(25) = 10000000
        gr_maxList(26) = 15000000

        max_List(0) = 24
        max_List(1) = 7
        max_List(2) = 31
        max_List(3) = 12
        max_List(4) = 0


        max_val = 0
        tval = 0

        ' The daily range always graphs metric 0 (walk), whatever pgw.targetGraph holds.
        If pgw.targetRange = 0 Then
            gr_tno = 0
        Else
            gr_tno = pgw.targetGraph
        End If


        ' Day 0 of the next month is the last day of the current month. In a leap-year February
        ' this gives 29 slots, and in April it gives 30.
        If pgw.targetRange = 2 Then
            tmpDate = DateSerial(Year(pgw.curDate), Month(pgw.curDate) + 1, 0)
            pgw.graphDataCnt = tmpDate.Day
        Else
            pgw.graphDataCnt = max_List(pgw.targetRange)
        End If

        ' grpData must hold at least graphDataCnt entries. Because max_val starts at 0, negative
        ' values never raise it.
        For i As Integer = 0 To pgw.graphDataCnt - 1

            Select Case gr_tno
                Case 0
                    tval = grpData(i).walk
                Case 1
                    tval = grpData(i).swalk_time
                Case 2
                    tval = grpData(i).calory
                Case 3
                    tval = grpData(i).distance
                Case 4
                    tval = grpData(i).fatburn
            End Select

            ' The maximum of the selected metric for the visible slots is written back to its
            ' field in dataMax below.
            If max_val < tval Then
                max_val = tval
            End If
        Next i

        ' Metrics 0 to 4 map to walk, swalk_time, calory, distance and fatburn. There is no swalk
        ' case here.
        Select Case gr_tno
            Case 0
                dataMax.walk = max_val
            Case 1
                dataMax.swalk_time = max_val
            Case 2
                dataMax.calory = max_val
            Case 3
                dataMax.distance = max_val
            Case 4
                dataMax.fatburn = max_val
        End Select


        ' For weekly and monthly views the scale must reach the target too. With a data maximum of
        ' 6000 and a target of 8000, the scale is chosen for 8000.
        If pgw.targetRange = 1 Or pgw.targetRange = 2 Then
            Select Case gr_tno
                Case 0
                    If dataMax.walk >= walkListData.target_walk Then
                        max_val = dataMax.walk
                    Else
                        max_val = walkListData.target_walk
                    End If
                Case 1
                    If dataMax.swalk_time >= walkListData.target_swalk_time Then
                        max_val = dataMax.swalk_time
                    Else
                        max_val = walkListData.target_swalk_time
                    End If
                Case 2
                    If dataMax.calory >= walkListData.target_calory Then
                        max_val = dataMax.calory
                    Else
                        max_val = walkListData.target_calory
                    End If
                Case 3
                    If dataMax.distance >= walkListData.target_distance Then
                        max_val = dataMax.distance
                    Else
                        max_val = walkListData.target_distance
                    End If
                Case 4
                    If dataMax.fatburn >= walkListData.target_fatburn Then
                        max_val = dataMax.fatburn
                    Else
                        max_val = walkListData.target_fatburn
                    End If
            End Select
        Else
            ' Daily, yearly and total views scale to the data maximum alone.
            Select Case gr_tno
                Case 0
                    max_val = dataMax.walk
                Case 1
                    max_val = dataMax.swalk_time
                Case 2
                    max_val = dataMax.calory
                Case 3
                    max_val = dataMax.distance
                Case 4
                    max_val = dataMax.fatburn

            End Select
        End If



        ' Takes the first step strictly greater than max_val: 12000 gives 15000, and 10000 also
        ' gives 15000. If max_val is 15000000 or more, no step matches and graphScaleMax keeps its
        ' earlier value.
        For gr_DspMax = 0 To 26

            If gr_maxList(gr_DspMax) > max_val Then
                pgw.graphScaleMax = gr_maxList(gr_DspMax)
                Exit For
            End If
        Next gr_DspMax

    End Sub

    ''' <summary>
    ''' Puts the range description from getRangeText on lblMessage. It always returns Nothing.
    ''' </summary>
    Function setRangeMessage() As Object

        lblMessage.Text = getRangeText()

        Return Nothing
    End Function

    ''' <summary>
    ''' Builds the range caption for pgw.targetRange by joining a resource prefix to dates passed
    ''' through LocalDateFormat. A targetRange outside 0 to 4 returns Nothing.
    ''' </summary>
    Private Function getRangeText() As Object

        Dim tmpStr As String
        Dim tmpDate1 As Date
        Dim tmpDate2 As Date

        ' With no records, the no-record text replaces any range caption.
        If pgw.npalldatacnt = 0 Then
            getRangeText = GetResourceString("NpNoRecordTitle")
            Return getRangeText
        End If

        Select Case pgw.targetRange

            Case 0  'daily
                tmpStr = GetResourceString("NpDailyRangeMsg")
                getRangeText = tmpStr & LocalDateFormat(pgw.curDate.ToString("yyyy/MM/dd"), "YMD")
            Case 1  'weekly
                tmpStr = GetResourceString("NpWeeklyRangeMsg")
                ' Finds the latest day on or before curDate whose DayOfWeek equals start_dayweek.
                ' With start_dayweek 1 and a Sunday (0), this gives 1 - 0 - 7 = -6 days. With a
                ' Wednesday (3), it gives 1 - 3 = -2 days.
                If pgw.start_dayweek > pgw.curDate.DayOfWeek Then
                    tmpDate1 = pgw.curDate.AddDays(pgw.start_dayweek - pgw.curDate.DayOfWeek - 7)
                Else
                    tmpDate1 = pgw.curDate.AddDays(pgw.start_dayweek - pgw.curDate.DayOfWeek)
                End If

                ' The week always spans seven days, so the end date is the start plus six.
                tmpDate2 = tmpDate1.AddDays(6)
                getRangeText = tmpStr & LocalDateFormat(tmpDate1.ToString("yyyy/MM/dd"), "YMD") & " - " & LocalDateFormat(tmpDate2.ToString("yyyy/MM/dd"), "YMD")

            Case 2  'monthly
                tmpStr = GetResourceString("NpMonthlyRangeMsg")
                getRangeText = tmpStr & LocalDateFormat(pgw.curDate.ToString("yyyy/MM/dd"), "YM")

            Case 3  'yearly
                tmpStr = GetResourceString("NpYearlyRangeMsg")
                getRangeText = tmpStr & LocalDateFormat(pgw.curDate.ToString("yyyy/MM/dd"), "Y")

            Case 4  'total
                tmpStr = GetResourceString("NpTotalRangeMsg")
                ' The total range uses the data start and end dates instead of curDate.
                getRangeText = tmpStr & LocalDateFormat(pgw.dataStartDate.ToString("yyyy/MM/dd"), "YMD") & " - " & LocalDateFormat(pgw.dataEndDate.ToString("yyyy/MM/dd"), "YMD")

        End Select

    End Function

    ''' <summary>
    ''' Recomputes the graph configuration on every paint, before the background and bars are drawn.
    ''' The bars are drawn last so they sit over the background.
    ''' </summary>
    Private Sub panelGraph_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles panelGraph.Paint
        Dim g As Graphics = e.Graphics
        Call SetGraphConf(pgw, walkListData)
        DispVGraphBG(g, pgw)
        Call DispBarGraph(g, pgw.targetRange, grpData)
    End Sub

    ''' <summary>
    ''' The daily report panel draws its values over its own background on every paint.
    ''' </summary>
    Private Sub reportDailyBG1_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles reportDailyBG1.Paint

        Call WalkList_Day(e.Graphics, walkListData)

    End Sub

    ''' <summary>
    ''' One handler serves all three range panels, so each draws the same report. setReportBgRange
    ''' decides which of them is visible.
    ''' </summary>
    Private Sub graphRange_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles reportBG3.Paint, reportBG2.Paint, reportBG1.Paint
        Call WalkList_Range(e.Graphics, walkListData)

    End Sub

    Private Sub graphTotal_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles reportTotalBG.Paint

        Call WalkList_Total(e.Graphics, walkListData)

    End Sub

    ''' <summary>
    ''' Draws best-list rows 0 to 4, so walkBestListData needs at least five entries.
    ''' </summary>
    Private Sub graphBest1_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles reportTop5BG1.Paint

        WalkList_Best1(e.Graphics, 0)
        WalkList_Best1(e.Graphics, 1)
        WalkList_Best1(e.Graphics, 2)
        WalkList_Best1(e.Graphics, 3)
        WalkList_Best1(e.Graphics, 4)
    End Sub

    Private Sub graphBest2_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles reportTop5BG2.Paint

        WalkList_Best2(e.Graphics, 0)
        WalkList_Best2(e.Graphics, 1)
        WalkList_Best2(e.Graphics, 2)
        WalkList_Best2(e.Graphics, 3)
        WalkList_Best2(e.Graphics, 4)

    End Sub

    ''' <summary>
    ''' Bar panel 1 of each of the three report layouts draws slot 0 of dispBarPer, the steps
    ''' percentage.
    ''' </summary>
    Private Sub graphBarBG1_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles grphBarBG11.Paint, grphBarBG21.Paint, grphBarBG31.Paint

        Call DispBar(e.Graphics, 0)
    End Sub

    ''' <summary>
    ''' Bar panel 2 of each layout draws slot 1 of dispBarPer, the swalk percentage.
    ''' </summary>
    Private Sub graphBarBG2_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles grphBarBG12.Paint, grphBarBG22.Paint, grphBarBG32.Paint

        Call DispBar(e.Graphics, 1)

    End Sub
End Class
