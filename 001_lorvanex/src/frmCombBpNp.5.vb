' Places a marker above the trajectory graph for each day of the displayed month that has an
' irregular heartbeat, and gives each marker a tooltip with that day's counts. The month length
' comes from bppgw.bpcurDate. That length is used to lay out day boundaries across a 578-pixel
' span starting at x = 160, and each of the 31 picture boxes is centred between two neighbouring
' boundaries. For each day index, biIrregularHeartbeatFlg decides whether the box shows, and
' biIrregularHeartData supplies the total and irregular counts for its tooltip. Both arrays must
' already be filled for the same month as bpcurDate, indexed from 0 for day 1.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Public Class frmCombBpNp
	Inherits System.Windows.Forms.Form
	
	'--- 軌跡グラフの上に脈不整の表示(月表示) ---
	Private Sub BiDispMonthIHLabel()
		' Holds the day's total measurement count. It is reused for every day, so it carries no
		' value from one block to the next.
		Dim UwTotalCnt As Integer
		Dim UwIdx As Integer
		Dim SaDays As Integer
		Dim UwDayCount As Integer
        ' Holds the day's irregular-heartbeat count. It is overwritten before each use, just like
        ' UwTotalCnt.
        Dim saIHMCircleCnt As Integer
        ' The two localized labels are read once here and shared by all 31 tooltips, so a missing
        ' resource key affects every marker in the same way.
        Dim irr_heartbeat As String
        Dim irr_count As String
        ' Rebuilt from scratch for each flagged day before it is assigned to that day's box.
        Dim tooltips As String

        ' A fixed leftward pixel shift applied to every box after its midpoint is computed, so all
        ' markers move together.
        Dim SwIhmLeft As Integer
		' Has 32 elements (indices 0 to 31). This fits the boundary loop, which writes at most
		' index 31 in a 31-day month.
		Dim SaIhmOset(31) As Single

		' Changing this value moves every marker by the same number of pixels. It does not change
		' the spacing between them.
		SwIhmLeft = 6
        ' The first label goes before the total count and the second before the irregular count,
        ' on separate tooltip lines.
        irr_heartbeat = libLocalize.GetResourceString("BpIrregularHeartbeatMsg1")
        irr_count = libLocalize.GetResourceString("BpIrregularHeartbeatMsg2")

        '表示しない日付を算出.
		SaDays = System.DateTime.DaysInMonth(bppgw.bpcurDate.Year, bppgw.bpcurDate.Month)
		'仮想設計打ち込み用座標セット(座標位置:Left+Widthの半分)
		'(計算処理を作る場合は,仮想設計用座標セットが必要になる)
		For UwDayCount = 0 To SaDays
			' VB's / operator does floating division, so the spacing is fractional. Index 0 is
			' always 160 and index SaDays is always 738. For a 30-day month the step is 578/30 ≈
			' 19.267, which gives 160, 179.267, 198.533 and so on.
			SaIhmOset(UwDayCount) = ((578 / SaDays) * UwDayCount) + 160
		Next
		'軌跡グラフの上に表示するピクチャーボックス用座標セット
		PictBoxIHM1.Left = CInt(((SaIhmOset(0) + SaIhmOset(1)) / 2) - SwIhmLeft)
		' Every line in this block follows the same pattern: box n uses boundaries n-1 and n.
		' Because the step depends on the month length, these positions have to be recalculated
		' whenever the displayed month changes.
		PictBoxIHM2.Left = CInt(((SaIhmOset(1) + SaIhmOset(2)) / 2) - SwIhmLeft)
		PictBoxIHM3.Left = CInt(((SaIhmOset(2) + SaIhmOset(3)) / 2) - SwIhmLeft)
		PictBoxIHM4.Left = CInt(((SaIhmOset(3) + SaIhmOset(4)) / 2) - SwIhmLeft)
		PictBoxIHM5.Left = CInt(((SaIhmOset(4) + SaIhmOset(5)) / 2) - SwIhmLeft)
		PictBoxIHM6.Left = CInt(((SaIhmOset(5) + SaIhmOset(6)) / 2) - SwIhmLeft)
		PictBoxIHM7.Left = CInt(((SaIhmOset(6) + SaIhmOset(7)) / 2) - SwIhmLeft)
		PictBoxIHM8.Left = CInt(((SaIhmOset(7) + SaIhmOset(8)) / 2) - SwIhmLeft)
		PictBoxIHM9.Left = CInt(((SaIhmOset(8) + SaIhmOset(9)) / 2) - SwIhmLeft)
		PictBoxIHM10.Left = CInt(((SaIhmOset(9) + SaIhmOset(10)) / 2) - SwIhmLeft)
		PictBoxIHM11.Left = CInt(((SaIhmOset(10) + SaIhmOset(11)) / 2) - SwIhmLeft)
		PictBoxIHM12.Left = CInt(((SaIhmOset(11) + SaIhmOset(12)) / 2) - SwIhmLeft)
		PictBoxIHM13.Left = CInt(((SaIhmOset(12) + SaIhmOset(13)) / 2) - SwIhmLeft)
		PictBoxIHM14.Left = CInt(((SaIhmOset(13) + SaIhmOset(14)) / 2) - SwIhmLeft)
		PictBoxIHM15.Left = CInt(((SaIhmOset(14) + SaIhmOset(15)) / 2) - SwIhmLeft)
		PictBoxIHM16.Left = CInt(((SaIhmOset(15) + SaIhmOset(16)) / 2) - SwIhmLeft)
		PictBoxIHM17.Left = CInt(((SaIhmOset(16) + SaIhmOset(17)) / 2) - SwIhmLeft)
		PictBoxIHM18.Left = CInt(((SaIhmOset(17) + SaIhmOset(18)) / 2) - SwIhmLeft)
		PictBoxIHM19.Left = CInt(((SaIhmOset(18) + SaIhmOset(19)) / 2) - SwIhmLeft)
		PictBoxIHM20.Left = CInt(((SaIhmOset(19) + SaIhmOset(20)) / 2) - SwIhmLeft)
		PictBoxIHM21.Left = CInt(((SaIhmOset(20) + SaIhmOset(21)) / 2) - SwIhmLeft)
		PictBoxIHM22.Left = CInt(((SaIhmOset(21) + SaIhmOset(22)) / 2) - SwIhmLeft)
		PictBoxIHM23.Left = CInt(((SaIhmOset(22) + SaIhmOset(23)) / 2) - SwIhmLeft)
		PictBoxIHM24.Left = CInt(((SaIhmOset(23) + SaIhmOset(24)) / 2) - SwIhmLeft)
		PictBoxIHM25.Left = CInt(((SaIhmOset(24) + SaIhmOset(25)) / 2) - SwIhmLeft)
		PictBoxIHM26.Left = CInt(((SaIhmOset(25) + SaIhmOset(26)) / 2) - SwIhmLeft)
		PictBoxIHM27.Left = CInt(((SaIhmOset(26) + SaIhmOset(27)) / 2) - SwIhmLeft)
		' Boxes 1 to 28 are positioned unconditionally, since every month has at least 28 days. In
		' February of a non-leap year the step is 578/28 ≈ 20.643, so box 28 lands at (717.357 +
		' 738) / 2 - 6 ≈ 721.68, which rounds to 722.
		PictBoxIHM28.Left = CInt(((SaIhmOset(27) + SaIhmOset(28)) / 2) - SwIhmLeft)
		' Boundary indices above SaDays were never written by the loop and would still be 0. For
		' that reason, boxes past the month's last day are not repositioned and keep whatever Left
		' they had before.
		If SaDays >= 29 Then
			PictBoxIHM29.Left = CInt(((SaIhmOset(28) + SaIhmOset(29)) / 2) - SwIhmLeft)
		End If
		If SaDays >= 30 Then
			PictBoxIHM30.Left = CInt(((SaIhmOset(29) + SaIhmOset(30)) / 2) - SwIhmLeft)
		End If
		If SaDays >= 31 Then
			' Only in a 31-day month. With a step of 578/31 ≈ 18.645, box 31 lands at (719.355 +
			' 738) / 2 - 6 ≈ 722.68, which rounds to 723.
			PictBoxIHM31.Left = CInt(((SaIhmOset(30) + SaIhmOset(31)) / 2) - SwIhmLeft)
		End If
		
		'各日ごとの脈不整があれば,軌跡グラフの上に表示
		'軌跡グラフの上に表示するピクチャーボックス用座標セットに表示
		If biIrregularHeartbeatFlg(0) = 1 Then
			PictBoxIHM1.Visible = True
            ' CInt is applied to the stored count. If a field held something that could not be
            ' converted, the exception would stop the method, and the later days would keep their
            ' earlier visibility and tooltips.
            UwTotalCnt = CInt(biIrregularHeartData(0).total_cnt)
            saIHMCircleCnt = CInt(biIrregularHeartData(0).irregular_cnt)
            ' With & the counts are turned into text. For example, a total of 5 and an irregular
            ' count of 2 give the first label followed by 5, a line break, then the second label
            ' followed by 2.
            tooltips = irr_heartbeat & UwTotalCnt & vbCrLf & irr_count & saIHMCircleCnt
            ' Setting the tooltip again on the same control replaces the text it had before, so
            ' each refresh shows the current month's counts.
            ToolTip1.SetToolTip(PictBoxIHM1, tooltips)
        Else
			PictBoxIHM1.Visible = False
		End If
		' Every following block maps flag index n to PictBoxIHM(n+1) and reads the same index n
		' from biIrregularHeartData. Keeping the array index and the box number one apart is what
		' lines each marker up with its day.
		If biIrregularHeartbeatFlg(1) = 1 Then
			PictBoxIHM2.Visible = True
            UwTotalCnt = CInt(biIrregularHeartData(1).total_cnt)
            saIHMCircleCnt = CInt(biIrregularHeartData(1).irregular_cnt)
            tooltips = irr_heartbeat & UwTotalCnt & vbCrLf & irr_count & saIHMCircleCnt
            ToolTip1.SetToolTip(PictBoxIHM2, tooltips)
        Else
			PictBoxIHM2.Visible = False
		End If
		If biIrregularHeartbeatFlg(2) = 1 Then
			PictBoxIHM3.Visible = True
            UwTotalCnt = CInt(biIrregularHeartData(2).total_cnt)
            saIHMCircleCnt = CInt(biIrregularHeartData(2).irregular_cnt)
            tooltips = irr_heartbeat & UwTotalCnt & vbCrLf & irr_count & saIHMCircleCnt
            ToolTip1.SetToolTip(PictBoxIHM3, tooltips)
        Else
			PictBoxIHM3.Visible = False
		End If
		If biIrregularHeartbeatFlg(3) = 1 Then
			PictBoxIHM4.Visible = True
            UwTotalCnt = CInt(biIrregularHeartData(3).total_cnt)
            saIHMCircleCnt = CInt(biIrregularHeartData(3).irregular_cnt)
            tooltips = irr_heartbeat & UwTotalCnt & vbCrLf & irr_count & saIHMCircleCnt
            ToolTip1.SetToolTip(PictBoxIHM4, tooltips)
        Else
			PictBoxIHM4.Visible = False
		End If
		If biIrregularHeartbeatFlg(4) = 1 Then
			PictBoxIHM5.Visible = True
            UwTotalCnt = CInt(biIrregularHeartData(4).total_cnt)
            saIHMCircleCnt = CInt(biIrregularHeartData(4).irregular_cnt)
            tooltips = irr_heartbeat & UwTotalCnt & vbCrLf & irr_count & saIHMCircleCnt
            ToolTip1.SetToolTip(PictBoxIHM5, tooltips)
        Else
			PictBoxIHM5.Visible = False
		End If
		If biIrregularHeartbeatFlg(5) = 1 Then
			PictBoxIHM6.Visible = True
            UwTotalCnt = CInt(biIrregularHeartData(5).total_cnt)
            saIHMCircleCnt = CInt(biIrregularHeartData(5).irregular_cnt)
            tooltips = irr_heartbeat & UwTotalCnt & vbCrLf & irr_count & saIHMCircleCnt
            ToolTip1.SetToolTip(PictBoxIHM6, tooltips)
        Else
			PictBoxIHM6.Visible = False
		End If
		If biIrregularHeartbeatFlg(6) = 1 Then
			PictBoxIHM7.Visible = True
            UwTotalCnt = CInt(biIrregularHeartData(6).total_cnt)
            saIHMCircleCnt = CInt(biIrregularHeartData(6).irregular_cnt)
            tooltips = irr_heartbeat & UwTotalCnt & vbCrLf & irr_count & saIHMCircleCnt
            ToolTip1.SetToolTip(PictBoxIHM7, tooltips)
        Else
			PictBoxIHM7.Visible = False
		End If
		If biIrregularHeartbeatFlg(7) = 1 Then
			PictBoxIHM8.Visible = True
            UwTotalCnt = CInt(biIrregularHeartData(7).total_cnt)
            saIHMCircleCnt = CInt(biIrregularHeartData(7).irregular_cnt)
            tooltips = irr_heartbeat & UwTotalCnt & vbCrLf & irr_count & saIHMCircleCnt
            ToolTip1.SetToolTip(PictBoxIHM8, tooltips)
        Else
			PictBoxIHM8.Visible = False
		End If
		If biIrregularHeartbeatFlg(8) = 1 Then
			PictBoxIHM9.Visible = True
            UwTotalCnt = CInt(biIrregularHeartData(8).total_cnt)
            saIHMCircleCnt = CInt(biIrregularHeartData(8).irregular_cnt)
            tooltips = irr_heartbeat & UwTotalCnt & vbCrLf & irr_count & saIHMCircleCnt
            ToolTip1.SetToolTip(PictBoxIHM9, tooltips)
        Else
			PictBoxIHM9.Visible = False
		End If
		If biIrregularHeartbeatFlg(9) = 1 Then
			PictBoxIHM10.Visible = True
            UwTotalCnt = CInt(biIrregularHeartData(9).total_cnt)
            saIHMCircleCnt = CInt(biIrregularHeartData(9).irregular_cnt)
            tooltips = irr_heartbeat & UwTotalCnt & vbCrLf & irr_count & saIHMCircleCnt
            ToolTip1.SetToolTip(PictBoxIHM10, tooltips)
        Else
			PictBoxIHM10.Visible = False
		End If
		' The data record is read only when the flag is 1. A day whose flag is not 1 never has its
		' counts converted, even if its record is empty.
		If biIrregularHeartbeatFlg(10) = 1 Then
			PictBoxIHM11.Visible = True
            UwTotalCnt = CInt(biIrregularHeartData(10).total_cnt)
            saIHMCircleCnt = CInt(biIrregularHeartData(10).irregular_cnt)
            tooltips = irr_heartbeat & UwTotalCnt & vbCrLf & irr_count & saIHMCircleCnt
            ToolTip1.SetToolTip(PictBoxIHM11, tooltips)
        Else
			PictBoxIHM11.Visible = False
		End If
		If biIrregularHeartbeatFlg(11) = 1 Then
			PictBoxIHM12.Visible = True
            UwTotalCnt = CInt(biIrregularHeartData(11).total_cnt)
            saIHMCircleCnt = CInt(biIrregularHeartData(11).irregular_cnt)
            tooltips = irr_heartbeat & UwTotalCnt & vbCrLf & irr_count & saIHMCircleCnt
            ToolTip1.SetToolTip(PictBoxIHM12, tooltips)
        Else
			PictBoxIHM12.Visible = False
		End If
		If biIrregularHeartbeatFlg(12) = 1 Then
			PictBoxIHM13.Visible = True
            UwTotalCnt = CInt(biIrregularHeartData(12).total_cnt)
            saIHMCircleCnt = CInt(biIrregularHeartData(12).irregular_cnt)
            tooltips = irr_heartbeat & UwTotalCnt & vbCrLf & irr_count & saIHMCircleCnt
            ToolTip1.SetToolTip(PictBoxIHM13, tooltips)
        Else
			PictBoxIHM13.Visible = False
		End If
		If biIrregularHeartbeatFlg(13) = 1 Then
			PictBoxIHM14.Visible = True
            UwTotalCnt = CInt(biIrregularHeartData(13).total_cnt)
            saIHMCircleCnt = CInt(biIrregularHeartData(13).irregular_cnt)
            tooltips = irr_heartbeat & UwTotalCnt & vbCrLf & irr_count & saIHMCircleCnt
            ToolTip1.SetToolTip(PictBoxIHM14, tooltips)
        Else
			PictBoxIHM14.Visible = False
		End If
		If biIrregularHeartbeatFlg(14) = 1 Then
			PictBoxIHM15.Visible = True
            UwTotalCnt = CInt(biIrregularHeartData(14).total_cnt)
            saIHMCircleCnt = CInt(biIrregularHeartData(14).irregular_cnt)
            tooltips = irr_heartbeat & UwTotalCnt & vbCrLf & irr_count & saIHMCircleCnt
            ToolTip1.SetToolTip(PictBoxIHM15, tooltips)
        Else
			PictBoxIHM15.Visible = False
		End If
		If biIrregularHeartbeatFlg(15) = 1 Then
			PictBoxIHM16.Visible = True
            UwTotalCnt = CInt(biIrregularHeartData(15).total_cnt)
            saIHMCircleCnt = CInt(biIrregularHeartData(15).irregular_cnt)
            tooltips = irr_heartbeat & UwTotalCnt & vbCrLf & irr_count & saIHMCircleCnt
            ToolTip1.SetToolTip(PictBoxIHM16, tooltips)
        Else
			PictBoxIHM16.Visible = False
		End If
		If biIrregularHeartbeatFlg(16) = 1 Then
			PictBoxIHM17.Visible = True
            UwTotalCnt = CInt(biIrregularHeartData(16).total_cnt)
            saIHMCircleCnt = CInt(biIrregularHeartData(16).irregular_cnt)
            tooltips = irr_heartbeat & UwTotalCnt & vbCrLf & irr_count & saIHMCircleCnt
            ToolTip1.SetToolTip(PictBoxIHM17, tooltips)
        Else
			PictBoxIHM17.Visible = False
		End If
		If biIrregularHeartbeatFlg(17) = 1 Then
			PictBoxIHM18.Visible = True
            UwTotalCnt = CInt(biIrregularHeartData(17).total_cnt)
            saIHMCircleCnt = CInt(biIrregularHeartData(17).irregular_cnt)
            tooltips = irr_heartbeat & UwTotalCnt & vbCrLf & irr_count & saIHMCircleCnt
            ToolTip1.SetToolTip(PictBoxIHM18, tooltips)
        Else
			PictBoxIHM18.Visible = False
		End If
		If biIrregularHeartbeatFlg(18) = 1 Then
			PictBoxIHM19.Visible = True
            UwTotalCnt = CInt(biIrregularHeartData(18).total_cnt)
            saIHMCircleCnt = CInt(biIrregularHeartData(18).irregular_cnt)
            tooltips = irr_heartbeat & UwTotalCnt & vbCrLf & irr_count & saIHMCircleCnt
            ToolTip1.SetToolTip(PictBoxIHM19, tooltips)
        Else
			PictBoxIHM19.Visible = False
		End If
		' Day 20 follows the same rule as the others: the index-19 flag controls both the
		' visibility and the tooltip of the twentieth box.
		If biIrregularHeartbeatFlg(19) = 1 Then
			PictBoxIHM20.Visible = True
            UwTotalCnt = CInt(biIrregularHeartData(19).total_cnt)
            saIHMCircleCnt = CInt(biIrregularHeartData(19).irregular_cnt)
            tooltips = irr_heartbeat & UwTotalCnt & vbCrLf & irr_count & saIHMCircleCnt
            ToolTip1.SetToolTip(PictBoxIHM20, tooltips)
        Else
			PictBoxIHM20.Visible = False
		End If
		If biIrregularHeartbeatFlg(20) = 1 Then
			PictBoxIHM21.Visible = True
            UwTotalCnt = CInt(biIrregularHeartData(20).total_cnt)
            saIHMCircleCnt = CInt(biIrregularHeartData(20).irregular_cnt)
            tooltips = irr_heartbeat & UwTotalCnt & vbCrLf & irr_count & saIHMCircleCnt
            ToolTip1.SetToolTip(PictBoxIHM21, tooltips)
        Else
			PictBoxIHM21.Visible = False
		End If
		If biIrregularHeartbeatFlg(21) = 1 Then
			PictBoxIHM22.Visible = True
            UwTotalCnt = CInt(biIrregularHeartData(21).total_cnt)
            saIHMCircleCnt = CInt(biIrregularHeartData(21).irregular_cnt)
            tooltips = irr_heartbeat & UwTotalCnt & vbCrLf & irr_count & saIHMCircleCnt
            ToolTip1.SetToolTip(PictBoxIHM22, tooltips)
        Else
			PictBoxIHM22.Visible = False
		End If
		If biIrregularHeartbeatFlg(22) = 1 Then
			PictBoxIHM23.Visible = True
            UwTotalCnt = CInt(biIrregularHeartData(22).total_cnt)
            saIHMCircleCnt = CInt(biIrregularHeartData(22).irregular_cnt)
            tooltips = irr_heartbeat & UwTotalCnt & vbCrLf & irr_count & saIHMCircleCnt
            ToolTip1.SetToolTip(PictBoxIHM23, tooltips)
        Else
			PictBoxIHM23.Visible = False
		End If
		If biIrregularHeartbeatFlg(23) = 1 Then
			PictBoxIHM24.Visible = True
            UwTotalCnt = CInt(biIrregularHeartData(23).total_cnt)
            saIHMCircleCnt = CInt(biIrregularHeartData(23).irregular_cnt)
            tooltips = irr_heartbeat & UwTotalCnt & vbCrLf & irr_count & saIHMCircleCnt
            ToolTip1.SetToolTip(PictBoxIHM24, tooltips)
        Else
			PictBoxIHM24.Visible = False
		End If
		If biIrregularHeartbeatFlg(24) = 1 Then
			PictBoxIHM25.Visible = True
            UwTotalCnt = CInt(biIrregularHeartData(24).total_cnt)
            saIHMCircleCnt = CInt(biIrregularHeartData(24).irregular_cnt)
            tooltips = irr_heartbeat & UwTotalCnt & vbCrLf & irr_count & saIHMCircleCnt
            ToolTip1.SetToolTip(PictBoxIHM25, tooltips)
        Else
			PictBoxIHM25.Visible = False
		End If
		If biIrregularHeartbeatFlg(25) = 1 Then
			PictBoxIHM26.Visible = True
            UwTotalCnt = CInt(biIrregularHeartData(25).total_cnt)
            saIHMCircleCnt = CInt(biIrregularHeartData(25).irregular_cnt)
            tooltips = irr_heartbeat & UwTotalCnt & vbCrLf & irr_count & saIHMCircleCnt
            ToolTip1.SetToolTip(PictBoxIHM26, tooltips)
        Else
			PictBoxIHM26.Visible = False
		End If
		If biIrregularHeartbeatFlg(26) = 1 Then
			PictBoxIHM27.Visible = True
            UwTotalCnt = CInt(biIrregularHeartData(26).total_cnt)
            saIHMCircleCnt = CInt(biIrregularHeartData(26).irregular_cnt)
            tooltips = irr_heartbeat & UwTotalCnt & vbCrLf & irr_count & saIHMCircleCnt
            ToolTip1.SetToolTip(PictBoxIHM27, tooltips)
        Else
			PictBoxIHM27.Visible = False
		End If
		' This is the last day that every month has, so its flag is checked without a month-length
		' guard.
		If biIrregularHeartbeatFlg(27) = 1 Then
			PictBoxIHM28.Visible = True
            UwTotalCnt = CInt(biIrregularHeartData(27).total_cnt)
            saIHMCircleCnt = CInt(biIrregularHeartData(27).irregular_cnt)
            tooltips = irr_heartbeat & UwTotalCnt & vbCrLf & irr_count & saIHMCircleCnt
            ToolTip1.SetToolTip(PictBoxIHM28, tooltips)
        Else
			PictBoxIHM28.Visible = False
		End If
		' From day 29 onward, visibility also depends on the month length. In a 28-day month, box
		' 29 is hidden even if flag index 28 is 1, so data beyond the month's end is never
		' displayed.
		If SaDays >= 29 Then
			If biIrregularHeartbeatFlg(28) = 1 Then
				PictBoxIHM29.Visible = True
                UwTotalCnt = CInt(biIrregularHeartData(28).total_cnt)
                saIHMCircleCnt = CInt(biIrregularHeartData(28).irregular_cnt)
                tooltips = irr_heartbeat & UwTotalCnt & vbCrLf & irr_count & saIHMCircleCnt
                ToolTip1.SetToolTip(PictBoxIHM29, tooltips)
            Else
				PictBoxIHM29.Visible = False
			End If
		Else
			' This hides a box that may have been shown while a longer month was displayed. Its
			' Left was not updated above, but that does not matter because it stays hidden.
			PictBoxIHM29.Visible = False
		End If
		' In a 29-day month, this branch and the one for day 31 both hide their boxes regardless
		' of flags 29 and 30.
		If SaDays >= 30 Then
			If biIrregularHeartbeatFlg(29) = 1 Then
				PictBoxIHM30.Visible = True
                UwTotalCnt = CInt(biIrregularHeartData(29).total_cnt)
                saIHMCircleCnt = CInt(biIrregularHeartData(29).irregular_cnt)
                tooltips = irr_heartbeat & UwTotalCnt & vbCrLf & irr_count & saIHMCircleCnt
                ToolTip1.SetToolTip(PictBoxIHM30, tooltips)
            Else
				PictBoxIHM30.Visible = False
			End If
		Else
			PictBoxIHM30.Visible = False
		End If
		' Only in a 31-day month can the last box appear. It uses flag and data index 30, the last
		' element these blocks read.
		If SaDays >= 31 Then
			If biIrregularHeartbeatFlg(30) = 1 Then
				PictBoxIHM31.Visible = True
                UwTotalCnt = CInt(biIrregularHeartData(30).total_cnt)
                saIHMCircleCnt = CInt(biIrregularHeartData(30).irregular_cnt)
                tooltips = irr_heartbeat & UwTotalCnt & vbCrLf & irr_count & saIHMCircleCnt
                ToolTip1.SetToolTip(PictBoxIHM31, tooltips)
            Else
				PictBoxIHM31.Visible = False
			End If
		Else
			' In months with 30 or fewer days, box 31 always ends up hidden here, which completes
			' the rule that only days within the month can carry a marker.
			PictBoxIHM31.Visible = False
		End If
	End Sub
End Class
