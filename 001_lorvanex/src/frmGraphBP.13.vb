Partial Public Class frmGraphBP
    Inherits System.Windows.Forms.Form

    '----------------------------------------------------------------------------------------
    '　グラフを全て再描画する
    '----------------------------------------------------------------------------------------
    Private Sub PictureBoxMinBPScale_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBoxMinBPScale.Paint
        ' gr only points at the Graphics object the paint event supplies. The handler disposes
        ' just the pen it creates, never gr.
        Dim gr As System.Drawing.Graphics
        ' After rounding, perpoint equals max / 2. It is the count at which a bar top switches
        ' from the lower half of the scale to the upper half, and it is the divisor in every top
        ' formula. With max 30 it is 15.
        Dim perpoint As Single
        ' max gets its value from the BpGetHindoMaxValue call further down. If that call leaves it
        ' at 0, the zero branch writes the default labels and leaves. Math.Ceiling returns a
        ' Double, which is converted back to Integer when assigned to max.
        Dim max As Integer
        ' Each timebase holds the y of one bar's top edge. In GDI+ y grows downward, so a smaller
        ' timebase means a taller bar. All eight start at 0 until a flag branch assigns them.
        Dim timebase1, timebase2, timebase3, timebase4, timebase5, timebase6, timebase7, timebase8 As Single
        ' hbase, vbase and the two lengths must stay consistent. hdif must equal vbase minus hbase
        ' and vlen must equal maxx minus vbase, or the two halves of a bar mapping stop meeting at
        ' y 112.
        Dim cwidth, hdif, hbase, vbase, vlen As Single
        ' x centres of the eight bars, 16 px apart.
        Dim ov1 As Single = 8
        Dim ov2 As Single = 24
        Dim ov3 As Single = 40
        Dim ov4 As Single = 56
        Dim ov5 As Single = 72
        Dim ov6 As Single = 88
        Dim ov7 As Single = 104
        ' With the 13-wide pen each bar covers 6.5 px either side of its centre. The first bar
        ' spans x 1.5 to 14.5, the last 113.5 to 126.5, so all eight cover x 1.5 to 126.5.
        Dim ov8 As Single = 120
        ' One pen draws all eight bars. The flag branches change only its Color; its width stays
        ' 13.
        Dim drawcolor As Pen

        ' Pen width passed below is also 13.
        cwidth = 13
        ' hbase is the y a bar top reaches when its count equals max, which is the tallest bar the
        ' scale shows.
        hbase = 20
        ' vbase is the y where the two halves of the scale join. The lower half spans 88 px (112
        ' to 200) and the upper half 92 px (20 to 112). A count in the top half therefore moves
        ' slightly further per unit than one in the bottom half.
        vbase = 112
        ' hdif is the pixel height of the upper half: vbase 112 minus hbase 20 gives 92.
        hdif = 92
        ' vlen is the pixel height of the lower half: maxx 200 minus vbase 112 gives 88.
        vlen = 88

        ' Used as the bottom y of every bar in the DrawLine calls below, not as an x limit.
        Dim maxx As Single
        '横方向の最大ドットを定義する。
        maxx = 200

        '描画色を指定
        drawcolor = New Pen(Color.LightGreen, 13)

        'グラフィックオブジェクトの作成
        gr = e.Graphics

        'データが１件もないときは、ここで終了
        If pgw.bpalldatacnt = 0 Then
            ' Leaving here happens before the panel check, so the scale labels keep whatever text
            ' they had from the last paint.
            drawcolor.Dispose()
            Exit Sub
        End If

        '棒グラフの書込
        If (panelHindo.Visible = True) Then
            ' max is read right after this call. The pulse handler makes the same call with the
            ' same argument, so both scales take the same maximum.
            Call BpGetHindoMaxValue(max)

            ' Stopping here also keeps perpoint from being 0, since every bar formula below
            ' divides by it. Nothing is drawn for this case.
            If (max = 0) Then
                '最大データが0の場合、目盛に05, 10をセットして終了
                lbl_hb_MinBPY2.Text = 10
                ' Text takes a String, so these Integer literals are converted to "10" and "5".
                ' They are the same two labels the normal path fills with max and max / 2, so an
                ' empty scale reads 10 over 5.
                lbl_hb_MinBPY1.Text = 5
                ' Every early exit disposes the pen first, because Exit Sub skips the Dispose at
                ' the end of the handler.
                drawcolor.Dispose()
                Exit Sub
            End If

            ' Rounds the maximum up to the next multiple of 10 so the scale ends on a round
            ' number. For example, 23 becomes Ceiling(2.3) * 10 = 30, while 40 is left as is.
            If (max Mod 10 <> 0) Then
                ' Dividing by 10.0 forces floating division, so Ceiling sees 2.3 and not a
                ' truncated 2. The product is a whole multiple of 10, so the conversion back to
                ' Integer loses nothing.
                max = Math.Ceiling(max / 10.0) * 10
            End If

            '目盛の表示
            lbl_hb_MinBPY2.Text = max
            ' max is now a multiple of 10, so max / 2 is whole (30 gives 15) and the middle label
            ' shows no fraction. The bar formulas below depend on perpoint being exactly this
            ' half, so the middle label marks where the two halves of the scale meet.
            lbl_hb_MinBPY1.Text = max / 2

            'maxYの設定
            perpoint = max - (max / 2)  '最小血圧の上端は、ここまでの単位に対して1点


            ' Flag 3 is the all-readings view in LightGreen; 0 is morning, 1 noon, 2 night and 4
            ' average. For any other value no branch runs, every timebase stays 0, and all eight
            ' bars are drawn full height from 0 to 200 in the pen's starting LightGreen.
            If (BpGraphTimeZoneFlg = 3) Then
                '色の選択
                drawcolor.Color = Color.LightGreen

                ' Each count maps to a bar top y in two halves that meet at y 112 when the count
                ' equals perpoint. Below perpoint the bar top runs from y 200 (count 0) up to 112.
                ' At or above perpoint it runs from 112 up to 20 (count = max). With max 30 and
                ' perpoint 15, a count of 6 gives 112 + 9 * 88 / 15 = 164.8.
                If (modBpDefine.BPAllLowCnt1 < perpoint) Then
                    ' A count greater than max would give a top above y 20; with max 30, a count
                    ' of 33 gives 20 + (-3) * 92 / 15 = 1.6. The bars stay inside 20 to 200 only
                    ' while each count lies between 0 and max.
                    timebase1 = vbase + ((max / 2) - modBpDefine.BPAllLowCnt1) * vlen / perpoint
                Else
                    ' Upper half: count 15 gives 20 + 15 * 92 / 15 = 112, which matches the
                    ' lower-half formula there. Count 24 gives 20 + 6 * 92 / 15 = 56.8, and count
                    ' 30 gives 20.
                    timebase1 = hbase + (max - modBpDefine.BPAllLowCnt1) * hdif / perpoint
                End If

                ' The test is strict, so a count exactly equal to perpoint takes the upper-half
                ' formula. That formula also lands on y 112, so the switch makes no jump.
                If (modBpDefine.BPAllLowCnt2 < perpoint) Then
                    ' With max 10 and perpoint 5, a count of 1 gives 112 + (5 - 1) * 88 / 5 =
                    ' 182.4, a bar 17.6 px tall.
                    timebase2 = vbase + ((max / 2) - modBpDefine.BPAllLowCnt2) * vlen / perpoint
                Else
                    ' With max 10 and perpoint 5, a count of 7 gives 20 + (10 - 7) * 92 / 5 =
                    ' 75.2.
                    timebase2 = hbase + (max - modBpDefine.BPAllLowCnt2) * hdif / perpoint
                End If

                ' The digit in each count name ties it to one bar. Count 3 sets timebase3, and
                ' that top is drawn at ov3, x 40.
                If (modBpDefine.BPAllLowCnt3 < perpoint) Then
                    timebase3 = vbase + ((max / 2) - modBpDefine.BPAllLowCnt3) * vlen / perpoint
                Else
                    timebase3 = hbase + (max - modBpDefine.BPAllLowCnt3) * hdif / perpoint
                End If

                ' Only one branch of the flag chain runs per paint, so in a matched branch each
                ' timebase is assigned exactly once.
                If (modBpDefine.BPAllLowCnt4 < perpoint) Then
                    timebase4 = vbase + ((max / 2) - modBpDefine.BPAllLowCnt4) * vlen / perpoint
                Else
                    timebase4 = hbase + (max - modBpDefine.BPAllLowCnt4) * hdif / perpoint
                End If

                ' With max 20 and perpoint 10, a count of 3 gives 112 + 7 * 88 / 10 = 173.6.
                If (modBpDefine.BPAllLowCnt5 < perpoint) Then
                    timebase5 = vbase + ((max / 2) - modBpDefine.BPAllLowCnt5) * vlen / perpoint
                Else
                    ' With max 20 and perpoint 10, a count of 12 gives 20 + 8 * 92 / 10 = 93.6.
                    timebase5 = hbase + (max - modBpDefine.BPAllLowCnt5) * hdif / perpoint
                End If

                ' In VB, max / 2 is a Double division. Because max is even here, it is exact, and
                ' the lower formula meets the upper one at perpoint.
                If (modBpDefine.BPAllLowCnt6 < perpoint) Then
                    timebase6 = vbase + ((max / 2) - modBpDefine.BPAllLowCnt6) * vlen / perpoint
                Else
                    timebase6 = hbase + (max - modBpDefine.BPAllLowCnt6) * hdif / perpoint
                End If

                ' Bar 7 is drawn at x 104.
                If (modBpDefine.BPAllLowCnt7 < perpoint) Then
                    timebase7 = vbase + ((max / 2) - modBpDefine.BPAllLowCnt7) * vlen / perpoint
                Else
                    timebase7 = hbase + (max - modBpDefine.BPAllLowCnt7) * hdif / perpoint
                End If

                ' Bar 8 is the last bar, centred at x 120.
                If (modBpDefine.BPAllLowCnt8 < perpoint) Then
                    timebase8 = vbase + ((max / 2) - modBpDefine.BPAllLowCnt8) * vlen / perpoint
                Else
                    ' Each count above perpoint moves the top 92 / perpoint px, and each count
                    ' below moves it 88 / perpoint px. With perpoint 10 that is 9.2 against 8.8 px
                    ' per count.
                    timebase8 = hbase + (max - modBpDefine.BPAllLowCnt8) * hdif / perpoint
                End If


            ElseIf (BpGraphTimeZoneFlg = 0) Then

                '色の選択
                drawcolor.Color = Color.MediumTurquoise

                ' Morning counts, using the same two-half mapping as the all-readings branch.
                If (modBpDefine.BPMorningLowCnt1 < perpoint) Then
                    ' The flag is read when the box paints, so the colour and the set of counts
                    ' follow whatever value it holds at that repaint.
                    timebase1 = vbase + ((max / 2) - modBpDefine.BPMorningLowCnt1) * vlen / perpoint
                Else
                    ' Morning example with max 40 and perpoint 20: a count of 25 gives 20 + 15 *
                    ' 92 / 20 = 89.
                    timebase1 = hbase + (max - modBpDefine.BPMorningLowCnt1) * hdif / perpoint
                End If

                ' Morning example with max 40: a count of 5 gives 112 + 15 * 88 / 20 = 178.
                If (modBpDefine.BPMorningLowCnt2 < perpoint) Then
                    timebase2 = vbase + ((max / 2) - modBpDefine.BPMorningLowCnt2) * vlen / perpoint
                Else
                    timebase2 = hbase + (max - modBpDefine.BPMorningLowCnt2) * hdif / perpoint
                End If

                If (modBpDefine.BPMorningLowCnt3 < perpoint) Then
                    timebase3 = vbase + ((max / 2) - modBpDefine.BPMorningLowCnt3) * vlen / perpoint
                Else
                    timebase3 = hbase + (max - modBpDefine.BPMorningLowCnt3) * hdif / perpoint
                End If

                If (modBpDefine.BPMorningLowCnt4 < perpoint) Then
                    timebase4 = vbase + ((max / 2) - modBpDefine.BPMorningLowCnt4) * vlen / perpoint
                Else
                    timebase4 = hbase + (max - modBpDefine.BPMorningLowCnt4) * hdif / perpoint
                End If

                If (modBpDefine.BPMorningLowCnt5 < perpoint) Then
                    timebase5 = vbase + ((max / 2) - modBpDefine.BPMorningLowCnt5) * vlen / perpoint
                Else
                    timebase5 = hbase + (max - modBpDefine.BPMorningLowCnt5) * hdif / perpoint
                End If

                If (modBpDefine.BPMorningLowCnt6 < perpoint) Then
                    timebase6 = vbase + ((max / 2) - modBpDefine.BPMorningLowCnt6) * vlen / perpoint
                Else
                    timebase6 = hbase + (max - modBpDefine.BPMorningLowCnt6) * hdif / perpoint
                End If

                If (modBpDefine.BPMorningLowCnt7 < perpoint) Then
                    timebase7 = vbase + ((max / 2) - modBpDefine.BPMorningLowCnt7) * vlen / perpoint
                Else
                    timebase7 = hbase + (max - modBpDefine.BPMorningLowCnt7) * hdif / perpoint
                End If

                If (modBpDefine.BPMorningLowCnt8 < perpoint) Then
                    timebase8 = vbase + ((max / 2) - modBpDefine.BPMorningLowCnt8) * vlen / perpoint
                Else
                    timebase8 = hbase + (max - modBpDefine.BPMorningLowCnt8) * hdif / perpoint
                End If


            ElseIf (BpGraphTimeZoneFlg = 1) Then

                '色の選択
                drawcolor.Color = Color.Orange

                ' Noon counts, using the same mapping.
                If (modBpDefine.BPNoonLowCnt1 < perpoint) Then
                    ' max is fixed before the flag is tested, so whichever set of counts is drawn
                    ' shares that one scale and the same labels.
                    timebase1 = vbase + ((max / 2) - modBpDefine.BPNoonLowCnt1) * vlen / perpoint
                Else
                    ' A noon count equal to max gives 20 + 0 = 20, the very top of the scale.
                    timebase1 = hbase + (max - modBpDefine.BPNoonLowCnt1) * hdif / perpoint
                End If

                If (modBpDefine.BPNoonLowCnt2 < perpoint) Then
                    ' A noon count of 0 gives 112 + (max / 2) * 88 / perpoint = 112 + 88 = 200,
                    ' whatever max is.
                    timebase2 = vbase + ((max / 2) - modBpDefine.BPNoonLowCnt2) * vlen / perpoint
                Else
                    timebase2 = hbase + (max - modBpDefine.BPNoonLowCnt2) * hdif / perpoint
                End If

                If (modBpDefine.BPNoonLowCnt3 < perpoint) Then
                    timebase3 = vbase + ((max / 2) - modBpDefine.BPNoonLowCnt3) * vlen / perpoint
                Else
                    timebase3 = hbase + (max - modBpDefine.BPNoonLowCnt3) * hdif / perpoint
                End If

                If (modBpDefine.BPNoonLowCnt4 < perpoint) Then
                    timebase4 = vbase + ((max / 2) - modBpDefine.BPNoonLowCnt4) * vlen / perpoint
                Else
                    timebase4 = hbase + (max - modBpDefine.BPNoonLowCnt4) * hdif / perpoint
                End If

                If (modBpDefine.BPNoonLowCnt5 < perpoint) Then
                    timebase5 = vbase + ((max / 2) - modBpDefine.BPNoonLowCnt5) * vlen / perpoint
                Else
                    timebase5 = hbase + (max - modBpDefine.BPNoonLowCnt5) * hdif / perpoint
                End If

                If (modBpDefine.BPNoonLowCnt6 < perpoint) Then
                    timebase6 = vbase + ((max / 2) - modBpDefine.BPNoonLowCnt6) * vlen / perpoint
                Else
                    timebase6 = hbase + (max - modBpDefine.BPNoonLowCnt6) * hdif / perpoint
                End If

                If (modBpDefine.BPNoonLowCnt7 < perpoint) Then
                    timebase7 = vbase + ((max / 2) - modBpDefine.BPNoonLowCnt7) * vlen / perpoint
                Else
                    timebase7 = hbase + (max - modBpDefine.BPNoonLowCnt7) * hdif / perpoint
                End If

                If (modBpDefine.BPNoonLowCnt8 < perpoint) Then
                    timebase8 = vbase + ((max / 2) - modBpDefine.BPNoonLowCnt8) * vlen / perpoint
                Else
                    timebase8 = hbase + (max - modBpDefine.BPNoonLowCnt8) * hdif / perpoint
                End If


            ElseIf (BpGraphTimeZoneFlg = 2) Then

                '色の選択
                drawcolor.Color = Color.BlueViolet

                ' Night counts, using the same mapping.
                If (modBpDefine.BPNightLowCnt1 < perpoint) Then
                    ' Night example with max 50 and perpoint 25: a count of 10 gives 112 + 15 * 88
                    ' / 25 = 164.8.
                    timebase1 = vbase + ((max / 2) - modBpDefine.BPNightLowCnt1) * vlen / perpoint
                Else
                    ' Night example with max 50: a count of 40 gives 20 + 10 * 92 / 25 = 56.8.
                    timebase1 = hbase + (max - modBpDefine.BPNightLowCnt1) * hdif / perpoint
                End If

                If (modBpDefine.BPNightLowCnt2 < perpoint) Then
                    timebase2 = vbase + ((max / 2) - modBpDefine.BPNightLowCnt2) * vlen / perpoint
                Else
                    timebase2 = hbase + (max - modBpDefine.BPNightLowCnt2) * hdif / perpoint
                End If

                If (modBpDefine.BPNightLowCnt3 < perpoint) Then
                    timebase3 = vbase + ((max / 2) - modBpDefine.BPNightLowCnt3) * vlen / perpoint
                Else
                    timebase3 = hbase + (max - modBpDefine.BPNightLowCnt3) * hdif / perpoint
                End If

                If (modBpDefine.BPNightLowCnt4 < perpoint) Then
                    timebase4 = vbase + ((max / 2) - modBpDefine.BPNightLowCnt4) * vlen / perpoint
                Else
                    timebase4 = hbase + (max - modBpDefine.BPNightLowCnt4) * hdif / perpoint
                End If

                If (modBpDefine.BPNightLowCnt5 < perpoint) Then
                    timebase5 = vbase + ((max / 2) - modBpDefine.BPNightLowCnt5) * vlen / perpoint
                Else
                    timebase5 = hbase + (max - modBpDefine.BPNightLowCnt5) * hdif / perpoint
                End If

                If (modBpDefine.BPNightLowCnt6 < perpoint) Then
                    timebase6 = vbase + ((max / 2) - modBpDefine.BPNightLowCnt6) * vlen / perpoint
                Else
                    timebase6 = hbase + (max - modBpDefine.BPNightLowCnt6) * hdif / perpoint
                End If

                If (modBpDefine.BPNightLowCnt7 < perpoint) Then
                    timebase7 = vbase + ((max / 2) - modBpDefine.BPNightLowCnt7) * vlen / perpoint
                Else
                    timebase7 = hbase + (max - modBpDefine.BPNightLowCnt7) * hdif / perpoint
                End If

                If (modBpDefine.BPNightLowCnt8 < perpoint) Then
                    timebase8 = vbase + ((max / 2) - modBpDefine.BPNightLowCnt8) * vlen / perpoint
                Else
                    timebase8 = hbase + (max - modBpDefine.BPNightLowCnt8) * hdif / perpoint
                End If

            ElseIf (BpGraphTimeZoneFlg = 4) Then

                '色の選択
                drawcolor.Color = Color.Plum

                ' Average counts, using the same mapping.
                If (modBpDefine.BPAVGLowCnt1 < perpoint) Then
                    ' Average example with max 40 and perpoint 20: a count of 10 gives 112 + 10 *
                    ' 88 / 20 = 156.
                    timebase1 = vbase + ((max / 2) - modBpDefine.BPAVGLowCnt1) * vlen / perpoint
                Else
                    timebase1 = hbase + (max - modBpDefine.BPAVGLowCnt1) * hdif / perpoint
                End If

                If (modBpDefine.BPAVGLowCnt2 < perpoint) Then
                    timebase2 = vbase + ((max / 2) - modBpDefine.BPAVGLowCnt2) * vlen / perpoint
                Else
                    ' Average example with max 40: a count of 30 gives 20 + 10 * 92 / 20 = 66.
                    timebase2 = hbase + (max - modBpDefine.BPAVGLowCnt2) * hdif / perpoint
                End If

                If (modBpDefine.BPAVGLowCnt3 < perpoint) Then
                    timebase3 = vbase + ((max / 2) - modBpDefine.BPAVGLowCnt3) * vlen / perpoint
                Else
                    timebase3 = hbase + (max - modBpDefine.BPAVGLowCnt3) * hdif / perpoint
                End If

                If (modBpDefine.BPAVGLowCnt4 < perpoint) Then
                    timebase4 = vbase + ((max / 2) - modBpDefine.BPAVGLowCnt4) * vlen / perpoint
                Else
                    timebase4 = hbase + (max - modBpDefine.BPAVGLowCnt4) * hdif / perpoint
                End If

                If (modBpDefine.BPAVGLowCnt5 < perpoint) Then
                    timebase5 = vbase + ((max / 2) - modBpDefine.BPAVGLowCnt5) * vlen / perpoint
                Else
                    timebase5 = hbase + (max - modBpDefine.BPAVGLowCnt5) * hdif / perpoint
                End If

                If (modBpDefine.BPAVGLowCnt6 < perpoint) Then
                    timebase6 = vbase + ((max / 2) - modBpDefine.BPAVGLowCnt6) * vlen / perpoint
                Else
                    timebase6 = hbase + (max - modBpDefine.BPAVGLowCnt6) * hdif / perpoint
                End If

                If (modBpDefine.BPAVGLowCnt7 < perpoint) Then
                    timebase7 = vbase + ((max / 2) - modBpDefine.BPAVGLowCnt7) * vlen / perpoint
                Else
                    timebase7 = hbase + (max - modBpDefine.BPAVGLowCnt7) * hdif / perpoint
                End If

                If (modBpDefine.BPAVGLowCnt8 < perpoint) Then
                    timebase8 = vbase + ((max / 2) - modBpDefine.BPAVGLowCnt8) * vlen / perpoint
                Else
                    ' The last assignment of the average branch. After End If, all eight tops hold
                    ' either their mapped values or 0 for an unmatched flag.
                    timebase8 = hbase + (max - modBpDefine.BPAVGLowCnt8) * hdif / perpoint
                End If
            End If

            ' Each bar is a vertical line from its computed top down to y 200, with the 13-wide
            ' pen centred on x 8, 24 … 120. The 16 px step leaves a 3 px gap between bars. A count
            ' of 0 gives a top of 200, so its line has zero length.
            gr.DrawLine(drawcolor, ov1, timebase1, ov1, maxx)
            ' Both ends share one x, so each DrawLine is a vertical stroke. With the default flat
            ' caps it runs from its top to y 200 and spans x 17.5 to 30.5 for bar 2.
            gr.DrawLine(drawcolor, ov2, timebase2, ov2, maxx)
            gr.DrawLine(drawcolor, ov3, timebase3, ov3, maxx)
            gr.DrawLine(drawcolor, ov4, timebase4, ov4, maxx)
            gr.DrawLine(drawcolor, ov5, timebase5, ov5, maxx)
            gr.DrawLine(drawcolor, ov6, timebase6, ov6, maxx)
            gr.DrawLine(drawcolor, ov7, timebase7, ov7, maxx)
            ' The bars never overlap, because of the 3 px gaps, so the order of these eight calls
            ' does not change the picture.
            gr.DrawLine(drawcolor, ov8, timebase8, ov8, maxx)
        End If

        ' The pen is created on every paint and released here once the bars are drawn.
        drawcolor.Dispose()

    End Sub

    '----------------------------------------------------------------------------------------
    '　グラフを全て再描画する
    '----------------------------------------------------------------------------------------
    Private Sub PictureBoxPulseScale_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBoxPulseScale.Paint
        ' Same layout, constants and two-half mapping as the diastolic scale, but reading pulse
        ' counts and writing the pulse labels.
        Dim gr As System.Drawing.Graphics
        ' Computed exactly as in the diastolic handler: max / 2 after rounding, and the switch
        ' point and divisor for the pulse bars.
        Dim perpoint As Single
        Dim max As Integer
        ' Pulse bar tops, with the same meaning and the same 0 default as the diastolic ones.
        Dim timebase1, timebase2, timebase3, timebase4, timebase5, timebase6, timebase7, timebase8 As Single
        ' These constants duplicate the diastolic handler's values. Changing one handler's
        ' geometry without the other would draw the two scales differently.
        Dim cwidth, hdif, hbase, vbase, vlen As Single
        Dim ov1 As Single = 8
        Dim ov2 As Single = 24
        Dim ov3 As Single = 40
        Dim ov4 As Single = 56
        Dim ov5 As Single = 72
        Dim ov6 As Single = 88
        Dim ov7 As Single = 104
        Dim ov8 As Single = 120
        Dim drawcolor As Pen

        ' cwidth repeats the 13 passed as the pen width below.
        cwidth = 13
        ' Top y of the pulse scale, reached when a count equals max.
        hbase = 20
        ' Join point of the two halves for the pulse bars.
        vbase = 112
        ' 112 minus 20 gives the 92 px upper half.
        hdif = 92
        ' 200 minus 112 gives the 88 px lower half.
        vlen = 88

        ' Bottom y of every pulse bar, as in the diastolic handler.
        Dim maxx As Single
        '横方向の最大ドットを定義する。
        maxx = 200

        '描画色を指定
        drawcolor = New Pen(Color.LightGreen, 13)

        'グラフィックオブジェクトの作成
        gr = e.Graphics

        'データが１件もないときは、ここで終了
        If pgw.bpalldatacnt = 0 Then
            ' The pen is released before leaving, because the final Dispose is skipped by Exit
            ' Sub.
            drawcolor.Dispose()
            ' Neither the pulse labels nor any bars are touched on this path.
            Exit Sub
        End If

        '棒グラフの書込
        If (panelHindo.Visible = True) Then
            ' Same maximum as the diastolic scale, since the call is identical.
            Call BpGetHindoMaxValue(max)

            ' As on the diastolic side, this keeps perpoint from being 0 in the divisions below.
            If (max = 0) Then
                '最大データが0の場合、目盛に05, 10をセットして終了
                lbl_hb_PulseY2.Text = 10
                ' The Integer literals become the texts "10" and "5" on the pulse scale labels.
                lbl_hb_PulseY1.Text = 5
                ' The same dispose-before-exit rule as above.
                drawcolor.Dispose()
                Exit Sub
            End If

            ' Rounded up to a multiple of 10, for example 57 to 60, so the half label below is
            ' whole.
            If (max Mod 10 <> 0) Then
                ' 57 / 10.0 = 5.7, Ceiling gives 6, and 6 * 10 = 60. A value such as 60 already
                ' passes the Mod test and is left as is.
                max = Math.Ceiling(max / 10.0) * 10
            End If

            '目盛の表示
            lbl_hb_PulseY2.Text = max
            ' max / 2 is a Double. Since max is a multiple of 10, it converts to text without a
            ' fraction; 60 shows as "30".
            lbl_hb_PulseY1.Text = max / 2

            'maxYの設定
            perpoint = max - (max / 2)  '最小血圧の上端は、ここまでの単位に対して1点


            ' Flag 3 is the all-readings view; an unmatched flag leaves all tops at 0 and draws
            ' full-height LightGreen bars.
            If (BpGraphTimeZoneFlg = 3) Then
                '色の選択
                drawcolor.Color = Color.LightGreen

                ' Pulse count against perpoint decides which half of the scale the bar top falls
                ' in; both halves meet at y 112.
                If (modBpDefine.BPAllPulseCnt1 < perpoint) Then
                    ' With max 60 and perpoint 30, a pulse count of 15 gives 112 + 15 * 88 / 30 =
                    ' 156.
                    timebase1 = vbase + ((max / 2) - modBpDefine.BPAllPulseCnt1) * vlen / perpoint
                Else
                    ' With max 60, a pulse count of 45 gives 20 + 15 * 92 / 30 = 66.
                    timebase1 = hbase + (max - modBpDefine.BPAllPulseCnt1) * hdif / perpoint
                End If

                ' A pulse count equal to perpoint takes this Else path and lands on 20 + 30 * 92 /
                ' 30 = 112, the join point.
                If (modBpDefine.BPAllPulseCnt2 < perpoint) Then
                    timebase2 = vbase + ((max / 2) - modBpDefine.BPAllPulseCnt2) * vlen / perpoint
                Else
                    timebase2 = hbase + (max - modBpDefine.BPAllPulseCnt2) * hdif / perpoint
                End If

                If (modBpDefine.BPAllPulseCnt3 < perpoint) Then
                    timebase3 = vbase + ((max / 2) - modBpDefine.BPAllPulseCnt3) * vlen / perpoint
                Else
                    timebase3 = hbase + (max - modBpDefine.BPAllPulseCnt3) * hdif / perpoint
                End If

                If (modBpDefine.BPAllPulseCnt4 < perpoint) Then
                    timebase4 = vbase + ((max / 2) - modBpDefine.BPAllPulseCnt4) * vlen / perpoint
                Else
                    timebase4 = hbase + (max - modBpDefine.BPAllPulseCnt4) * hdif / perpoint
                End If

                If (modBpDefine.BPAllPulseCnt5 < perpoint) Then
                    timebase5 = vbase + ((max / 2) - modBpDefine.BPAllPulseCnt5) * vlen / perpoint
                Else
                    timebase5 = hbase + (max - modBpDefine.BPAllPulseCnt5) * hdif / perpoint
                End If

                If (modBpDefine.BPAllPulseCnt6 < perpoint) Then
                    timebase6 = vbase + ((max / 2) - modBpDefine.BPAllPulseCnt6) * vlen / perpoint
                Else
                    timebase6 = hbase + (max - modBpDefine.BPAllPulseCnt6) * hdif / perpoint
                End If

                If (modBpDefine.BPAllPulseCnt7 < perpoint) Then
                    timebase7 = vbase + ((max / 2) - modBpDefine.BPAllPulseCnt7) * vlen / perpoint
                Else
                    timebase7 = hbase + (max - modBpDefine.BPAllPulseCnt7) * hdif / perpoint
                End If

                If (modBpDefine.BPAllPulseCnt8 < perpoint) Then
                    timebase8 = vbase + ((max / 2) - modBpDefine.BPAllPulseCnt8) * vlen / perpoint
                Else
                    timebase8 = hbase + (max - modBpDefine.BPAllPulseCnt8) * hdif / perpoint
                End If

            ElseIf (BpGraphTimeZoneFlg = 0) Then

                '色の選択
                drawcolor.Color = Color.MediumTurquoise

                ' Morning pulse counts, same mapping.
                If (modBpDefine.BPMorningPulseCnt1 < perpoint) Then
                    ' Morning pulse with max 20 and perpoint 10: a count of 2 gives 112 + 8 * 88 /
                    ' 10 = 182.4.
                    timebase1 = vbase + ((max / 2) - modBpDefine.BPMorningPulseCnt1) * vlen / perpoint
                Else
                    ' Morning pulse with max 20: a count of 18 gives 20 + 2 * 92 / 10 = 38.4.
                    timebase1 = hbase + (max - modBpDefine.BPMorningPulseCnt1) * hdif / perpoint
                End If

                If (modBpDefine.BPMorningPulseCnt2 < perpoint) Then
                    timebase2 = vbase + ((max / 2) - modBpDefine.BPMorningPulseCnt2) * vlen / perpoint
                Else
                    timebase2 = hbase + (max - modBpDefine.BPMorningPulseCnt2) * hdif / perpoint
                End If

                If (modBpDefine.BPMorningPulseCnt3 < perpoint) Then
                    timebase3 = vbase + ((max / 2) - modBpDefine.BPMorningPulseCnt3) * vlen / perpoint
                Else
                    timebase3 = hbase + (max - modBpDefine.BPMorningPulseCnt3) * hdif / perpoint
                End If

                If (modBpDefine.BPMorningPulseCnt4 < perpoint) Then
                    timebase4 = vbase + ((max / 2) - modBpDefine.BPMorningPulseCnt4) * vlen / perpoint
                Else
                    timebase4 = hbase + (max - modBpDefine.BPMorningPulseCnt4) * hdif / perpoint
                End If

                If (modBpDefine.BPMorningPulseCnt5 < perpoint) Then
                    timebase5 = vbase + ((max / 2) - modBpDefine.BPMorningPulseCnt5) * vlen / perpoint
                Else
                    timebase5 = hbase + (max - modBpDefine.BPMorningPulseCnt5) * hdif / perpoint
                End If

                If (modBpDefine.BPMorningPulseCnt6 < perpoint) Then
                    timebase6 = vbase + ((max / 2) - modBpDefine.BPMorningPulseCnt6) * vlen / perpoint
                Else
                    timebase6 = hbase + (max - modBpDefine.BPMorningPulseCnt6) * hdif / perpoint
                End If

                If (modBpDefine.BPMorningPulseCnt7 < perpoint) Then
                    timebase7 = vbase + ((max / 2) - modBpDefine.BPMorningPulseCnt7) * vlen / perpoint
                Else
                    timebase7 = hbase + (max - modBpDefine.BPMorningPulseCnt7) * hdif / perpoint
                End If

                If (modBpDefine.BPMorningPulseCnt8 < perpoint) Then
                    timebase8 = vbase + ((max / 2) - modBpDefine.BPMorningPulseCnt8) * vlen / perpoint
                Else
                    timebase8 = hbase + (max - modBpDefine.BPMorningPulseCnt8) * hdif / perpoint
                End If


            ElseIf (BpGraphTimeZoneFlg = 1) Then

                '色の選択
                drawcolor.Color = Color.Orange

                ' Noon pulse counts, same mapping.
                If (modBpDefine.BPNoonPulseCnt1 < perpoint) Then
                    ' The noon pulse counts use the max computed before the flag test, shared with
                    ' every other pulse set.
                    timebase1 = vbase + ((max / 2) - modBpDefine.BPNoonPulseCnt1) * vlen / perpoint
                Else
                    timebase1 = hbase + (max - modBpDefine.BPNoonPulseCnt1) * hdif / perpoint
                End If

                If (modBpDefine.BPNoonPulseCnt2 < perpoint) Then
                    timebase2 = vbase + ((max / 2) - modBpDefine.BPNoonPulseCnt2) * vlen / perpoint
                Else
                    timebase2 = hbase + (max - modBpDefine.BPNoonPulseCnt2) * hdif / perpoint
                End If

                If (modBpDefine.BPNoonPulseCnt3 < perpoint) Then
                    timebase3 = vbase + ((max / 2) - modBpDefine.BPNoonPulseCnt3) * vlen / perpoint
                Else
                    timebase3 = hbase + (max - modBpDefine.BPNoonPulseCnt3) * hdif / perpoint
                End If

                If (modBpDefine.BPNoonPulseCnt4 < perpoint) Then
                    timebase4 = vbase + ((max / 2) - modBpDefine.BPNoonPulseCnt4) * vlen / perpoint
                Else
                    timebase4 = hbase + (max - modBpDefine.BPNoonPulseCnt4) * hdif / perpoint
                End If

                If (modBpDefine.BPNoonPulseCnt5 < perpoint) Then
                    timebase5 = vbase + ((max / 2) - modBpDefine.BPNoonPulseCnt5) * vlen / perpoint
                Else
                    timebase5 = hbase + (max - modBpDefine.BPNoonPulseCnt5) * hdif / perpoint
                End If

                If (modBpDefine.BPNoonPulseCnt6 < perpoint) Then
                    timebase6 = vbase + ((max / 2) - modBpDefine.BPNoonPulseCnt6) * vlen / perpoint
                Else
                    timebase6 = hbase + (max - modBpDefine.BPNoonPulseCnt6) * hdif / perpoint
                End If

                If (modBpDefine.BPNoonPulseCnt7 < perpoint) Then
                    timebase7 = vbase + ((max / 2) - modBpDefine.BPNoonPulseCnt7) * vlen / perpoint
                Else
                    timebase7 = hbase + (max - modBpDefine.BPNoonPulseCnt7) * hdif / perpoint
                End If

                If (modBpDefine.BPNoonPulseCnt8 < perpoint) Then
                    timebase8 = vbase + ((max / 2) - modBpDefine.BPNoonPulseCnt8) * vlen / perpoint
                Else
                    timebase8 = hbase + (max - modBpDefine.BPNoonPulseCnt8) * hdif / perpoint
                End If


            ElseIf (BpGraphTimeZoneFlg = 2) Then

                '色の選択
                drawcolor.Color = Color.BlueViolet

                ' Night pulse counts, same mapping.
                If (modBpDefine.BPNightPulseCnt1 < perpoint) Then
                    ' Night pulse with max 30 and perpoint 15: a count of 9 gives 112 + 6 * 88 /
                    ' 15, about 147.2.
                    timebase1 = vbase + ((max / 2) - modBpDefine.BPNightPulseCnt1) * vlen / perpoint
                Else
                    timebase1 = hbase + (max - modBpDefine.BPNightPulseCnt1) * hdif / perpoint
                End If

                If (modBpDefine.BPNightPulseCnt2 < perpoint) Then
                    timebase2 = vbase + ((max / 2) - modBpDefine.BPNightPulseCnt2) * vlen / perpoint
                Else
                    timebase2 = hbase + (max - modBpDefine.BPNightPulseCnt2) * hdif / perpoint
                End If

                If (modBpDefine.BPNightPulseCnt3 < perpoint) Then
                    timebase3 = vbase + ((max / 2) - modBpDefine.BPNightPulseCnt3) * vlen / perpoint
                Else
                    timebase3 = hbase + (max - modBpDefine.BPNightPulseCnt3) * hdif / perpoint
                End If

                If (modBpDefine.BPNightPulseCnt4 < perpoint) Then
                    timebase4 = vbase + ((max / 2) - modBpDefine.BPNightPulseCnt4) * vlen / perpoint
                Else
                    timebase4 = hbase + (max - modBpDefine.BPNightPulseCnt4) * hdif / perpoint
                End If

                If (modBpDefine.BPNightPulseCnt5 < perpoint) Then
                    timebase5 = vbase + ((max / 2) - modBpDefine.BPNightPulseCnt5) * vlen / perpoint
                Else
                    timebase5 = hbase + (max - modBpDefine.BPNightPulseCnt5) * hdif / perpoint
                End If

                If (modBpDefine.BPNightPulseCnt6 < perpoint) Then
                    timebase6 = vbase + ((max / 2) - modBpDefine.BPNightPulseCnt6) * vlen / perpoint
                Else
                    timebase6 = hbase + (max - modBpDefine.BPNightPulseCnt6) * hdif / perpoint
                End If

                If (modBpDefine.BPNightPulseCnt7 < perpoint) Then
                    timebase7 = vbase + ((max / 2) - modBpDefine.BPNightPulseCnt7) * vlen / perpoint
                Else
                    timebase7 = hbase + (max - modBpDefine.BPNightPulseCnt7) * hdif / perpoint
                End If

                If (modBpDefine.BPNightPulseCnt8 < perpoint) Then
                    timebase8 = vbase + ((max / 2) - modBpDefine.BPNightPulseCnt8) * vlen / perpoint
                Else
                    timebase8 = hbase + (max - modBpDefine.BPNightPulseCnt8) * hdif / perpoint
                End If

            ElseIf (BpGraphTimeZoneFlg = 4) Then

                '色の選択
                drawcolor.Color = Color.Plum

                ' Average pulse counts, same mapping.
                If (modBpDefine.BPAVGPulseCnt1 < perpoint) Then
                    ' Average pulse with max 80 and perpoint 40: a count of 20 gives 112 + 20 * 88
                    ' / 40 = 156.
                    timebase1 = vbase + ((max / 2) - modBpDefine.BPAVGPulseCnt1) * vlen / perpoint
                Else
                    timebase1 = hbase + (max - modBpDefine.BPAVGPulseCnt1) * hdif / perpoint
                End If

                If (modBpDefine.BPAVGPulseCnt2 < perpoint) Then
                    timebase2 = vbase + ((max / 2) - modBpDefine.BPAVGPulseCnt2) * vlen / perpoint
                Else
                    timebase2 = hbase + (max - modBpDefine.BPAVGPulseCnt2) * hdif / perpoint
                End If

                If (modBpDefine.BPAVGPulseCnt3 < perpoint) Then
                    timebase3 = vbase + ((max / 2) - modBpDefine.BPAVGPulseCnt3) * vlen / perpoint
                Else
                    timebase3 = hbase + (max - modBpDefine.BPAVGPulseCnt3) * hdif / perpoint
                End If

                If (modBpDefine.BPAVGPulseCnt4 < perpoint) Then
                    timebase4 = vbase + ((max / 2) - modBpDefine.BPAVGPulseCnt4) * vlen / perpoint
                Else
                    timebase4 = hbase + (max - modBpDefine.BPAVGPulseCnt4) * hdif / perpoint
                End If

                If (modBpDefine.BPAVGPulseCnt5 < perpoint) Then
                    timebase5 = vbase + ((max / 2) - modBpDefine.BPAVGPulseCnt5) * vlen / perpoint
                Else
                    timebase5 = hbase + (max - modBpDefine.BPAVGPulseCnt5) * hdif / perpoint
                End If

                If (modBpDefine.BPAVGPulseCnt6 < perpoint) Then
                    timebase6 = vbase + ((max / 2) - modBpDefine.BPAVGPulseCnt6) * vlen / perpoint
                Else
                    timebase6 = hbase + (max - modBpDefine.BPAVGPulseCnt6) * hdif / perpoint
                End If

                If (modBpDefine.BPAVGPulseCnt7 < perpoint) Then
                    ' Bar 7 of the average pulse view is drawn at x 104.
                    timebase7 = vbase + ((max / 2) - modBpDefine.BPAVGPulseCnt7) * vlen / perpoint
                Else
                    timebase7 = hbase + (max - modBpDefine.BPAVGPulseCnt7) * hdif / perpoint
                End If

                If (modBpDefine.BPAVGPulseCnt8 < perpoint) Then
                    ' With max 80, an average pulse count of 80 gives the top y 20, and 0 gives
                    ' 200.
                    timebase8 = vbase + ((max / 2) - modBpDefine.BPAVGPulseCnt8) * vlen / perpoint
                Else
                    timebase8 = hbase + (max - modBpDefine.BPAVGPulseCnt8) * hdif / perpoint
                End If
            End If

            ' Bars run from each computed top down to y 200 at x 8 to 120 in 16 px steps.
            gr.DrawLine(drawcolor, ov1, timebase1, ov1, maxx)
            ' Each pulse bar is a flat-capped vertical stroke 13 px wide from its top to y 200;
            ' bar 2 spans x 17.5 to 30.5.
            gr.DrawLine(drawcolor, ov2, timebase2, ov2, maxx)
            gr.DrawLine(drawcolor, ov3, timebase3, ov3, maxx)
            gr.DrawLine(drawcolor, ov4, timebase4, ov4, maxx)
            gr.DrawLine(drawcolor, ov5, timebase5, ov5, maxx)
            gr.DrawLine(drawcolor, ov6, timebase6, ov6, maxx)
            gr.DrawLine(drawcolor, ov7, timebase7, ov7, maxx)
            ' The last pulse bar is centred at x 120. After it, the handler disposes the pen.
            gr.DrawLine(drawcolor, ov8, timebase8, ov8, maxx)
        End If

        ' Released once the bars are drawn, as in the diastolic handler.
        drawcolor.Dispose()

    End Sub

    ''' <summary>
    ''' Shared by lblWX1 to 7, lblMX1 to 31, lblYX1 to 12 and the comment labels lbl_CMT_W1 to 7.
    ''' Only the button is recorded here, not which label was pressed.
    ''' </summary>
    Private Sub lbl_day_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblWX1.MouseDown, lblWX2.MouseDown, lblWX3.MouseDown, lblWX4.MouseDown, lblWX5.MouseDown, lblWX6.MouseDown, lblWX7.MouseDown, lblMX1.MouseDown, lblMX2.MouseDown, lblMX31.MouseDown, lblMX3.MouseDown, lblMX4.MouseDown, lblMX5.MouseDown, lblMX6.MouseDown, lblMX7.MouseDown, lblMX8.MouseDown, lblMX9.MouseDown, lblMX10.MouseDown, lblMX11.MouseDown, lblMX12.MouseDown, lblMX13.MouseDown, lblMX14.MouseDown, lblMX15.MouseDown, lblMX16.MouseDown, lblMX17.MouseDown, lblMX18.MouseDown, lblMX19.MouseDown, lblMX20.MouseDown, lblMX21.MouseDown, lblMX22.MouseDown, lblMX23.MouseDown, lblMX24.MouseDown, lblMX25.MouseDown, lblMX26.MouseDown, lblMX27.MouseDown, lblMX28.MouseDown, lblMX29.MouseDown, lblMX30.MouseDown, lblYX1.MouseDown, lblYX2.MouseDown, lblYX12.MouseDown, lblYX3.MouseDown, lblYX4.MouseDown, lblYX5.MouseDown, lblYX6.MouseDown, lblYX7.MouseDown, lblYX8.MouseDown, lblYX9.MouseDown, lblYX10.MouseDown, lblYX11.MouseDown, lbl_CMT_W1.MouseDown, lbl_CMT_W2.MouseDown, lbl_CMT_W3.MouseDown, lbl_CMT_W4.MouseDown, lbl_CMT_W5.MouseDown, lbl_CMT_W6.MouseDown, lbl_CMT_W7.MouseDown
        ' Stores the MouseButtons enum value as a number, for example Left is 1048576 and Right
        ' 2097152. Each press overwrites it, so only the latest button is kept.
        LastClick = CInt(e.Button)
    End Sub

End Class
