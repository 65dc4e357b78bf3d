' Draws the step-count bar graphs and their number labels with GDI+. SetGraphConf must run before
' DispBarGraph, DispVGraphBar or DispTargetLine, because those read the stored page and walk data
' and the display mode from module state. DispVGraphBG draws the frame, grid, axis labels and
' scale values. DispBarGraph then works out the slot geometry from the same table row and calls
' DispTargetLine and DispVGraphBar for each data point. The number routines draw digits as images
' taken from an ImageList: digits 0 to 9 sit at indexes 0 to 9, the comma at 10, the hyphen at 11
' and the decimal point at 12.
Option Strict Off
Option Explicit On
Module modNpGraph1
	' 最終更新　08/04/29
	
	' 歩数グラフ処理
	
	Private wgconf As sWalkGraphConf ' グラフ描画環境
	
	
	''' <summary>
	''' The fonts are chosen by the style argument of DispString: style 0 or any unknown value gives
	''' A, 1 gives B, 2 gives the small C used for AM/PM, and 3 gives D.
	''' </summary>
	Public font_styleA As New Font("Tahoma", 10.5!, FontStyle.Regular, GraphicsUnit.Pixel)
	Public font_styleB As New Font("Tahoma", 10.5!, FontStyle.Bold, GraphicsUnit.Pixel)
	Public font_styleC As New Font("Tahoma", 8!, FontStyle.Regular, GraphicsUnit.Pixel)
	Public font_styleD As New Font("Tahoma", 11!, FontStyle.Bold, GraphicsUnit.Pixel)
	
	Public font_brush As New SolidBrush(Color.Black)
	
	' グラフ座標
	' 体重ｸﾞﾗﾌ、目標体重ｸﾞﾗﾌ、ｽﾃｯﾌﾟｸﾞﾗﾌ(歩く、早歩き積み重ね)、ｽﾃｯﾌﾟｸﾞﾗﾌ目標線あり
	Private tblGraphBgDisp(,,) As Integer = {{{162, 14, 510, 116, 7}, {162, 14, 510, 132, 4}, {162, 14, 510, 132, 4}, {162, 14, 510, 132, 4}}, {{161, 8, 574, 100, 3}, {161, 8, 574, 100, 3}, {161, 8, 574, 100, 3}, {161, 8, 574, 100, 3}}}
	
	
	' イメージリスト
	Private imgList As New ImageList
	
	' 表示単位
	Private dispMode As Integer = 0
	
	' 8/30
	Private brush() As Pen = {New Pen(Color.FromArgb(35, 101, 255), 1), New Pen(Color.FromArgb(61, 188, 177), 1), New Pen(Color.FromArgb(99, 108, 210), 1), New Pen(Color.FromArgb(65, 181, 39), 1), New Pen(Color.FromArgb(118, 189, 227), 1), New Pen(Color.FromArgb(244, 144, 25), 1)}
	Private brush2 As New Pen(Color.FromArgb(244, 144, 25), 1)
	''' <summary>
	''' Fill colour for the underline that DispBarGraph draws under a bar whose equipflg is 1.
	''' </summary>
	Private brush3 As New Pen(Color.FromArgb(123, 164, 255), 1)
	
	'    *pw            : 画面描画用データ
	'    *wl            : 歩数計データ
	'=======================================================================
	'   機能   : グラフ描画環境をセット
	'   返り値 :
	'=======================================================================
	Public Sub SetGraphConf(ByVal pw As sPgWork, ByVal wl As sWalkList)
		
		wgconf.pw = pw
		wgconf.walkList = wl
		
		' dispMode selects the first index of tblGraphBgDisp for every later geometry lookup, so
		' it must be valid for that table (0 or 1).
		dispMode = pw.dispMode
		
	End Sub
	Public Sub SetImageList(ByVal no As Integer, ByRef img As ImageList)
		' Replaces the module image list. DispBarGraph draws the event marker from image 0 of this
		' list.
		imgList = img
	End Sub
	
	'=======================================================================
	'   機能   : グラフの基本座標を取得します
	'   返り値 : (x y    グラフの基本座標
	'=======================================================================
	Public Function GetGraphRect(ByVal no As Integer) As Rectangle
		
		' Rows above 3 fall back to row 0; negative values are not clamped.
		If no > 3 Then
			no = 0
		End If
		
		GetGraphRect.X = tblGraphBgDisp(dispMode, no, 0)
		GetGraphRect.Y = tblGraphBgDisp(dispMode, no, 1)
		GetGraphRect.Width = tblGraphBgDisp(dispMode, no, 2)
		GetGraphRect.Height = tblGraphBgDisp(dispMode, no, 3)
		
		' For rows 1 to 3 the rectangle also covers the label gap plus 10 pixels. For example,
		' dispMode 0, row 1 gives height 132 + 4 + 10 = 146.
		If no > 0 Then
			GetGraphRect.Height = GetGraphRect.Height + tblGraphBgDisp(dispMode, no, 4) + 10
		End If
		
	End Function
	
	'=======================================================================
	'   機能   : グラフの日付描画処理
	'   返り値 :
	'=======================================================================
	
	Public Sub DispString(ByVal g As Graphics, ByVal str As String, ByVal dx As Integer, ByVal dy As Integer, ByVal style As Integer)
		Dim fnt As Font
		
		If style = 1 Then
			fnt = font_styleB
		ElseIf style = 2 Then 
			fnt = font_styleC
		ElseIf style = 3 Then 
			fnt = font_styleD
		Else
			fnt = font_styleA
		End If
		
		g.DrawString(str, fnt, font_brush, dx, dy)
	End Sub
	
	'    ncntファイルから取得したデータの%計算
	
	Public Function calcPer(ByVal tno As Integer, ByVal allno As Integer)
		
		' -1 marks "no total". Otherwise the percentage goes through modBpGraph1.ToHalfAdjust with
		' 0. For example, tno 1 and allno 3 passes 33.33….
		If allno = 0 Then
			calcPer = -1
		Else
			calcPer = CInt(modBpGraph1.ToHalfAdjust(tno * 100 / allno, 0))
		End If
		
	End Function
	
	'=======================================================================
	'   機能   : 数値グラフィック表示
	'   返り値 :
	'=======================================================================
	Public Sub DispNumberGraphic(ByVal g As Graphics, ByVal imgList As ImageList, ByVal dx As Integer, ByVal dy As Integer, ByVal num As Integer, ByVal nlen As Integer)
		Dim ch As String
		Dim no As Integer
		Dim fno As Integer
		Dim i, num2, viewNum As Integer
		Dim width As Object
		Dim height As Object
		Dim dno As Integer
		
		dno = num
		
		fno = 0
		
		width = imgList.ImageSize.Width
		height = imgList.ImageSize.Height
		
		viewNum = dx
		
		Dim StrNumber As String
		' Group separators are inserted, so 12345 becomes "12,345". The string is then drawn from
		' its last character leftward.
		StrNumber = String.Format("{0:###,###,##0}", num)
		
		For i = 0 To StrNumber.Length() - 1
			
			' Walking right to left puts the rightmost digit's image at dx, and each earlier
			' character is placed further left.
			ch = StrNumber.Chars(StrNumber.Length() - 1 - i)
			
			no = Asc(ch)
			
			If ch = "," Then
				
				g.DrawImage(imgList.Images(10), viewNum, dy)
				' A separator takes only half a digit width. For "12,345" the digits 5, 4 and 3
				' land at dx, dx-w and dx-2w, the comma at dx-3w, the 2 at dx-3.5w and the 1 at
				' dx-4.5w.
				viewNum = viewNum - width / 2
				
			ElseIf ch = "." Then 
				
				g.DrawImage(imgList.Images(12), viewNum, dy)
				viewNum = viewNum - width / 2
				
			ElseIf ch = " " Or no = 63 Then 
				viewNum = viewNum - width / 2
				
			ElseIf no >= 48 And no <= 57 Then 
				
				num2 = Val(ch)
				g.DrawImage(imgList.Images(num2), viewNum, dy)
				
				viewNum = viewNum - width + 0
				
			End If
			
		Next 
		
	End Sub
	
	'=======================================================================
	'   機能   : 数値グラフィック表示
	'   返り値 :
	'=======================================================================
	Public Sub DispNumberGraphic0(ByVal g As Graphics, ByVal imgList As ImageList, ByVal dx As Integer, ByVal dy As Integer, ByVal num As Integer, ByVal nlen As Integer)
		Dim i, n, par, x2 As Integer
		Dim width As Object
		Dim dno As Integer
		
		dno = num
		
		par = 0
		width = imgList.ImageSize.Width
		' x2 is set so that digit i sits at x2 + i*width, which puts the last digit at dx.
		x2 = dx - (width * nlen)
		
		For i = 1 To nlen
			
			' n is the place value of the current digit, for example 100, 10 and 1 for nlen 3.
			n = CInt(10 ^ (nlen - i))
			
			If n = 0 Then
				dno = num
				num = 0
			Else
				dno = CInt(Int(num / n))
				num = num - (dno * n)
			End If
			
			' Once a nonzero digit appears, par stays 1, so inner zeros are drawn. The last digit
			' is always drawn, so 0 shows as "0". For num 305 and nlen 5, the 3, 0 and 5 go to
			' dx-2w, dx-w and dx.
			If dno <> 0 Or i = nlen Then par = 1 ' 先行０をカウントしない
			If par = 1 Then
				g.DrawImage(imgList.Images(dno), x2 + (i * width) + 0, dy)
			End If
			
		Next 
		
	End Sub
	
	'=======================================================================
	'   機能   : 数値グラフィック表示（小数点１位）
	'   返り値 :
	'=======================================================================
	Public Sub DispNumberGraphic2(ByVal g As Graphics, ByVal imgList As ImageList, ByVal dx As Integer, ByVal dy As Integer, ByVal num As Integer, ByVal nlen As Integer, ByVal pnt As Integer)
		Dim ch As String
		Dim no As Integer
		Dim fno As Integer
		Dim i, num2, viewNum As Integer
		Dim width As Object
		Dim height As Object
		Dim dno As Integer
		Dim wnum As Decimal
		
		dno = num
		
		fno = 0
		
		width = imgList.ImageSize.Width
		height = imgList.ImageSize.Height
		
		viewNum = dx
		
		Dim StrNumber As String
		' pnt picks the scaling: 1 divides by 10 and 2 by 100, and any other value leaves an
		' integer. For num 1234 and pnt 1 this gives "123.4": the 4 at dx, the point at dx-w and
		' the 3 at dx-1.5w.
		If pnt = 1 Then
			wnum = num / 10
			StrNumber = String.Format("{0:###,###,##0.0}", wnum)
		ElseIf pnt = 2 Then 
			wnum = num / 100
			StrNumber = String.Format("{0:###,###,##0.00}", wnum)
		Else
			StrNumber = String.Format("{0:###,###,##0}", num)
		End If
		
		For i = 0 To StrNumber.Length() - 1
			
			ch = StrNumber.Chars(StrNumber.Length() - 1 - i)
			
			no = Asc(ch)
			
			If ch = "," Then
				g.DrawImage(imgList.Images(10), viewNum, dy)
				viewNum = viewNum - width / 2
			ElseIf ch = "." Then 
				' 小数点
				g.DrawImage(imgList.Images(12), viewNum, dy)
				viewNum = viewNum - width / 2
			ElseIf ch = " " Or no = 63 Then 
				viewNum = viewNum - width / 2
			ElseIf no >= 48 And no <= 57 Then 
				num2 = Val(ch)
				g.DrawImage(imgList.Images(num2), viewNum, dy)
				viewNum = viewNum - width + 0
			End If
			
		Next 
		
	End Sub
	
	'=======================================================================
	'   機能   : ハイフン表示
	'   返り値 :
	'=======================================================================
	Public Sub DispHaifun(ByVal g As Graphics, ByVal imgList As ImageList, ByVal dx As Integer, ByVal dy As Integer, ByVal nlen As Integer)
		Dim i, par, x2 As Integer
		Dim width As Object
		
		par = 0
		width = imgList.ImageSize.Width
		' Uses the same slot layout as DispNumberGraphic0, so nlen hyphens fill exactly the
		' positions that nlen digits would take, ending at dx.
		x2 = dx - (width * nlen)
		
		For i = 1 To nlen
			
			g.DrawImage(imgList.Images(11), x2 + (i * width) + 0, dy)
			
		Next 
		
	End Sub
	
	
	' 棒グラフを描画
	Public Sub barGraph(ByVal g As Graphics, ByVal dx As Integer, ByVal dy As Integer, ByVal dw As Integer, ByVal dh As Integer, ByVal dcol As Integer)
		
		Dim lgBrush As System.Drawing.Drawing2D.LinearGradientBrush
		Dim tcolor As Color
		
		' Width is clamped to 0 to 70, and a zero width returns before any brush is created.
		If dw > 70 Then dw = 70
		If dw < 0 Then dw = 0
		If dw = 0 Then Exit Sub
		
		Select Case dcol
			Case 0
				tcolor = Color.FromArgb(78, 125, 243)
			Case 1
				tcolor = Color.FromArgb(247, 120, 51)
			Case 2
				tcolor = Color.FromArgb(19, 183, 158)
			Case 3
				tcolor = Color.FromArgb(125, 127, 212)
			Case 4
				tcolor = Color.FromArgb(109, 205, 98)
			Case 5
				tcolor = Color.FromArgb(84, 192, 205)
		End Select
		Dim rect As New Rectangle(dx, dy, dw, dh)
		' The vertical gradient runs from white at the top to the chosen colour at the bottom of
		' the rectangle.
		lgBrush = New System.Drawing.Drawing2D.LinearGradientBrush(rect, Color.White, tcolor, System.Drawing.Drawing2D.LinearGradientMode.Vertical)
		g.FillRectangle(lgBrush, dx, dy, dw, dh)
		lgBrush.Dispose()
		
	End Sub
	
	'=======================================================================
	'   機能   : グラフ背景描画
	'   返り値 :
	'=======================================================================
	Public Sub DispVGraphBG(ByVal g As Graphics, ByVal pw As sPgWork)
		Dim str As String
		Dim no As Integer
		Dim targY, targX, dw, dh, dht As Integer
		Dim wd, wd2, wdw As Decimal
		Dim wx, wy As Decimal
		Dim w, maxno As Integer
		Dim targetline, cnt, disp_time, disp_hour As Integer
		Dim wday As DateTime
		Dim pen, pen2, pen3 As Pen
		Dim wnum As Decimal
		Dim strNumber As String
		
		Dim smax As Integer
		
		targetline = pw.targetRange
		
		no = pw.graphDataCnt ' グラフデータ数
		smax = pw.graphScaleMax
		
		pen = New Pen(Color.Black, 1)
		pen2 = New Pen(Color.FromArgb(204, 204, 204), 1)
		pen3 = New Pen(Color.FromArgb(240, 240, 240), 1)
		
		' The table row is taken from targetRange. Column 0 (stored in targY) is used as the left
		' x and column 1 (stored in targX) as the top y throughout this routine.
		targY = tblGraphBgDisp(dispMode, targetline, 0)
		targX = tblGraphBgDisp(dispMode, targetline, 1)
		dw = tblGraphBgDisp(dispMode, targetline, 2)
		dh = tblGraphBgDisp(dispMode, targetline, 3)
		dht = tblGraphBgDisp(dispMode, targetline, 4)
		
		' データ数でwidth分割
		wd = CDec(dw / no)
		wd2 = CDec(dh / 5)
		
		wdw = CDec(wd / 2 - 5)
		
		If pw.targetRange = 0 Then
			disp_time = 0
		Else
			disp_time = pw.targetGraph
		End If
		
		' 描画座標を計算
		g.FillRectangle(System.Drawing.Brushes.White, targY, targX, dw, dh)
		
		' 縦線:背景描画
		wx = targY
		wy = targX
		' Draws no-1 inner dividers; the outer frame is drawn at the end.
		For w = 1 To no - 1
			' 縦線
			wx = wx + wd
			g.DrawLine(pen2, System.Convert.ToSingle(wx), System.Convert.ToSingle(wy), System.Convert.ToSingle(wx), System.Convert.ToSingle(wy + dh))
		Next w
		
		
		' *** 日付を表示 ***
		
		wx = targY
		' Labels sit below the plot, offset by the column 4 gap.
		wy = targX + dh + dht
		
		' Range 0 labels 0 to no-1. Other ranges label 1 to no, so there are no labels in both
		' cases.
		If pw.targetRange = 0 Then
			cnt = 0
			maxno = no - 1
		Else
			cnt = 1
			maxno = no
		End If
		
		If pw.targetRange = 1 Then
			' Steps back to the most recent configured start weekday. For a start of Monday (1) on
			' a Sunday (0), it moves 1-0-7 = -6 days; for a start of Sunday (0) on a Wednesday
			' (3), it moves -3 days.
			If pw.start_dayweek > pw.curDate.DayOfWeek Then
				wday = pw.curDate.AddDays(CType(pw.start_dayweek - pw.curDate.DayOfWeek - 7, Double))
			Else
				wday = pw.curDate.AddDays(CType(pw.start_dayweek - pw.curDate.DayOfWeek, Double))
			End If
			
			For w = cnt To maxno
				str = libLocalize.LocalDateFormat(wday.ToString("yyyy/MM/dd"), "MDd")
				DispString(g, str, CInt(wx + 10), CInt(wy), 0)
				wday = wday.AddDays(CType(1, Double))
				wx = wx + wd
			Next w
			
		Else
			
			For w = cnt To maxno
				
				' * 時刻表記
				' * 12時間表示の場合
				If pw.targetRange = 0 Then
					If libLocalize.GetTimeType() = 1 Then
						disp_hour = w Mod 12
						If w = 0 Then
							DispString(g, "AM", CType(wx + wdw - 13, Integer), CType(wy + 3, Integer), 2)
							DispString(g, "12", CType(wx + wdw - 3, Integer), CInt(wy), 0)
							
						ElseIf w = 12 Then 
							DispString(g, "PM", CType(wx + wdw - 12, Integer), CType(wy + 3, Integer), 2)
							DispString(g, "12", CType(wx + wdw - 3, Integer), CInt(wy), 0)
							
						Else
							If disp_hour >= 10 Then
								DispString(g, CStr(disp_hour), CType(wx + wdw - 3, Integer), CInt(wy), 0)
								
							Else
								DispString(g, CStr(disp_hour), CType(wx + wdw, Integer), CInt(wy), 0)
							End If
						End If
					Else
						DispString(g, CStr(w), CType(wx + wdw, Integer), CInt(wy), 0)
					End If
				Else
					' Other ranges show the plain slot number, with the same 3-pixel shift for two
					' digits.
					If w >= 10 Then
						DispString(g, CStr(w), CType(wx + wdw - 3, Integer), CInt(wy), 0)
					Else
						DispString(g, CStr(w), CType(wx + wdw, Integer), CInt(wy), 0)
					End If
				End If
				
				wx = wx + wd
			Next w
		End If
		
		' 横線:背景描画
		wy = targX
		' Draws the four inner horizontal grid lines between the five bands.
		For w = 1 To 5 - 1
			wy = wy + wd2
			g.DrawLine(pen3, System.Convert.ToSingle(targY), System.Convert.ToSingle(wy), System.Convert.ToSingle(targY + dw), System.Convert.ToSingle(wy))
		Next w
		
		' ----------------------
		' 目盛値
		wy = targX
		' Six scale values run from smax at the top down to 0 at the bottom in steps of smax/5.
		' For example, smax 10000 gives 10,000, 8,000 and so on down to 0. For targetGraph 3 the
		' values are divided by 100 and shown with two decimals; for 4 they are divided by 10 and
		' shown with one.
		For w = 0 To 5
			g.DrawLine(pen, System.Convert.ToSingle(targY - 6), System.Convert.ToSingle(wy), System.Convert.ToSingle(targY), System.Convert.ToSingle(wy))
			
			If disp_time = 3 Then
				wnum = (smax - (w * (smax / 5))) / 100
				strNumber = String.Format("{0:###,##0.00}", wnum)
			ElseIf disp_time = 4 Then 
				wnum = (smax - (w * (smax / 5))) / 10
				strNumber = String.Format("{0:###,##0.0}", wnum)
			Else
				strNumber = String.Format("{0:##,###,##0}", smax - (w * (smax / 5.0)))
			End If
			
			' Labels are roughly right-aligned to the tick at about 6 pixels per character. For
			' "10,000" the x is targY - 36 - 6.
			If strNumber.Length <= 3 Then
				DispString(g, strNumber, CType(targY - (6 * strNumber.Length) - 10, Integer), CInt(wy - 6), 0)
			ElseIf strNumber.Length <= 7 Then 
				DispString(g, strNumber, CType(targY - (6 * strNumber.Length) - 6, Integer), CInt(wy - 6), 0)
			Else
				DispString(g, strNumber, CType(targY - (6 * strNumber.Length) - 4, Integer), CInt(wy - 6), 0)
			End If
			
			wy = wy + wd2
		Next w
		
		' 外枠線の描画
		g.DrawRectangle(pen, targY, targX, dw, dh)
		pen.Dispose()
		pen2.Dispose()
		pen3.Dispose()
		
	End Sub
	
	
	Public Sub DispVGraphBar(ByVal g As Graphics, ByVal dx As Integer, ByVal dy As Integer, ByVal data1 As Integer, ByVal data2 As Integer, ByVal wd As Integer, ByVal scale_max As Integer, ByVal no As Integer)
		
		Dim h, h2 As Decimal
		
		' h is the plot height of the current range's table row. dy is the baseline, and bars grow
		' upward from it.
		h = tblGraphBgDisp(dispMode, wgconf.pw.targetRange, 3)
		
		' Scales the value to pixels, that is data1/scale_max*h. With data1 5000, scale_max 10000
		' and h 132, the bar is 66 pixels tall.
		h2 = data1 * 100 / scale_max * h / 100
		
		' Capped one pixel below the full height so the bar stays inside the frame.
		If h2 >= h - 1 Then h2 = h - 1
		g.FillRectangle(brush(no).Brush, dx, dy - h2, wd, h2) ' バックグラウンド枠に接する
		
		' 歩く歩数対比
		If data2 <> 0 Then
			h2 = data2 * 100 / scale_max * h / 100
			
			If h2 >= h - 1 Then h2 = h - 1
			g.FillRectangle(brush(5).Brush, dx, dy - h2, wd, h2) ' バックグラウンド枠に接する
			
		End If
		
	End Sub
	
	
	Public Sub DispTargetLine(ByVal g As Graphics, ByVal dx As Integer, ByVal dy As Integer, ByVal data1 As Integer, ByVal data2 As Integer, ByVal scale_max As Integer, ByVal no As Integer)
		
		Dim h, w, h2 As Decimal
		
		' The target line spans the full plot width less one pixel, and is drawn as a 1-pixel-high
		' fill.
		h = tblGraphBgDisp(dispMode, wgconf.pw.targetRange, 3)
		w = tblGraphBgDisp(dispMode, wgconf.pw.targetRange, 2)
		
		If data1 <> 0 Then
			h2 = data1 * 100 / scale_max * h / 100
			' Unlike the bars, a target line may reach the full height h, which is the top frame
			' edge.
			If h2 > h Then h2 = h
			g.FillRectangle(brush(no).Brush, dx, dy - h2, w - 1, 1)
		End If
		
		' 歩く歩数対比
		If data2 <> 0 Then
			h2 = data2 * 100 / scale_max * h / 100
			If h2 > h Then h2 = h
			
			g.FillRectangle(brush(5).Brush, dx, dy - h2, w - 1, 1)
		End If
		
	End Sub
	
	
	'=======================================================================
	'   機能   : 表示データ初期化
	'   返り値 :
	'=======================================================================
	Public Sub InitDispGraph(ByRef wdg() As sWalkDispGraph)
		Dim no As Integer
		
		' Clears entries 0 to 30, so the array needs at least 31 elements.
		For no = 0 To 30
			wdg(no).walk = 0
			wdg(no).swalk = 0
			wdg(no).swalk_time = 0
			wdg(no).calory = 0
			wdg(no).distance = 0
			wdg(no).fatburn = 0
			wdg(no).eventflg = 0
			wdg(no).equipflg = 0
		Next 
		
	End Sub
	
	
	'=======================================================================
	'   機能   : 棒グラフを描画
	'   返り値 :
	'=======================================================================
	Public Sub DispBarGraph(ByVal g As Graphics, ByVal no As Integer, ByRef grpData() As sWalkDispGraph)
		Dim i, maxno, w As Integer
		Dim targY, targX, wd As Decimal
		Dim disp_time As Integer
		Dim d As Decimal
		Dim smax, targetline As Integer
		
		' 全カウント数
		maxno = wgconf.pw.graphDataCnt
		
		' 目盛サイズ
		smax = wgconf.pw.graphScaleMax
		
		targetline = wgconf.pw.targetRange
		
		If targetline = 0 Then
			disp_time = 0
		Else
			disp_time = wgconf.pw.targetGraph
		End If
		
		targY = tblGraphBgDisp(dispMode, targetline, 0)
		' targX is top plus height, which is the graph baseline that bars and target lines measure
		' up from.
		targX = tblGraphBgDisp(dispMode, targetline, 1) + tblGraphBgDisp(dispMode, targetline, 3)
		
		' Each data point gets a slot of width wd. The bar takes three quarters of the slot less 2
		' pixels and starts one eighth of the slot plus 1 pixel in, which roughly centres it. For
		' dispMode 0, row 1 and 7 points: wd ≈ 72.86, w = 53 and the first bar starts at x ≈
		' 172.1.
		wd = CDec(tblGraphBgDisp(dispMode, targetline, 2) / maxno)
		w = wd - wd / 4 - 2
		
		d = targY + (wd / 8) + 1
		
		' -------------------------
		' 設定歩数のラインを描画
		If targetline = 1 Or targetline = 2 Then
			
			Select Case disp_time
				Case 0
					DispTargetLine(g, CInt(targY + 1), CInt(targX), wgconf.walkList.target_walk, wgconf.walkList.target_swalk, smax, disp_time)
				Case 1
					DispTargetLine(g, CInt(targY + 1), CInt(targX), wgconf.walkList.target_swalk_time, 0, smax, disp_time)
				Case 2
					DispTargetLine(g, CInt(targY + 1), CInt(targX), wgconf.walkList.target_calory, 0, smax, disp_time)
				Case 3
					DispTargetLine(g, CInt(targY + 1), CInt(targX), wgconf.walkList.target_distance, 0, smax, disp_time)
				Case 4
					DispTargetLine(g, CInt(targY + 1), CInt(targX), wgconf.walkList.target_fatburn, 0, smax, disp_time)
			End Select
			
		End If
		' ------------------------
		
		For i = 0 To maxno - 1
			
			Select Case disp_time
				Case 0 ' 歩数計
					' Only the walk view (disp_time 0) draws two stacked series and the underline
					' and event markers below the baseline.
					DispVGraphBar(g, CInt(d), CInt(targX), grpData(i).walk, grpData(i).swalk, w, smax, disp_time)
					' アンダーラインをつける
					If grpData(i).equipflg = 1 Then
						g.FillRectangle(brush3.Brush, CSng(d), CSng(targX + 4), 14 - 1, 3)
					End If
					' イベントであり
					If grpData(i).eventflg = 1 Then
						g.DrawImage(imgList.Images(0), CSng(d + 1), CSng(targX + 22))
					End If
				Case 1
					DispVGraphBar(g, CInt(d), CInt(targX), grpData(i).swalk_time, 0, w, smax, disp_time)
				Case 2
					DispVGraphBar(g, CInt(d), CInt(targX), grpData(i).calory, 0, w, smax, disp_time)
				Case 3
					DispVGraphBar(g, CInt(d), CInt(targX), grpData(i).distance, 0, w, smax, disp_time)
				Case 4
					DispVGraphBar(g, CInt(d), CInt(targX), grpData(i).fatburn, 0, w, smax, disp_time)
			End Select
			
			' d stays a Decimal and is advanced by the fractional slot width, so rounding does not
			' build up across slots.
			d = d + wd
			
		Next 
		
	End Sub
	
End Module
