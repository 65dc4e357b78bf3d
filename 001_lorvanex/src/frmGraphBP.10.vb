' Lays out a row of per-day marker boxes for the month held in pgw.bpcurDate, and shows a marker
' with a two-line count tooltip only on days whose IrregularHeartbeatFlg entry equals 1. The
' month's width of 576 units, starting at x = 113, is split into equal day slots, and each
' marker's Left comes from the midpoint of its slot. Flags and counts are read from zero-based
' arrays, so day d uses index d - 1 of both IrregularHeartbeatFlg and bpIrregularHeartData. Both
' arrays must already describe the same month as pgw.bpcurDate when this runs. Markers for days 29
' to 31 are hidden whenever the month is shorter than that.
Imports System.Math

Partial Public Class frmGraphBP
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs a positioning pass and then a visibility pass. Days 1 to 28 are placed unconditionally,
    ''' and days 29 to 31 only when the month has them. The visibility pass uses the same
    ''' month-length guards, so a box past the month's end keeps its previous Left and is hidden.
    ''' </summary>
    Private Sub BpDispMonthIHLabel()
        ' TotalCnt and IrregularCnt are overwritten for each shown day. They only carry values
        ' between reading a record and building its tooltip text.
        Dim i, MonthDays, TotalCnt, IrregularCnt As Integer
        ' mdx holds slot boundaries, not centres: mdx(i) is where day i + 1 starts, and
        ' mdx(MonthDays) is the right end. An upper bound of 31 gives 32 entries, enough for the
        ' 32 boundaries of a 31-day month. Entries past MonthDays stay 0 and are kept out of use
        ' by the MonthDays guards below.
        Dim mdx(31) As Single
        Dim DispString, TotalMsg, IrregularMsg As String
        ' Subtracted from each slot midpoint, this moves the box's left side 6 units left of the
        ' centre, so the box sits around the midpoint instead of starting at it.
        Dim edge As Integer = 6

        ' Both strings are prefixes that the counts are appended to. They are fetched once per
        ' call and reused for every day.
        TotalMsg = GetResourceString("BpIrregularHeartbeatMsg1")
        IrregularMsg = GetResourceString("BpIrregularHeartbeatMsg2")

        ' DaysInMonth accounts for leap years, so February gives 29 in a leap year and 28
        ' otherwise. This count sets both the slot width and which of the last three markers are
        ' used.
        MonthDays = DateTime.DaysInMonth(pgw.bpcurDate.Year, pgw.bpcurDate.Month)

        ' Runs MonthDays + 1 times because n days need n + 1 boundaries. For a 31-day month, i
        ' reaches 31, the last index mdx can hold.
        For i = 0 To MonthDays
            ' The / operator divides as floating point, so slots can have fractional widths. With
            ' 30 days each slot is 19.2, giving mdx(0) = 113, mdx(1) = 132.2 and mdx(30) = 689.
            ' Whatever the month length, mdx(MonthDays) is 576 + 113 = 689.
            mdx(i) = ((576 / MonthDays) * i) + 113
        Next

        ' Marker d goes at the midpoint of mdx(d - 1) and mdx(d) minus edge, and CInt rounds to
        ' the nearest whole number, with halves going to the even neighbour. For a 30-day month,
        ' day 1 gives (113 + 132.2) / 2 - 6 = 116.6, so Left = 117. For a 31-day month the slot is
        ' about 18.58 wide, and day 1 lands near 116.29, so Left = 116.
        PictBoxIHM1.Left = CInt(((mdx(0) + mdx(1)) / 2) - edge)
        PictBoxIHM2.Left = CInt(((mdx(1) + mdx(2)) / 2) - edge)
        PictBoxIHM3.Left = CInt(((mdx(2) + mdx(3)) / 2) - edge)
        PictBoxIHM4.Left = CInt(((mdx(3) + mdx(4)) / 2) - edge)
        PictBoxIHM5.Left = CInt(((mdx(4) + mdx(5)) / 2) - edge)
        PictBoxIHM6.Left = CInt(((mdx(5) + mdx(6)) / 2) - edge)
        PictBoxIHM7.Left = CInt(((mdx(6) + mdx(7)) / 2) - edge)
        PictBoxIHM8.Left = CInt(((mdx(7) + mdx(8)) / 2) - edge)
        PictBoxIHM9.Left = CInt(((mdx(8) + mdx(9)) / 2) - edge)
        PictBoxIHM10.Left = CInt(((mdx(9) + mdx(10)) / 2) - edge)
        PictBoxIHM11.Left = CInt(((mdx(10) + mdx(11)) / 2) - edge)
        PictBoxIHM12.Left = CInt(((mdx(11) + mdx(12)) / 2) - edge)
        PictBoxIHM13.Left = CInt(((mdx(12) + mdx(13)) / 2) - edge)
        PictBoxIHM14.Left = CInt(((mdx(13) + mdx(14)) / 2) - edge)
        PictBoxIHM15.Left = CInt(((mdx(14) + mdx(15)) / 2) - edge)
        PictBoxIHM16.Left = CInt(((mdx(15) + mdx(16)) / 2) - edge)
        PictBoxIHM17.Left = CInt(((mdx(16) + mdx(17)) / 2) - edge)
        PictBoxIHM18.Left = CInt(((mdx(17) + mdx(18)) / 2) - edge)
        PictBoxIHM19.Left = CInt(((mdx(18) + mdx(19)) / 2) - edge)
        PictBoxIHM20.Left = CInt(((mdx(19) + mdx(20)) / 2) - edge)
        PictBoxIHM21.Left = CInt(((mdx(20) + mdx(21)) / 2) - edge)
        PictBoxIHM22.Left = CInt(((mdx(21) + mdx(22)) / 2) - edge)
        PictBoxIHM23.Left = CInt(((mdx(22) + mdx(23)) / 2) - edge)
        PictBoxIHM24.Left = CInt(((mdx(23) + mdx(24)) / 2) - edge)
        PictBoxIHM25.Left = CInt(((mdx(24) + mdx(25)) / 2) - edge)
        PictBoxIHM26.Left = CInt(((mdx(25) + mdx(26)) / 2) - edge)
        PictBoxIHM27.Left = CInt(((mdx(26) + mdx(27)) / 2) - edge)
        ' Days 1 to 28 exist in every month, so these lines need no guard. mdx(28) is always
        ' filled because MonthDays is at least 28.
        PictBoxIHM28.Left = CInt(((mdx(27) + mdx(28)) / 2) - edge)

        ' These three are guarded because, in a shorter month, mdx beyond MonthDays is still 0. In
        ' a 28-day month, for example, an unguarded day 29 would compute (689 + 0) / 2 - 6 = 338.5
        ' and land mid-chart.
        If MonthDays >= 29 Then PictBoxIHM29.Left = CInt(((mdx(28) + mdx(29)) / 2) - edge)
        If MonthDays >= 30 Then PictBoxIHM30.Left = CInt(((mdx(29) + mdx(30)) / 2) - edge)
        If MonthDays >= 31 Then PictBoxIHM31.Left = CInt(((mdx(30) + mdx(31)) / 2) - edge)

        ' Only the exact value 1 shows a marker; any other flag value, including 0, hides it. The
        ' tooltip is built from the bpIrregularHeartData record at the same index as the flag.
        If IrregularHeartbeatFlg(0) = 1 Then
            PictBoxIHM1.Visible = True
            TotalCnt = bpIrregularHeartData(0).total_cnt
            IrregularCnt = bpIrregularHeartData(0).irregular_cnt
            ' The tooltip has two lines: the first prefix with the total count, a CR/LF break,
            ' then the second prefix with the irregular count. A record with total_cnt 5 and
            ' irregular_cnt 2 gives the first prefix plus "5" above the second prefix plus "2".
            DispString = TotalMsg & CStr(TotalCnt) & vbCrLf & _
                         IrregularMsg & CStr(IrregularCnt)
            ' SetToolTip replaces any text ToolTip1 already holds for this box. A later call for
            ' another month therefore shows that month's counts.
            ToolTip1.SetToolTip(PictBoxIHM1, DispString)

        Else
            ' This branch leaves the box's tooltip text as it was; with the box invisible there is
            ' nothing to hover over.
            PictBoxIHM1.Visible = False
        End If
        ' Each following block repeats this pattern with the index shifted by one, so flag and
        ' record index d - 1 drive PictBoxIHMd.
        If IrregularHeartbeatFlg(1) = 1 Then
            PictBoxIHM2.Visible = True
            TotalCnt = bpIrregularHeartData(1).total_cnt
            IrregularCnt = bpIrregularHeartData(1).irregular_cnt
            DispString = TotalMsg & CStr(TotalCnt) & vbCrLf & _
                         IrregularMsg & CStr(IrregularCnt)
            ToolTip1.SetToolTip(PictBoxIHM2, DispString)
        Else
            PictBoxIHM2.Visible = False
        End If
        If IrregularHeartbeatFlg(2) = 1 Then
            PictBoxIHM3.Visible = True
            TotalCnt = bpIrregularHeartData(2).total_cnt
            IrregularCnt = bpIrregularHeartData(2).irregular_cnt
            DispString = TotalMsg & CStr(TotalCnt) & vbCrLf & _
                         IrregularMsg & CStr(IrregularCnt)
            ToolTip1.SetToolTip(PictBoxIHM3, DispString)
        Else
            PictBoxIHM3.Visible = False
        End If
        If IrregularHeartbeatFlg(3) = 1 Then
            PictBoxIHM4.Visible = True
            TotalCnt = bpIrregularHeartData(3).total_cnt
            IrregularCnt = bpIrregularHeartData(3).irregular_cnt
            DispString = TotalMsg & CStr(TotalCnt) & vbCrLf & _
                         IrregularMsg & CStr(IrregularCnt)
            ToolTip1.SetToolTip(PictBoxIHM4, DispString)
        Else
            PictBoxIHM4.Visible = False
        End If
        If IrregularHeartbeatFlg(4) = 1 Then
            PictBoxIHM5.Visible = True
            TotalCnt = bpIrregularHeartData(4).total_cnt
            IrregularCnt = bpIrregularHeartData(4).irregular_cnt
            DispString = TotalMsg & CStr(TotalCnt) & vbCrLf & _
                         IrregularMsg & CStr(IrregularCnt)
            ToolTip1.SetToolTip(PictBoxIHM5, DispString)
        Else
            PictBoxIHM5.Visible = False
        End If
        If IrregularHeartbeatFlg(5) = 1 Then
            PictBoxIHM6.Visible = True
            TotalCnt = bpIrregularHeartData(5).total_cnt
            IrregularCnt = bpIrregularHeartData(5).irregular_cnt
            DispString = TotalMsg & CStr(TotalCnt) & vbCrLf & _
                         IrregularMsg & CStr(IrregularCnt)
            ToolTip1.SetToolTip(PictBoxIHM6, DispString)
        Else
            PictBoxIHM6.Visible = False
        End If
        If IrregularHeartbeatFlg(6) = 1 Then
            PictBoxIHM7.Visible = True
            TotalCnt = bpIrregularHeartData(6).total_cnt
            IrregularCnt = bpIrregularHeartData(6).irregular_cnt
            DispString = TotalMsg & CStr(TotalCnt) & vbCrLf & _
                         IrregularMsg & CStr(IrregularCnt)
            ToolTip1.SetToolTip(PictBoxIHM7, DispString)
        Else
            PictBoxIHM7.Visible = False
        End If
        If IrregularHeartbeatFlg(7) = 1 Then
            PictBoxIHM8.Visible = True
            TotalCnt = bpIrregularHeartData(7).total_cnt
            IrregularCnt = bpIrregularHeartData(7).irregular_cnt
            DispString = TotalMsg & CStr(TotalCnt) & vbCrLf & _
                         IrregularMsg & CStr(IrregularCnt)
            ToolTip1.SetToolTip(PictBoxIHM8, DispString)
        Else
            PictBoxIHM8.Visible = False
        End If
        If IrregularHeartbeatFlg(8) = 1 Then
            PictBoxIHM9.Visible = True
            TotalCnt = bpIrregularHeartData(8).total_cnt
            IrregularCnt = bpIrregularHeartData(8).irregular_cnt
            DispString = TotalMsg & CStr(TotalCnt) & vbCrLf & _
                         IrregularMsg & CStr(IrregularCnt)
            ToolTip1.SetToolTip(PictBoxIHM9, DispString)
        Else
            PictBoxIHM9.Visible = False
        End If
        If IrregularHeartbeatFlg(9) = 1 Then
            PictBoxIHM10.Visible = True
            TotalCnt = bpIrregularHeartData(9).total_cnt
            IrregularCnt = bpIrregularHeartData(9).irregular_cnt
            DispString = TotalMsg & CStr(TotalCnt) & vbCrLf & _
                         IrregularMsg & CStr(IrregularCnt)
            ToolTip1.SetToolTip(PictBoxIHM10, DispString)
        Else
            PictBoxIHM10.Visible = False
        End If
        If IrregularHeartbeatFlg(10) = 1 Then
            PictBoxIHM11.Visible = True
            TotalCnt = bpIrregularHeartData(10).total_cnt
            IrregularCnt = bpIrregularHeartData(10).irregular_cnt
            DispString = TotalMsg & CStr(TotalCnt) & vbCrLf & _
                         IrregularMsg & CStr(IrregularCnt)
            ToolTip1.SetToolTip(PictBoxIHM11, DispString)
        Else
            PictBoxIHM11.Visible = False
        End If
        If IrregularHeartbeatFlg(11) = 1 Then
            PictBoxIHM12.Visible = True
            TotalCnt = bpIrregularHeartData(11).total_cnt
            IrregularCnt = bpIrregularHeartData(11).irregular_cnt
            DispString = TotalMsg & CStr(TotalCnt) & vbCrLf & _
                         IrregularMsg & CStr(IrregularCnt)
            ToolTip1.SetToolTip(PictBoxIHM12, DispString)
        Else
            PictBoxIHM12.Visible = False
        End If
        If IrregularHeartbeatFlg(12) = 1 Then
            PictBoxIHM13.Visible = True
            TotalCnt = bpIrregularHeartData(12).total_cnt
            IrregularCnt = bpIrregularHeartData(12).irregular_cnt
            DispString = TotalMsg & CStr(TotalCnt) & vbCrLf & _
                         IrregularMsg & CStr(IrregularCnt)
            ToolTip1.SetToolTip(PictBoxIHM13, DispString)
        Else
            PictBoxIHM13.Visible = False
        End If
        If IrregularHeartbeatFlg(13) = 1 Then
            PictBoxIHM14.Visible = True
            TotalCnt = bpIrregularHeartData(13).total_cnt
            IrregularCnt = bpIrregularHeartData(13).irregular_cnt
            DispString = TotalMsg & CStr(TotalCnt) & vbCrLf & _
                         IrregularMsg & CStr(IrregularCnt)
            ToolTip1.SetToolTip(PictBoxIHM14, DispString)
        Else
            PictBoxIHM14.Visible = False
        End If
        If IrregularHeartbeatFlg(14) = 1 Then
            PictBoxIHM15.Visible = True
            TotalCnt = bpIrregularHeartData(14).total_cnt
            IrregularCnt = bpIrregularHeartData(14).irregular_cnt
            DispString = TotalMsg & CStr(TotalCnt) & vbCrLf & _
                         IrregularMsg & CStr(IrregularCnt)
            ToolTip1.SetToolTip(PictBoxIHM15, DispString)
        Else
            PictBoxIHM15.Visible = False
        End If
        If IrregularHeartbeatFlg(15) = 1 Then
            PictBoxIHM16.Visible = True
            TotalCnt = bpIrregularHeartData(15).total_cnt
            IrregularCnt = bpIrregularHeartData(15).irregular_cnt
            DispString = TotalMsg & CStr(TotalCnt) & vbCrLf & _
                         IrregularMsg & CStr(IrregularCnt)
            ToolTip1.SetToolTip(PictBoxIHM16, DispString)
        Else
            PictBoxIHM16.Visible = False
        End If
        If IrregularHeartbeatFlg(16) = 1 Then
            PictBoxIHM17.Visible = True
            TotalCnt = bpIrregularHeartData(16).total_cnt
            IrregularCnt = bpIrregularHeartData(16).irregular_cnt
            DispString = TotalMsg & CStr(TotalCnt) & vbCrLf & _
                         IrregularMsg & CStr(IrregularCnt)
            ToolTip1.SetToolTip(PictBoxIHM17, DispString)
        Else
            PictBoxIHM17.Visible = False
        End If
        If IrregularHeartbeatFlg(17) = 1 Then
            PictBoxIHM18.Visible = True
            TotalCnt = bpIrregularHeartData(17).total_cnt
            IrregularCnt = bpIrregularHeartData(17).irregular_cnt
            DispString = TotalMsg & CStr(TotalCnt) & vbCrLf & _
                         IrregularMsg & CStr(IrregularCnt)
            ToolTip1.SetToolTip(PictBoxIHM18, DispString)
        Else
            PictBoxIHM18.Visible = False
        End If
        If IrregularHeartbeatFlg(18) = 1 Then
            PictBoxIHM19.Visible = True
            TotalCnt = bpIrregularHeartData(18).total_cnt
            IrregularCnt = bpIrregularHeartData(18).irregular_cnt
            DispString = TotalMsg & CStr(TotalCnt) & vbCrLf & _
                         IrregularMsg & CStr(IrregularCnt)
            ToolTip1.SetToolTip(PictBoxIHM19, DispString)
        Else
            PictBoxIHM19.Visible = False
        End If
        If IrregularHeartbeatFlg(19) = 1 Then
            PictBoxIHM20.Visible = True
            TotalCnt = bpIrregularHeartData(19).total_cnt
            IrregularCnt = bpIrregularHeartData(19).irregular_cnt
            DispString = TotalMsg & CStr(TotalCnt) & vbCrLf & _
                         IrregularMsg & CStr(IrregularCnt)
            ToolTip1.SetToolTip(PictBoxIHM20, DispString)
        Else
            PictBoxIHM20.Visible = False
        End If
        If IrregularHeartbeatFlg(20) = 1 Then
            PictBoxIHM21.Visible = True
            TotalCnt = bpIrregularHeartData(20).total_cnt
            IrregularCnt = bpIrregularHeartData(20).irregular_cnt
            DispString = TotalMsg & CStr(TotalCnt) & vbCrLf & _
                         IrregularMsg & CStr(IrregularCnt)
            ToolTip1.SetToolTip(PictBoxIHM21, DispString)
        Else
            PictBoxIHM21.Visible = False
        End If
        If IrregularHeartbeatFlg(21) = 1 Then
            PictBoxIHM22.Visible = True
            TotalCnt = bpIrregularHeartData(21).total_cnt
            IrregularCnt = bpIrregularHeartData(21).irregular_cnt
            DispString = TotalMsg & CStr(TotalCnt) & vbCrLf & _
                         IrregularMsg & CStr(IrregularCnt)
            ToolTip1.SetToolTip(PictBoxIHM22, DispString)
        Else
            PictBoxIHM22.Visible = False
        End If
        If IrregularHeartbeatFlg(22) = 1 Then
            PictBoxIHM23.Visible = True
            TotalCnt = bpIrregularHeartData(22).total_cnt
            IrregularCnt = bpIrregularHeartData(22).irregular_cnt
            DispString = TotalMsg & CStr(TotalCnt) & vbCrLf & _
                         IrregularMsg & CStr(IrregularCnt)
            ToolTip1.SetToolTip(PictBoxIHM23, DispString)
        Else
            PictBoxIHM23.Visible = False
        End If
        If IrregularHeartbeatFlg(23) = 1 Then
            PictBoxIHM24.Visible = True
            TotalCnt = bpIrregularHeartData(23).total_cnt
            IrregularCnt = bpIrregularHeartData(23).irregular_cnt
            DispString = TotalMsg & CStr(TotalCnt) & vbCrLf & _
                         IrregularMsg & CStr(IrregularCnt)
            ToolTip1.SetToolTip(PictBoxIHM24, DispString)
        Else
            PictBoxIHM24.Visible = False
        End If
        If IrregularHeartbeatFlg(24) = 1 Then
            PictBoxIHM25.Visible = True
            TotalCnt = bpIrregularHeartData(24).total_cnt
            IrregularCnt = bpIrregularHeartData(24).irregular_cnt
            DispString = TotalMsg & CStr(TotalCnt) & vbCrLf & _
                         IrregularMsg & CStr(IrregularCnt)
            ToolTip1.SetToolTip(PictBoxIHM25, DispString)
        Else
            PictBoxIHM25.Visible = False
        End If
        If IrregularHeartbeatFlg(25) = 1 Then
            PictBoxIHM26.Visible = True
            TotalCnt = bpIrregularHeartData(25).total_cnt
            IrregularCnt = bpIrregularHeartData(25).irregular_cnt
            DispString = TotalMsg & CStr(TotalCnt) & vbCrLf & _
                         IrregularMsg & CStr(IrregularCnt)
            ToolTip1.SetToolTip(PictBoxIHM26, DispString)
        Else
            PictBoxIHM26.Visible = False
        End If
        If IrregularHeartbeatFlg(26) = 1 Then
            PictBoxIHM27.Visible = True
            TotalCnt = bpIrregularHeartData(26).total_cnt
            IrregularCnt = bpIrregularHeartData(26).irregular_cnt
            DispString = TotalMsg & CStr(TotalCnt) & vbCrLf & _
                         IrregularMsg & CStr(IrregularCnt)
            ToolTip1.SetToolTip(PictBoxIHM27, DispString)
        Else
            PictBoxIHM27.Visible = False
        End If
        ' This is the last unguarded block, for day 28 at index 27, since every month has at least
        ' 28 days.
        If IrregularHeartbeatFlg(27) = 1 Then
            PictBoxIHM28.Visible = True
            TotalCnt = bpIrregularHeartData(27).total_cnt
            IrregularCnt = bpIrregularHeartData(27).irregular_cnt
            DispString = TotalMsg & CStr(TotalCnt) & vbCrLf & _
                         IrregularMsg & CStr(IrregularCnt)
            ToolTip1.SetToolTip(PictBoxIHM28, DispString)
        Else
            PictBoxIHM28.Visible = False
        End If

        ' Days 29 to 31 check the month length first. Flag entries 28 to 30 are therefore not read
        ' for months that lack those days, and the box is hidden whatever those entries hold.
        If MonthDays >= 29 Then
            If IrregularHeartbeatFlg(28) = 1 Then
                PictBoxIHM29.Visible = True
                TotalCnt = bpIrregularHeartData(28).total_cnt
                IrregularCnt = bpIrregularHeartData(28).irregular_cnt
                DispString = TotalMsg & CStr(TotalCnt) & vbCrLf & _
                             IrregularMsg & CStr(IrregularCnt)
                ToolTip1.SetToolTip(PictBoxIHM29, DispString)
            Else
                PictBoxIHM29.Visible = False
            End If
        Else
            ' Visible persists between calls, so hiding here matters when going from a longer
            ' month to a shorter one. A marker shown earlier for day 29, 30 or 31 would otherwise
            ' stay on screen.
            PictBoxIHM29.Visible = False
        End If
        ' In a 30-day month this block runs, but the day-31 block below takes its Else branch and
        ' hides PictBoxIHM31.
        If MonthDays >= 30 Then
            If IrregularHeartbeatFlg(29) = 1 Then
                PictBoxIHM30.Visible = True
                TotalCnt = bpIrregularHeartData(29).total_cnt
                IrregularCnt = bpIrregularHeartData(29).irregular_cnt
                DispString = TotalMsg & CStr(TotalCnt) & vbCrLf & _
                             IrregularMsg & CStr(IrregularCnt)
                ToolTip1.SetToolTip(PictBoxIHM30, DispString)
            Else
                PictBoxIHM30.Visible = False
            End If
        Else
            PictBoxIHM30.Visible = False
        End If
        ' Only 31-day months reach index 30, the highest index read from IrregularHeartbeatFlg and
        ' bpIrregularHeartData.
        If MonthDays >= 31 Then
            If IrregularHeartbeatFlg(30) = 1 Then
                PictBoxIHM31.Visible = True
                TotalCnt = bpIrregularHeartData(30).total_cnt
                IrregularCnt = bpIrregularHeartData(30).irregular_cnt
                DispString = TotalMsg & CStr(TotalCnt) & vbCrLf & _
                             IrregularMsg & CStr(IrregularCnt)
                ToolTip1.SetToolTip(PictBoxIHM31, DispString)
            Else
                PictBoxIHM31.Visible = False
            End If
        Else
            ' In a 28-, 29- or 30-day month, this Else is how the day-31 marker ends up hidden.
            PictBoxIHM31.Visible = False
        End If
    End Sub

End Class
