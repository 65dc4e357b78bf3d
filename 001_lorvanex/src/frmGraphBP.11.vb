' Draws and labels a two-part chart on a 580 by 212 pixel surface: an upper band of six grid rows
' scaled from the pressure values (maxbp/minbp or their averages) and a lower band of five rows
' scaled from pulse values, split by a thick line at y=116. The modBpDefine flags BpGraphRangeFlg
' (week, month, year or all) and BpGraphTypeFlg (0 for individual values, 3 for averages) choose
' how many columns are drawn and which data array feeds the scales. The Clear methods hide every
' per-slot marker or axis label of one range so that only the current range's controls are
' re-shown. BpDispHendoBpVarScale writes lblBPY1..lblBPY6, and BpDispTargetLine parses lblBPY1 and
' lblBPY6 back, so the scale must be computed before the limit lines are drawn.
Option Strict Off
Option Explicit On

Partial Public Class frmGraphBP
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Walks twelve fixed slots, index 0 to 11, so IrregularHeartbeatFlg and bpIrregularHeartData
	''' must each hold at least twelve entries. A flag of exactly 1 shows the slot's marker and
	''' gives it a two-line tooltip; any other value hides the marker. For example, total_cnt 10 and
	''' irregular_cnt 2 give s1 &amp; "10" &amp; vbCrLf &amp; s2 &amp; "2".
	''' </summary>
	Private Sub BpDispYearIHLabel()
        Dim sHTips As String
        Dim tc, iHr As Integer
		' Both localized prefixes are read once and reused for all twelve tooltips.
		Dim s1 As String = libLocalize.GetResourceString("BpIrregularHeartbeatMsg1")
		Dim s2 As String = libLocalize.GetResourceString("BpIrregularHeartbeatMsg2")
		
		If IrregularHeartbeatFlg(0) = 1 Then
			PictBoxIHY1.Visible = True
			tc = bpIrregularHeartData(0).total_cnt
			iHr = bpIrregularHeartData(0).irregular_cnt
            sHTips = s1 & tc & vbCrLf & s2 & iHr
            ToolTip1.SetToolTip(PictBoxIHY1, sHTips)
		Else
			PictBoxIHY1.Visible = False
		End If
		
		If IrregularHeartbeatFlg(1) = 1 Then
			PictBoxIHY2.Visible = True
			tc = bpIrregularHeartData(1).total_cnt
			iHr = bpIrregularHeartData(1).irregular_cnt
            sHTips = s1 & tc & vbCrLf & s2 & iHr
            ToolTip1.SetToolTip(PictBoxIHY2, sHTips)
		Else
			PictBoxIHY2.Visible = False
		End If
		
		If IrregularHeartbeatFlg(2) = 1 Then
			PictBoxIHY3.Visible = True
			tc = bpIrregularHeartData(2).total_cnt
			iHr = bpIrregularHeartData(2).irregular_cnt
            sHTips = s1 & tc & vbCrLf & s2 & iHr
            ToolTip1.SetToolTip(PictBoxIHY3, sHTips)
		Else
			PictBoxIHY3.Visible = False
		End If
		
		If IrregularHeartbeatFlg(3) = 1 Then
			PictBoxIHY4.Visible = True
			tc = bpIrregularHeartData(3).total_cnt
			iHr = bpIrregularHeartData(3).irregular_cnt
            sHTips = s1 & tc & vbCrLf & s2 & iHr
            ToolTip1.SetToolTip(PictBoxIHY4, sHTips)
		Else
			PictBoxIHY4.Visible = False
		End If
		
		If IrregularHeartbeatFlg(4) = 1 Then
			PictBoxIHY5.Visible = True
			tc = bpIrregularHeartData(4).total_cnt
			iHr = bpIrregularHeartData(4).irregular_cnt
            sHTips = s1 & tc & vbCrLf & s2 & iHr
            ToolTip1.SetToolTip(PictBoxIHY5, sHTips)
		Else
			PictBoxIHY5.Visible = False
		End If
		
		If IrregularHeartbeatFlg(5) = 1 Then
			PictBoxIHY6.Visible = True
			tc = bpIrregularHeartData(5).total_cnt
			iHr = bpIrregularHeartData(5).irregular_cnt
            sHTips = s1 & tc & vbCrLf & s2 & iHr
            ToolTip1.SetToolTip(PictBoxIHY6, sHTips)
		Else
			PictBoxIHY6.Visible = False
		End If
		
		If IrregularHeartbeatFlg(6) = 1 Then
			PictBoxIHY7.Visible = True
			tc = bpIrregularHeartData(6).total_cnt
			iHr = bpIrregularHeartData(6).irregular_cnt
            sHTips = s1 & tc & vbCrLf & s2 & iHr
            ToolTip1.SetToolTip(PictBoxIHY7, sHTips)
		Else
			PictBoxIHY7.Visible = False
		End If
		
		If IrregularHeartbeatFlg(7) = 1 Then
			PictBoxIHY8.Visible = True
			tc = bpIrregularHeartData(7).total_cnt
			iHr = bpIrregularHeartData(7).irregular_cnt
            sHTips = s1 & tc & vbCrLf & s2 & iHr
            ToolTip1.SetToolTip(PictBoxIHY8, sHTips)
		Else
			PictBoxIHY8.Visible = False
		End If
		
		If IrregularHeartbeatFlg(8) = 1 Then
			PictBoxIHY9.Visible = True
			tc = bpIrregularHeartData(8).total_cnt
			iHr = bpIrregularHeartData(8).irregular_cnt
            sHTips = s1 & tc & vbCrLf & s2 & iHr
            ToolTip1.SetToolTip(PictBoxIHY9, sHTips)
		Else
			PictBoxIHY9.Visible = False
		End If
		
		If IrregularHeartbeatFlg(9) = 1 Then
			PictBoxIHY10.Visible = True
			tc = bpIrregularHeartData(9).total_cnt
			iHr = bpIrregularHeartData(9).irregular_cnt
            sHTips = s1 & tc & vbCrLf & s2 & iHr
            ToolTip1.SetToolTip(PictBoxIHY10, sHTips)
		Else
			PictBoxIHY10.Visible = False
		End If
		
		If IrregularHeartbeatFlg(10) = 1 Then
			PictBoxIHY11.Visible = True
			tc = bpIrregularHeartData(10).total_cnt
			iHr = bpIrregularHeartData(10).irregular_cnt
            sHTips = s1 & tc & vbCrLf & s2 & iHr
            ToolTip1.SetToolTip(PictBoxIHY11, sHTips)
		Else
			PictBoxIHY11.Visible = False
		End If
		
		If IrregularHeartbeatFlg(11) = 1 Then
			PictBoxIHY12.Visible = True
			tc = bpIrregularHeartData(11).total_cnt
			iHr = bpIrregularHeartData(11).irregular_cnt
            sHTips = s1 & tc & vbCrLf & s2 & iHr
            ToolTip1.SetToolTip(PictBoxIHY12, sHTips)
		Else
			PictBoxIHY12.Visible = False
		End If
		
	End Sub
	
	''' <summary>
	''' Hides all seven weekly markers without looking at any data.
	''' </summary>
	Private Sub BpDispWeekIHLabelClear()
		
		PictBoxIHW1.Visible = False
		PictBoxIHW2.Visible = False
		PictBoxIHW3.Visible = False
		PictBoxIHW4.Visible = False
		PictBoxIHW5.Visible = False
		PictBoxIHW6.Visible = False
		PictBoxIHW7.Visible = False
		
	End Sub
	
	''' <summary>
	''' Hides all 31 monthly markers whatever the length of the current month, so shorter months
	''' never leave a stale marker in days 29 to 31.
	''' </summary>
	Private Sub BpDispMonthIHLabelClear()
		
		PictBoxIHM1.Visible = False
		PictBoxIHM2.Visible = False
		PictBoxIHM3.Visible = False
		PictBoxIHM4.Visible = False
		PictBoxIHM5.Visible = False
		PictBoxIHM6.Visible = False
		PictBoxIHM7.Visible = False
		PictBoxIHM8.Visible = False
		PictBoxIHM9.Visible = False
		PictBoxIHM10.Visible = False
		PictBoxIHM11.Visible = False
		PictBoxIHM12.Visible = False
		PictBoxIHM13.Visible = False
		PictBoxIHM14.Visible = False
		PictBoxIHM15.Visible = False
		PictBoxIHM16.Visible = False
		PictBoxIHM17.Visible = False
		PictBoxIHM18.Visible = False
		PictBoxIHM19.Visible = False
		PictBoxIHM20.Visible = False
		PictBoxIHM21.Visible = False
		PictBoxIHM22.Visible = False
		PictBoxIHM23.Visible = False
		PictBoxIHM24.Visible = False
		PictBoxIHM25.Visible = False
		PictBoxIHM26.Visible = False
		PictBoxIHM27.Visible = False
		PictBoxIHM28.Visible = False
		PictBoxIHM29.Visible = False
		PictBoxIHM30.Visible = False
		PictBoxIHM31.Visible = False
		
	End Sub
	
	''' <summary>
	''' Hides the same twelve markers that BpDispYearIHLabel may show.
	''' </summary>
	Private Sub BpDispYearIHLabelClear()
		
		PictBoxIHY1.Visible = False
		PictBoxIHY2.Visible = False
		PictBoxIHY3.Visible = False
		PictBoxIHY4.Visible = False
		PictBoxIHY5.Visible = False
		PictBoxIHY6.Visible = False
		PictBoxIHY7.Visible = False
		PictBoxIHY8.Visible = False
		PictBoxIHY9.Visible = False
		PictBoxIHY10.Visible = False
		PictBoxIHY11.Visible = False
		PictBoxIHY12.Visible = False
		
	End Sub
	
	''' <summary>
	''' Fixed grid: the outer frame runs from x=3 to x=579. The upper band has six silver rows at
	''' y=5,25,…,105, one for each of lblBPY1..lblBPY6. The lower band has five rows at y=121,…,201,
	''' one for each of lblPLSY1..lblPLSY5. Each row also gets a short black tick from x=0 to x=5.
	''' </summary>
	Private Sub BpDispHendoScaleLine(ByVal g As System.Drawing.Graphics)
		
		Dim hLine As Integer
		Dim i As Integer
		Dim j As Integer
		Dim bPen As System.Drawing.Pen
		Dim bPen2 As System.Drawing.Pen
		Dim bPen3 As System.Drawing.Pen
		Dim sLine As Integer
		Dim sLine2 As Integer
		Dim intv As Integer
		Dim yslen As Integer
		
		bPen = New System.Drawing.Pen(System.Drawing.Color.Black, 1)
		bPen2 = New System.Drawing.Pen(System.Drawing.Color.Black, 2)
		bPen3 = New System.Drawing.Pen(System.Drawing.Color.Silver, 1)
		hLine = 116
		sLine = 5
		sLine2 = 121
		yslen = 20
		
		' 上、中、下枠線
		g.DrawLine(bPen, 3, 0, 579, 0)
		g.DrawLine(bPen, 3, 211, 579, 211)
		g.DrawLine(bPen2, 3, hLine, 579, hLine)
		
		'上部グラフ横線
		For i = 0 To 5
			' For example, i=5 gives 5+20*5=105, the last upper row, 11 pixels above the divider
			' at y=116.
			j = sLine + yslen * i
			g.DrawLine(bPen3, 3, j, 579, j)
		Next i
		'下部グラフ横線
		For i = 0 To 4
			j = sLine2 + yslen * i
			g.DrawLine(bPen3, 3, j, 579, j)
		Next i
		'上部グラフ目盛り
		For i = 0 To 5
			j = sLine + yslen * i
			g.DrawLine(bPen, 0, j, 5, j)
		Next i
		'下部グラフ目盛り
		For i = 0 To 4
			j = sLine2 + yslen * i
			g.DrawLine(bPen, 0, j, 5, j)
		Next i
		
		g.DrawLine(bPen, 3, 0, 3, 212)
		g.DrawLine(bPen, 579, 0, 579, 212)
		
		bPen.Dispose()
		bPen2.Dispose()
		bPen3.Dispose()
		
	End Sub
	
	''' <summary>
	''' Splits the 576-pixel width into oneMaxNum equal columns and draws the oneMaxNum-1 interior
	''' dividers. Type 3 forces 8 columns except in the weekly range. For range 3 with any other
	''' type, or an unlisted range, oneMaxNum stays 0, so the loop runs from 1 to -1 and draws
	''' nothing.
	''' </summary>
	Private Sub BpDispHendoVarLine(ByVal g As System.Drawing.Graphics)
		Dim tickSpace As Single
		Dim tickCount As Integer
		Dim oneMaxNum As Integer
		Dim i As Integer
		Dim bPen As System.Drawing.Pen
		bPen = New System.Drawing.Pen(System.Drawing.Color.Black, 1)
		Select Case modBpDefine.BpGraphRangeFlg
			Case 1
				'每月項目の場合
				If modBpDefine.BpGraphTypeFlg = 3 Then
					oneMaxNum = 8
				Else
					' The column count follows the month of pgw.bpcurDate, for example 29 columns
					' for February of a leap year.
					oneMaxNum = System.DateTime.DaysInMonth(pgw.bpcurDate.Year, pgw.bpcurDate.Month)
				End If
			Case 0
				'每週項目の場合
				oneMaxNum = 7
			Case 2
				'每年項目の場合
				If modBpDefine.BpGraphTypeFlg = 3 Then
					oneMaxNum = 8
				Else
					oneMaxNum = 12
				End If
			Case 3
				'全期間の場合
				If modBpDefine.BpGraphTypeFlg = 3 Then
					oneMaxNum = 8
				End If
		End Select
		For i = 1 To oneMaxNum - 1
			' Column boundary shifted by the frame's left edge at x=3, less half a pixel. With 7
			' columns, i=1 gives 576/7+3-0.5 ≈ 84.79.
			tickSpace = CSng((576 / oneMaxNum) * i + 3 - 0.5)
			g.DrawLine(bPen, tickSpace, 0, tickSpace, 212)
		Next 
		
		bPen.Dispose()
		
	End Sub
	
	''' <summary>
	''' Shades every column whose OverMEFlg entry is 1. Each shade is one vertical line drawn with a
	''' pen almost as wide as the column, centred on the column. OverMEFlg must therefore hold at
	''' least as many entries as there are columns.
	''' </summary>
	Private Sub BpDispHendoMEBackColor(ByVal g As System.Drawing.Graphics)
		
		Dim tickSpace As Single
		Dim oneMaxNum As Integer
		Dim i As Integer
		Dim bPen As System.Drawing.Pen
		bPen = New System.Drawing.Pen(System.Drawing.Color.LavenderBlush, 1)
		' 平均の場合は無視
		If modBpDefine.BpGraphTypeFlg = 3 Then
			bPen.Dispose()
			Exit Sub
		End If
		
		' Range 3 and any other value leave oneMaxNum at 0, so the loop below runs no times.
		Select Case modBpDefine.BpGraphRangeFlg
			Case 1
				'各月項目の場合
				oneMaxNum = System.DateTime.DaysInMonth(pgw.bpcurDate.Year, pgw.bpcurDate.Month)
			Case 0
				'各週項目の場合
				oneMaxNum = 7
			Case 2
				'各年項目の場合
				oneMaxNum = 12
		End Select
		For i = 0 To oneMaxNum - 1
			If (OverMEFlg(i) = 1) Then
				' Column centre: right edge minus half a column, plus the 2.5 offset. With 12
				' columns, i=0 gives 48-24+2.5=26.5, then 27.5 after the shift below. The pen
				' width is (576-12)/12=47.
				tickSpace = CSng((576 / oneMaxNum) * (i + 1) - (576 / oneMaxNum) / 2 + 3 - 0.5)
				' Only the first column is nudged one pixel right; both branches set the same
				' width.
				If i = 0 Then
					tickSpace = tickSpace + 1
					bPen.Width = CSng((576 - oneMaxNum) / oneMaxNum)
				Else
					bPen.Width = CSng((576 - oneMaxNum) / oneMaxNum)
				End If
				g.DrawLine(bPen, tickSpace, 1, tickSpace, 211)
			End If
		Next 
		
		bPen.Dispose()
		
	End Sub
	
	''' <summary>
	''' Hides the seven weekly axis labels.
	''' </summary>
	Private Sub BpDispWeekLabelClear()
		
		lblWX1.Visible = False
		lblWX2.Visible = False
		lblWX3.Visible = False
		lblWX4.Visible = False
		lblWX5.Visible = False
		lblWX6.Visible = False
		lblWX7.Visible = False
		
	End Sub
	
	''' <summary>
	''' Hides all 31 monthly axis labels, matching the marker clear above.
	''' </summary>
	Private Sub BpDispMonthLabelClear()
		
		lblMX1.Visible = False
		lblMX2.Visible = False
		lblMX3.Visible = False
		lblMX4.Visible = False
		lblMX5.Visible = False
		lblMX6.Visible = False
		lblMX7.Visible = False
		lblMX8.Visible = False
		lblMX9.Visible = False
		lblMX10.Visible = False
		lblMX11.Visible = False
		lblMX12.Visible = False
		lblMX13.Visible = False
		lblMX14.Visible = False
		lblMX15.Visible = False
		lblMX16.Visible = False
		lblMX17.Visible = False
		lblMX18.Visible = False
		lblMX19.Visible = False
		lblMX20.Visible = False
		lblMX21.Visible = False
		lblMX22.Visible = False
		lblMX23.Visible = False
		lblMX24.Visible = False
		lblMX25.Visible = False
		lblMX26.Visible = False
		lblMX27.Visible = False
		lblMX28.Visible = False
		lblMX29.Visible = False
		lblMX30.Visible = False
		lblMX31.Visible = False
		
	End Sub
	
	''' <summary>
	''' Hides lblYX0 to lblYX12 and lblYX99.
	''' </summary>
	Private Sub BpDispYearLabelClear()
		
		lblYX0.Visible = False
		lblYX1.Visible = False
		lblYX2.Visible = False
		lblYX3.Visible = False
		lblYX4.Visible = False
		lblYX5.Visible = False
		lblYX6.Visible = False
		lblYX7.Visible = False
		lblYX8.Visible = False
		lblYX9.Visible = False
		lblYX10.Visible = False
		lblYX11.Visible = False
		lblYX12.Visible = False
		lblYX99.Visible = False
		
	End Sub
	
	''' <summary>
	''' Hides the two lblAX labels and the eight lblAMEX labels; eight matches the column count used
	''' for type 3.
	''' </summary>
	Private Sub BpDispALLLabelClear()
		
		lblAX1.Visible = False
		lblAX2.Visible = False
		lblAMEX1.Visible = False
		lblAMEX2.Visible = False
		lblAMEX3.Visible = False
		lblAMEX4.Visible = False
		lblAMEX5.Visible = False
		lblAMEX6.Visible = False
		lblAMEX7.Visible = False
		lblAMEX8.Visible = False
		
	End Sub
	
	''' <summary>
	''' Only label text is set here; both sub-scales must be done before BpDispTargetLine reads the
	''' pressure labels.
	''' </summary>
	Private Sub BpDispHendoVarScale(ByVal g As System.Drawing.Graphics)
		Call BpDispHendoBpVarScale()
		Call BpDispHendoPulseVarScale()
	End Sub
	
	''' <summary>
	''' Finds the data's top and bottom and widens the range to include the non-negative user
	''' limits. It then rounds the top up and the bottom down to multiples of 5 and stretches the
	''' span to a multiple of 25, so that the five steps are whole. Example: values 72 to 163 give
	''' 165 and 70, span 95 is stretched to 100, top 170, labels 170, 150, 130, 110, 90, 70.
	''' </summary>
	Private Sub BpDispHendoBpVarScale()
		Dim ybpSplit As Integer
		Dim i As Integer
		Dim yBpPeak As Integer
		Dim yBpBottom As Integer
		Dim y1 As Integer
		Dim y2 As Integer
		
		' Start values 0 and 220 let the first data point replace them. A type other than 0 or 3
		' changes neither.
		yBpPeak = 0
		yBpBottom = 220
		' Or evaluates both counts; if either is zero, the default 50 to 150 range still passes
		' through the limit and rounding steps below.
		If pgw.bpalldatacnt = 0 Or pgw.bpgraphDataCnt = 0 Then
			yBpPeak = 150
			yBpBottom = 50
		Else
			Dim n As Integer
			
			For i = 0 To (pgw.bpgraphDataCnt - 1) Step 1
				If modBpDefine.BpGraphTypeFlg = 0 Then
					' 1行にまとめます。
					yBpPeak = System.Math.Max(yBpPeak, bpgrpData(i).maxbp)
					yBpBottom = System.Math.Min(yBpBottom, bpgrpData(i).minbp)
				ElseIf modBpDefine.BpGraphTypeFlg = 3 Then
					If bpMEgrpData(i).wake_measure_cnt > 0 Then
						' Per-slot average, sum divided by count, passed through ToHalfAdjust with
						' 0. Slots with a zero count are skipped, which also avoids dividing by
						' zero.
						n = ToHalfAdjust(bpMEgrpData(i).wake_bpmax_sum / bpMEgrpData(i).wake_measure_cnt, 0)
						yBpPeak = System.Math.Max(yBpPeak, n)
						n = ToHalfAdjust(bpMEgrpData(i).wake_bpmin_sum / bpMEgrpData(i).wake_measure_cnt, 0)
						yBpBottom = System.Math.Min(yBpBottom, n)
					End If
					If bpMEgrpData(i).sleep_measure_cnt > 0 Then
						n = ToHalfAdjust(bpMEgrpData(i).sleep_bpmax_sum / bpMEgrpData(i).sleep_measure_cnt, 0)
						yBpPeak = System.Math.Max(yBpPeak, n)
						n = ToHalfAdjust(bpMEgrpData(i).sleep_bpmin_sum / bpMEgrpData(i).sleep_measure_cnt, 0)
						yBpBottom = System.Math.Min(yBpBottom, n)
					End If
				End If
			Next 
		End If
		
		' 設定上下限を超えている場合、目盛りの拡張
		If bpuserconf.max_sys >= 0 Then
			If bpuserconf.max_sys > yBpPeak Then
				yBpPeak = bpuserconf.max_sys
			End If
			If bpuserconf.max_sys < yBpBottom Then
				yBpBottom = bpuserconf.max_sys
			End If
		End If
		If bpuserconf.max_dia >= 0 Then
			If bpuserconf.max_dia > yBpPeak Then
				yBpPeak = bpuserconf.max_dia
			End If
			If bpuserconf.max_dia < yBpBottom Then
				yBpBottom = bpuserconf.max_dia
			End If
		End If
		y1 = yBpPeak
		If (y1 Mod 5) <> 0 Then
			y1 = System.Math.Ceiling(y1 / 5) * 5 'Sheetのグラフと併せた
		End If
		y2 = yBpBottom
		If (y2 Mod 5) <> 0 Then
			y2 = Int(y2 / 5) * 5
		End If
		'上と下の値が同じならば、上を5に
		If (y1 = y2) Then
			y1 = y1 + 5
		End If
		If ((y1 - y2) Mod 25) <> 0 Then
			y1 = y2 + System.Math.Ceiling((y1 - y2) / 25) * 25
		End If
		ybpSplit = (y1 - y2) / 5
		lblBPY1.Text = CStr(y1)
		lblBPY2.Text = CStr(y1 - ybpSplit * 1)
		lblBPY3.Text = CStr(y1 - ybpSplit * 2)
		lblBPY4.Text = CStr(y1 - ybpSplit * 3)
		lblBPY5.Text = CStr(y1 - ybpSplit * 4)
		lblBPY6.Text = CStr(y2)
		
	End Sub
	
	''' <summary>
	''' Same scheme for pulse, but with four steps and spans in multiples of 20, and with no user
	''' limits applied. With no data, it uses 30 to 130 directly, skipping the rounding. Example:
	''' pulses 58 to 91 give 95 and 55, span 40, step 10, labels 95, 85, 75, 65, 55.
	''' </summary>
	Private Sub BpDispHendoPulseVarScale()
		
		Dim ybpSplit As Integer
		Dim i As Integer
		Dim yPluPeak As Integer
		Dim yPluBottom As Integer
		Dim y1 As Integer
		Dim y2 As Integer
		
		yPluPeak = 0
		yPluBottom = 220
		If pgw.bpalldatacnt = 0 Or pgw.bpgraphDataCnt = 0 Then
			y1 = 130
			y2 = 30
		Else
			Dim n As Integer
			Dim j As Integer
			For j = 0 To (pgw.bpgraphDataCnt - 1) Step 1
				If modBpDefine.BpGraphTypeFlg = 0 Then
					' 1行にまとめます。
					yPluPeak = System.Math.Max(yPluPeak, bpgrpData(j).pulse)
					yPluBottom = System.Math.Min(yPluBottom, bpgrpData(j).pulse)
				ElseIf modBpDefine.BpGraphTypeFlg = 3 Then
					If bpMEgrpData(j).wake_measure_cnt > 0 Then
						n = ToHalfAdjust(bpMEgrpData(j).wake_pulse_sum / bpMEgrpData(j).wake_measure_cnt, 0)
						yPluPeak = System.Math.Max(yPluPeak, n)
						n = ToHalfAdjust(bpMEgrpData(j).wake_pulse_sum / bpMEgrpData(j).wake_measure_cnt, 0)
						yPluBottom = System.Math.Min(yPluBottom, n)
					End If
					If bpMEgrpData(j).sleep_measure_cnt > 0 Then
						n = ToHalfAdjust(bpMEgrpData(j).sleep_pulse_sum / bpMEgrpData(j).sleep_measure_cnt, 0)
						yPluPeak = System.Math.Max(yPluPeak, n)
						n = ToHalfAdjust(bpMEgrpData(j).sleep_pulse_sum / bpMEgrpData(j).sleep_measure_cnt, 0)
						yPluBottom = System.Math.Min(yPluBottom, n)
					End If
				End If
			Next 
			y1 = yPluPeak
			If (y1 Mod 5) <> 0 Then
				y1 = System.Math.Ceiling(y1 / 5) * 5
			End If
			y2 = yPluBottom
			If (y2 Mod 5) <> 0 Then
				y2 = Int(y2 / 5) * 5
			End If
			'上と下の値が同じならば、上を1に
			If (y1 = y2) Then
				y1 = y1 + 1
			End If
			If ((y1 - y2) Mod 20) <> 0 Then
				y1 = y2 + System.Math.Ceiling((y1 - y2) / 20) * 20 'Sheetのグラフと併せた
			End If
		End If
		' A span of a multiple of 20 splits into four whole steps; the default span of 100 gives
		' steps of 25.
		ybpSplit = (y1 - y2) / 4
		lblPLSY1.Text = CStr(y1)
		lblPLSY2.Text = CStr(y1 - ybpSplit * 1)
		lblPLSY3.Text = CStr(y1 - ybpSplit * 2)
		lblPLSY4.Text = CStr(y1 - ybpSplit * 3)
		lblPLSY5.Text = CStr(y2)
		
	End Sub
	
	''' <summary>
	''' Maps each limit to a pixel row through the printed pressure scale: the top label sits at y=5
	''' and each 20-pixel grid row covers tickSpace units. Example: labels 170 to 70 give tickSpace
	''' 20, so a max_sys of 135 lands at 5+35*20/20=40. The lines run across the frame from x=3 to
	''' x=579.
	''' </summary>
	Private Sub BpDispTargetLine(ByVal g As System.Drawing.Graphics)
		
		Dim y1, y2 As Integer
		Dim xStart As Single
		Dim tickSpace As Integer
		
		Dim bPen2 As System.Drawing.Pen
		bPen2 = New System.Drawing.Pen(System.Drawing.Color.Red, 1)
		
		xStart = 3
		
		y1 = CInt(lblBPY1.Text)
		y2 = CInt(lblBPY6.Text)
		' The span is a multiple of 25 from BpDispHendoBpVarScale, so this integer step is exact,
		' for example 100/5=20.
		tickSpace = (y1 - y2) / 5
		
		Dim yBound As Integer
		yBound = 579
		
		Dim bp As Single
		Dim yBp2 As Single
		bp = bpuserconf.max_sys
		' The upper limit is drawn only when it is non-negative and not above the top label.
		If bp >= 0 And bp <= y1 Then
			bPen2.DashStyle = System.Drawing.Drawing2D.DashStyle.Dot
			yBp2 = 5 + (y1 - bp) * 20 / tickSpace
			g.DrawLine(bPen2, xStart, yBp2, yBound, yBp2)
		End If
		
		Dim bpl As Single
		Dim yBp2l As Single
		bpl = bpuserconf.max_dia
		' The lower limit is drawn when it is non-negative and more than 7 below the bottom label.
		' A value 5 under a bottom of 70 with tickSpace 20 lands at y=110, between the last upper
		' row at 105 and the divider at 116.
		If bpl >= 0 And bpl > y2 - 7 Then
			bPen2.DashStyle = System.Drawing.Drawing2D.DashStyle.Dot
			yBp2l = 5 + (y1 - bpl) * 20 / tickSpace
			g.DrawLine(bPen2, xStart, yBp2l, yBound, yBp2l)
		End If
		
		bPen2.Dispose()
		
	End Sub
End Class
