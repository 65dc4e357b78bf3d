' Lays out and fills the date labels along the graph's horizontal axis for the month, year and
' all-data views, and picks which irregular-heartbeat label set is shown. All of it reads shared
' form state: pgw.bpcurDate gives the month or year shown, BpGraphTypeFlg and BpGraphRangeFlg pick
' the branch, and bpgrpData with pgw.bpgraphDataCnt gives the all-data span. Every label's text is
' made by formatting a Date as "yyyy/MM/dd" and passing it to LocalDateFormat with a part code
' ("MD", "D", "M" or "YMD"). The methods only set Text, Left, Visible and ForeColor on existing
' labels and return nothing. Callers pick the method for the current view.
Option Strict Off
Option Explicit On

Imports System.Math
Partial Public Class frmGraphBP

    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Places the month view's day labels at the centres of evenly spaced day slots for the month
    ''' of pgw.bpcurDate and writes each day's text. Only as many labels are placed, filled and
    ''' shown as the month has days.
    ''' </summary>
    Private Sub BpDispMonthDayLabel()
        Dim cnt As Integer
        Dim lday, i As Integer
        Dim d1, d2, d3, d4, d5, d6, d7, d8, d9, d10, d11, d12, d13, d14, d15 As Date
        Dim d16, d17, d18, d19, d20, d21, d22, d23, d24, d25, d26, d27, d28, d29, d30, d31 As Date
        Dim stdata As DateTime
        Dim D() As Single
        Dim Gx As Integer = 10

        ' D holds the slot boundaries at indexes 0 to 31, so its 32 entries cover the lday + 1
        ' boundaries of even the longest month.
        ReDim D(31)

        ' lday is the month's length, 28 to 31, and sets both the slot width and how many labels
        ' are used.
        lday = DateTime.DaysInMonth(pgw.bpcurDate.Year, pgw.bpcurDate.Month)
        For i = 0 To lday
            ' Splits the 576-unit axis into lday equal slots starting at 113, so D(lday) is always
            ' 689. The / gives a Double that is narrowed into Single, which Option Strict Off
            ' allows. For lday = 30 the step is 19.2, giving D(0) = 113, D(1) = 132.2 and D(2) =
            ' 151.4.
            D(i) = (576 / lday) * i + 113
        Next i


        ' The first label's offset is 22 (Gx * 1.5 + 7) instead of Gx. For lday = 30: (113 +
        ' 132.2) / 2 = 122.6, minus 22 = 100.6, which CInt rounds to 101.
        lblMX1.Left = CInt((((D(0) + D(1)) / 2) - (Gx * 1.5) - 7))
        ' Each later label sits at its slot centre less Gx. For lday = 30, label 2 is (132.2 +
        ' 151.4) / 2 - 10 = 131.8, so Left = 132. CInt rounds exact halves to the even integer.
        lblMX2.Left = CInt(((D(1) + D(2)) / 2 - Gx))
        lblMX3.Left = CInt((D(2) + D(3)) / 2 - Gx)
        lblMX4.Left = CInt((D(3) + D(4)) / 2 - Gx)
        lblMX5.Left = CInt((D(4) + D(5)) / 2 - Gx)
        lblMX6.Left = CInt((D(5) + D(6)) / 2 - Gx)
        lblMX7.Left = CInt((D(6) + D(7)) / 2 - Gx)
        lblMX8.Left = CInt((D(7) + D(8)) / 2 - Gx)
        lblMX9.Left = CInt((D(8) + D(9)) / 2 - Gx)
        lblMX10.Left = CInt((D(9) + D(10)) / 2 - Gx)
        lblMX11.Left = CInt((D(10) + D(11)) / 2 - Gx)
        lblMX12.Left = CInt((D(11) + D(12)) / 2 - Gx)
        lblMX13.Left = CInt((D(12) + D(13)) / 2 - Gx)
        lblMX14.Left = CInt((D(13) + D(14)) / 2 - Gx)
        lblMX15.Left = CInt((D(14) + D(15)) / 2 - Gx)
        lblMX16.Left = CInt((D(15) + D(16)) / 2 - Gx)
        lblMX17.Left = CInt((D(16) + D(17)) / 2 - Gx)
        lblMX18.Left = CInt((D(17) + D(18)) / 2 - Gx)
        lblMX19.Left = CInt((D(18) + D(19)) / 2 - Gx)
        lblMX20.Left = CInt((D(19) + D(20)) / 2 - Gx)
        lblMX21.Left = CInt((D(20) + D(21)) / 2 - Gx)
        lblMX22.Left = CInt((D(21) + D(22)) / 2 - Gx)
        lblMX23.Left = CInt((D(22) + D(23)) / 2 - Gx)
        lblMX24.Left = CInt((D(23) + D(24)) / 2 - Gx)
        lblMX25.Left = CInt((D(24) + D(25)) / 2 - Gx)
        lblMX26.Left = CInt((D(25) + D(26)) / 2 - Gx)
        lblMX27.Left = CInt((D(26) + D(27)) / 2 - Gx)
        lblMX28.Left = CInt((D(27) + D(28)) / 2 - Gx)

        ' The dates start on day 1 of the selected month, and each is the previous plus one day,
        ' so label n always shows day n.
        stdata = New Date(pgw.bpcurDate.Year, pgw.bpcurDate.Month, 1)

        d1 = stdata
        ' Only the first label uses "MD", so the month appears once on the axis; the others use
        ' "D".
        lblMX1.Text = LocalDateFormat(d1.ToString("yyyy/MM/dd"), "MD")

        d2 = d1.AddDays(1)
        lblMX2.Text = LocalDateFormat(d2.ToString("yyyy/MM/dd"), "D")
        d3 = d2.AddDays(1)
        lblMX3.Text = LocalDateFormat(d3.ToString("yyyy/MM/dd"), "D")
        d4 = d3.AddDays(1)
        lblMX4.Text = LocalDateFormat(d4.ToString("yyyy/MM/dd"), "D")
        d5 = d4.AddDays(1)
        lblMX5.Text = LocalDateFormat(d5.ToString("yyyy/MM/dd"), "D")
        d6 = d5.AddDays(1)
        lblMX6.Text = LocalDateFormat(d6.ToString("yyyy/MM/dd"), "D")
        d7 = d6.AddDays(1)
        lblMX7.Text = LocalDateFormat(d7.ToString("yyyy/MM/dd"), "D")
        d8 = d7.AddDays(1)
        lblMX8.Text = LocalDateFormat(d8.ToString("yyyy/MM/dd"), "D")
        d9 = d8.AddDays(1)
        lblMX9.Text = LocalDateFormat(d9.ToString("yyyy/MM/dd"), "D")
        d10 = d9.AddDays(1)
        lblMX10.Text = LocalDateFormat(d10.ToString("yyyy/MM/dd"), "D")
        d11 = d10.AddDays(1)
        lblMX11.Text = LocalDateFormat(d11.ToString("yyyy/MM/dd"), "D")
        d12 = d11.AddDays(1)
        lblMX12.Text = LocalDateFormat(d12.ToString("yyyy/MM/dd"), "D")
        d13 = d12.AddDays(1)
        lblMX13.Text = LocalDateFormat(d13.ToString("yyyy/MM/dd"), "D")
        d14 = d13.AddDays(1)
        lblMX14.Text = LocalDateFormat(d14.ToString("yyyy/MM/dd"), "D")
        d15 = d14.AddDays(1)
        lblMX15.Text = LocalDateFormat(d15.ToString("yyyy/MM/dd"), "D")
        d16 = d15.AddDays(1)
        lblMX16.Text = LocalDateFormat(d16.ToString("yyyy/MM/dd"), "D")
        d17 = d16.AddDays(1)
        lblMX17.Text = LocalDateFormat(d17.ToString("yyyy/MM/dd"), "D")
        d18 = d17.AddDays(1)
        lblMX18.Text = LocalDateFormat(d18.ToString("yyyy/MM/dd"), "D")
        d19 = d18.AddDays(1)
        lblMX19.Text = LocalDateFormat(d19.ToString("yyyy/MM/dd"), "D")
        d20 = d19.AddDays(1)
        lblMX20.Text = LocalDateFormat(d20.ToString("yyyy/MM/dd"), "D")
        d21 = d20.AddDays(1)
        lblMX21.Text = LocalDateFormat(d21.ToString("yyyy/MM/dd"), "D")
        d22 = d21.AddDays(1)
        lblMX22.Text = LocalDateFormat(d22.ToString("yyyy/MM/dd"), "D")
        d23 = d22.AddDays(1)
        lblMX23.Text = LocalDateFormat(d23.ToString("yyyy/MM/dd"), "D")
        d24 = d23.AddDays(1)
        lblMX24.Text = LocalDateFormat(d24.ToString("yyyy/MM/dd"), "D")
        d25 = d24.AddDays(1)
        lblMX25.Text = LocalDateFormat(d25.ToString("yyyy/MM/dd"), "D")
        d26 = d25.AddDays(1)
        lblMX26.Text = LocalDateFormat(d26.ToString("yyyy/MM/dd"), "D")
        d27 = d26.AddDays(1)
        lblMX27.Text = LocalDateFormat(d27.ToString("yyyy/MM/dd"), "D")
        d28 = d27.AddDays(1)
        lblMX28.Text = LocalDateFormat(d28.ToString("yyyy/MM/dd"), "D")

        ' Labels 29 to 31 are moved and relabelled only when the month reaches that day. Otherwise
        ' they keep their earlier Left and Text, and they are hidden further down.
        If lday >= 29 Then
            lblMX29.Left = CInt((D(28) + D(29)) / 2 - Gx)

            d29 = d28.AddDays(1)
            lblMX29.Text = LocalDateFormat(d29.ToString("yyyy/MM/dd"), "D")
        End If
        If lday >= 30 Then
            lblMX30.Left = CInt((D(29) + D(30)) / 2 - Gx)
            ' d30 builds on the d29 set in the block above. That block has always run here,
            ' because lday >= 30 implies lday >= 29. If the blocks were reordered, d30 would be
            ' built from an unset Date.
            d30 = d29.AddDays(1)
            lblMX30.Text = LocalDateFormat(d30.ToString("yyyy/MM/dd"), "D")

        End If
        If lday >= 31 Then
            lblMX31.Left = CInt((D(30) + D(31)) / 2 - Gx)

            d31 = d30.AddDays(1)
            lblMX31.Text = LocalDateFormat(d31.ToString("yyyy/MM/dd"), "D")

        End If
        lblMX1.Visible = True
        lblMX2.Visible = True
        lblMX3.Visible = True
        lblMX4.Visible = True
        lblMX5.Visible = True
        lblMX6.Visible = True
        lblMX7.Visible = True
        lblMX8.Visible = True
        lblMX9.Visible = True
        lblMX10.Visible = True
        lblMX11.Visible = True
        lblMX12.Visible = True
        lblMX13.Visible = True
        lblMX14.Visible = True
        lblMX15.Visible = True
        lblMX16.Visible = True
        lblMX17.Visible = True
        lblMX18.Visible = True
        lblMX19.Visible = True
        lblMX20.Visible = True
        lblMX21.Visible = True
        lblMX22.Visible = True
        lblMX23.Visible = True
        lblMX24.Visible = True
        lblMX25.Visible = True
        lblMX26.Visible = True
        lblMX27.Visible = True
        lblMX28.Visible = True
        ' Visibility follows lday. For example, lday = 28 hides labels 29, 30 and 31, and lday =
        ' 30 hides only label 31.
        If lday >= 29 Then
            lblMX29.Visible = True
        Else
            lblMX29.Visible = False
        End If
        If lday >= 30 Then
            lblMX30.Visible = True
        Else
            lblMX30.Visible = False
        End If
        If lday >= 31 Then
            lblMX31.Visible = True
        Else

            lblMX31.Visible = False
        End If
        ' Every day label's colour is reset to black on each call, including labels that are now
        ' hidden.
        lblMX1.ForeColor = Color.Black
        lblMX2.ForeColor = Color.Black
        lblMX3.ForeColor = Color.Black
        lblMX4.ForeColor = Color.Black
        lblMX5.ForeColor = Color.Black
        lblMX6.ForeColor = Color.Black
        lblMX7.ForeColor = Color.Black
        lblMX8.ForeColor = Color.Black
        lblMX9.ForeColor = Color.Black
        lblMX10.ForeColor = Color.Black
        lblMX11.ForeColor = Color.Black
        lblMX12.ForeColor = Color.Black
        lblMX13.ForeColor = Color.Black
        lblMX14.ForeColor = Color.Black
        lblMX15.ForeColor = Color.Black
        lblMX16.ForeColor = Color.Black
        lblMX17.ForeColor = Color.Black
        lblMX18.ForeColor = Color.Black
        lblMX19.ForeColor = Color.Black
        lblMX20.ForeColor = Color.Black
        lblMX21.ForeColor = Color.Black
        lblMX22.ForeColor = Color.Black
        lblMX23.ForeColor = Color.Black
        lblMX24.ForeColor = Color.Black
        lblMX25.ForeColor = Color.Black
        lblMX26.ForeColor = Color.Black
        lblMX27.ForeColor = Color.Black
        lblMX28.ForeColor = Color.Black
        lblMX29.ForeColor = Color.Black
        lblMX30.ForeColor = Color.Black
        lblMX31.ForeColor = Color.Black

    End Sub


    ''' <summary>
    ''' Fills the year view's labels for the year of pgw.bpcurDate. The two end labels get the full
    ''' first and last dates of that year, and the twelve month labels get the first day of each
    ''' month. Label positions are not changed here.
    ''' </summary>
    Private Sub BpDispYearDayLabel()
        Dim cnt As Integer
        Dim lday, i As Integer
        Dim d1 As Date
        Dim d2, d3, d4, d5, d6, d7, d8, d9, d10, d11, d12 As Date
        Dim stdata, sdate As DateTime


        lblYX0.Text = LocalDateFormat((New Date(pgw.bpcurDate.Year, 1, 1)).ToString("yyyy/MM/dd"), "YMD")
        lblYX99.Text = LocalDateFormat((New Date(pgw.bpcurDate.Year, 12, 31)).ToString("yyyy/MM/dd"), "YMD")

        ' The dates are chained with AddMonths from January 1, so month label n always holds day 1
        ' of month n of the same year.
        stdata = New Date(pgw.bpcurDate.Year, 1, 1)
        d1 = stdata
        lblYX1.Text = LocalDateFormat(d1.ToString("yyyy/MM/dd"), "M")
        d2 = d1.AddMonths(1)
        lblYX2.Text = LocalDateFormat(d2.ToString("yyyy/MM/dd"), "M")
        d3 = d2.AddMonths(1)
        lblYX3.Text = LocalDateFormat(d3.ToString("yyyy/MM/dd"), "M")
        d4 = d3.AddMonths(1)
        lblYX4.Text = LocalDateFormat(d4.ToString("yyyy/MM/dd"), "M")
        d5 = d4.AddMonths(1)
        lblYX5.Text = LocalDateFormat(d5.ToString("yyyy/MM/dd"), "M")
        d6 = d5.AddMonths(1)
        lblYX6.Text = LocalDateFormat(d6.ToString("yyyy/MM/dd"), "M")
        d7 = d6.AddMonths(1)
        lblYX7.Text = LocalDateFormat(d7.ToString("yyyy/MM/dd"), "M")
        d8 = d7.AddMonths(1)
        lblYX8.Text = LocalDateFormat(d8.ToString("yyyy/MM/dd"), "M")
        d9 = d8.AddMonths(1)
        lblYX9.Text = LocalDateFormat(d9.ToString("yyyy/MM/dd"), "M")
        d10 = d9.AddMonths(1)
        lblYX10.Text = LocalDateFormat(d10.ToString("yyyy/MM/dd"), "M")
        d11 = d10.AddMonths(1)
        lblYX11.Text = LocalDateFormat(d11.ToString("yyyy/MM/dd"), "M")
        d12 = d11.AddMonths(1)
        lblYX12.Text = LocalDateFormat(d12.ToString("yyyy/MM/dd"), "M")

        lblYX0.Visible = True
        lblYX1.Visible = True
        lblYX2.Visible = True
        lblYX3.Visible = True
        lblYX4.Visible = True
        lblYX5.Visible = True
        lblYX6.Visible = True
        lblYX7.Visible = True
        lblYX8.Visible = True
        lblYX9.Visible = True
        lblYX10.Visible = True
        lblYX11.Visible = True
        lblYX12.Visible = True
        lblYX99.Visible = True
        ' Only the twelve month labels are reset to black; lblYX0 and lblYX99 keep their current
        ' colour.
        lblYX1.ForeColor = Color.Black
        lblYX2.ForeColor = Color.Black
        lblYX3.ForeColor = Color.Black
        lblYX4.ForeColor = Color.Black
        lblYX5.ForeColor = Color.Black
        lblYX6.ForeColor = Color.Black
        lblYX7.ForeColor = Color.Black
        lblYX8.ForeColor = Color.Black
        lblYX9.ForeColor = Color.Black
        lblYX10.ForeColor = Color.Black
        lblYX11.ForeColor = Color.Black
        lblYX12.ForeColor = Color.Black
    End Sub
    ''' <summary>
    ''' Sets the all-data view's date labels. When BpGraphTypeFlg is 0, two labels show the span
    ''' covered by bpgrpData. When it is 3, eight labels show consecutive week ranges. For any other
    ''' flag value, no label is touched.
    ''' </summary>
    Private Sub BpDispALLDayLabel()
        Dim stdate As Date
        Dim tmp, tmp1 As String
        If BpGraphTypeFlg = 0 Then
            ' In this mode the eight week-range labels are hidden, and only lblAX1 and lblAX2 can
            ' show.
            lblAMEX1.Visible = False
            lblAMEX2.Visible = False
            lblAMEX3.Visible = False
            lblAMEX4.Visible = False
            lblAMEX5.Visible = False
            lblAMEX6.Visible = False
            lblAMEX7.Visible = False
            lblAMEX8.Visible = False

            If pgw.bpalldatacnt = 0 Or pgw.bpgraphDataCnt = 0 Then 'データがない場合、もしくはすべての測定データ件数が0の場合は、現在選択している日にちを表示する
                lblAX1.Text = LocalDateFormat(pgw.bpcurDate.ToString("yyyy/MM/dd"), "YMD")
                lblAX2.Text = LocalDateFormat(pgw.bpcurDate.ToString("yyyy/MM/dd"), "YMD")
            Else
                ' When pgw.bpgraphDataCnt is exactly 91, lblAX1 takes the second-to-last entry;
                ' otherwise it takes the last entry, at index count - 1. lblAX2 always takes entry
                ' 0.
                If pgw.bpgraphDataCnt = 91 Then
                    lblAX1.Text = LocalDateFormat(bpgrpData(pgw.bpgraphDataCnt - 2).display_date.ToString("yyyy/MM/dd"), "YMD")
                Else
                    lblAX1.Text = LocalDateFormat(bpgrpData(pgw.bpgraphDataCnt - 1).display_date.ToString("yyyy/MM/dd"), "YMD")

                End If

                lblAX2.Text = LocalDateFormat(bpgrpData(0).display_date.ToString("yyyy/MM/dd"), "YMD")
            End If
            ' lblAX1 shows only when there are at least 90 graph entries. lblAX2 is always shown,
            ' even in the no-data case.
            If pgw.bpgraphDataCnt >= 90 Then
                lblAX1.Visible = True
            Else
                lblAX1.Visible = False
            End If
            lblAX2.Visible = True

        ElseIf BpGraphTypeFlg = 3 Then  'week
            ' In week mode the two span labels are hidden, and the eight week-range labels take
            ' their place.
            lblAX1.Visible = False
            lblAX2.Visible = False

            ' Picks the week anchor. For model_type 2 it comes from Bp7080ITLatestWeek. Otherwise
            ' the date steps back by DayOfWeek, where Sunday is 0, so a Wednesday (3) moves back
            ' three days to that week's Sunday and a Sunday stays where it is.
            If (bpModelInfo.model_type = 2) Then
                stdate = Bp7080ITLatestWeek
            Else
                stdate = pgw.bpcurDate.AddDays(-pgw.bpcurDate.DayOfWeek)

            End If

            tmp = LocalDateFormat(stdate.ToString("yyyy/MM/dd"), "MD")

            tmp1 = LocalDateFormat(stdate.AddDays(6).ToString("yyyy/MM/dd"), "MD")

            ' lblAMEX8 spans the anchor through anchor + 6. Each lower label covers the seven days
            ' before the one above it, so lblAMEXk spans anchor - 7 * (8 - k) through six days
            ' later. For example, lblAMEX7 is -7 to -1 and lblAMEX1 is -49 to -43.
            lblAMEX8.Text = tmp + " - " + tmp1

            tmp = LocalDateFormat(stdate.AddDays(-7).ToString("yyyy/MM/dd"), "MD")

            tmp1 = LocalDateFormat(stdate.AddDays(-1).ToString("yyyy/MM/dd"), "MD")

            lblAMEX7.Text = tmp + " - " + tmp1

            tmp = LocalDateFormat(stdate.AddDays(-14).ToString("yyyy/MM/dd"), "MD")

            tmp1 = LocalDateFormat(stdate.AddDays(-8).ToString("yyyy/MM/dd"), "MD")

            lblAMEX6.Text = tmp + " - " + tmp1

            tmp = LocalDateFormat(stdate.AddDays(-21).ToString("yyyy/MM/dd"), "MD")

            tmp1 = LocalDateFormat(stdate.AddDays(-15).ToString("yyyy/MM/dd"), "MD")

            lblAMEX5.Text = tmp + " - " + tmp1

            tmp = LocalDateFormat(stdate.AddDays(-28).ToString("yyyy/MM/dd"), "MD")

            tmp1 = LocalDateFormat(stdate.AddDays(-22).ToString("yyyy/MM/dd"), "MD")

            lblAMEX4.Text = tmp + " - " + tmp1

            tmp = LocalDateFormat(stdate.AddDays(-35).ToString("yyyy/MM/dd"), "MD")

            tmp1 = LocalDateFormat(stdate.AddDays(-29).ToString("yyyy/MM/dd"), "MD")

            lblAMEX3.Text = tmp + " - " + tmp1
            tmp = LocalDateFormat(stdate.AddDays(-42).ToString("yyyy/MM/dd"), "MD")

            tmp1 = LocalDateFormat(stdate.AddDays(-36).ToString("yyyy/MM/dd"), "MD")

            lblAMEX2.Text = tmp + " - " + tmp1
            tmp = LocalDateFormat(stdate.AddDays(-49).ToString("yyyy/MM/dd"), "MD")

            tmp1 = LocalDateFormat(stdate.AddDays(-43).ToString("yyyy/MM/dd"), "MD")

            lblAMEX1.Text = tmp + " - " + tmp1
            ' All eight ranges are always filled before being shown, so no week label keeps old
            ' text in this mode.
            lblAMEX1.Visible = True
            lblAMEX2.Visible = True
            lblAMEX3.Visible = True
            lblAMEX4.Visible = True
            lblAMEX5.Visible = True
            lblAMEX6.Visible = True
            lblAMEX7.Visible = True
            lblAMEX8.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Shows one irregular-heartbeat label set, chosen by BpGraphRangeFlg, and clears the other
    ''' two. For ranges 1 and 2 with BpGraphTypeFlg 3, all three sets are cleared instead. Range 3
    ''' clears all three, and any other range value changes nothing.
    ''' </summary>
    Private Sub BpDispIrregularHeartbeatLabel()
        Select Case BpGraphRangeFlg
            ' Range 0 shows the week set whatever BpGraphTypeFlg is, unlike ranges 1 and 2, which
            ' check for flag 3.
            Case 0
                BpDispWeekIHLabel()
                BpDispMonthIHLabelClear()
                BpDispYearIHLabelClear()
            Case 1
                If BpGraphTypeFlg <> 3 Then
                    BpDispMonthIHLabel()
                    BpDispWeekIHLabelClear()
                    BpDispYearIHLabelClear()
                Else
                    BpDispWeekIHLabelClear()
                    BpDispMonthIHLabelClear()
                    BpDispYearIHLabelClear()
                End If
            Case 2
                If BpGraphTypeFlg <> 3 Then
                    BpDispYearIHLabel()
                    BpDispWeekIHLabelClear()
                    BpDispMonthIHLabelClear()
                Else
                    BpDispWeekIHLabelClear()
                    BpDispMonthIHLabelClear()
                    BpDispYearIHLabelClear()
                End If
            Case 3
                BpDispWeekIHLabelClear()
                BpDispMonthIHLabelClear()
                BpDispYearIHLabelClear()
        End Select
    End Sub

End Class
