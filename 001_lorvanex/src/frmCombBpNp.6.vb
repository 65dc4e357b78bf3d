' Builds per-slot summaries for a combined blood-pressure and step-count graph form and drives the
' icons, scales and cursor that go with them. BiSetIHData fills biIrregularHeartData from
' biIrregularHeartgrpData, BiSetIHFlg turns those counts into biIrregularHeartbeatFlg, and
' BiDispYearIHLabel reads both to show or hide the twelve year-view icons with count tooltips.
' BiSetMEAveData likewise fills biMEAveData, which BiSetOverMEFlg reads to set OverMEFlg, so each
' setter must run before its reader. The setters share bppgw, BiGraphRangeFlg (0 week, 1 month, 2
' year) and 31-slot arrays. SetGraphData sizes the step graph in pgw for panelGraph_Paint, and
' DataRangeSynchro makes the blood-pressure and step working dates cover the same span.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Public Class frmCombBpNp
	Inherits System.Windows.Forms.Form
#Region "生体グラフ用関数"
	'============================================================================
	'	機能：生体のスタンプ状態のアイコンを表示する
	'	返り：無し
	'------------------------------------------------------------------------------
	'============================================================================
	Private Sub BiDispYearIHLabel()
		' Reused by all twelve month blocks below; each block reloads both counts before building
		' its tooltip.
		Dim temp_total_cnt As Integer
		Dim temp_irregular_cnt As Integer
		'ローカライズ
		Dim nyoutaiperiodic As String = libLocalize.GetResourceString("BpIrregularHeartbeatMsg1")
		Dim nyoutaiarrhythmia As String = libLocalize.GetResourceString("BpIrregularHeartbeatMsg2")
		
		Dim strTootip As String
		' Five parts, indexes 0 to 4, all overwritten in every block, so no text carries over from
		' an earlier month.
		Dim strTemp(4) As String
		
		' In year range slot 0 holds January (BiSetIHData steps months from January 1), so flag
		' and data index N drive PictBoxIHY(N+1); only a flag of exactly 1 shows the icon.
		If (biIrregularHeartbeatFlg(0) = 1) Then
			PictBoxIHY1.Visible = True
			
			temp_total_cnt = biIrregularHeartData(0).total_cnt
			temp_irregular_cnt = biIrregularHeartData(0).irregular_cnt
			
			strTemp(0) = nyoutaiperiodic
			' Option Strict Off lets the Integer count be stored in a String element through
			' implicit conversion.
			strTemp(1) = temp_total_cnt
			strTemp(2) = vbCrLf
			strTemp(3) = nyoutaiarrhythmia
			strTemp(4) = temp_irregular_cnt
			
			strTootip = String.Concat(strTemp)
			ToolTip1.SetToolTip(PictBoxIHY1, strTootip)
		Else
			PictBoxIHY1.Visible = False
		End If
		
		' The same pattern repeats for each later month, changing only the array index and the
		' picture box.
		If (biIrregularHeartbeatFlg(1) = 1) Then
			PictBoxIHY2.Visible = True
			
			temp_total_cnt = biIrregularHeartData(1).total_cnt
			temp_irregular_cnt = biIrregularHeartData(1).irregular_cnt
			
			strTemp(0) = nyoutaiperiodic
			strTemp(1) = temp_total_cnt
			strTemp(2) = vbCrLf
			strTemp(3) = nyoutaiarrhythmia
			strTemp(4) = temp_irregular_cnt
			
			strTootip = String.Concat(strTemp)
			ToolTip1.SetToolTip(PictBoxIHY2, strTootip)
		Else
			PictBoxIHY2.Visible = False
		End If
		
		If (biIrregularHeartbeatFlg(2) = 1) Then
			PictBoxIHY3.Visible = True
			
			temp_total_cnt = biIrregularHeartData(2).total_cnt
			temp_irregular_cnt = biIrregularHeartData(2).irregular_cnt
			
			strTemp(0) = nyoutaiperiodic
			strTemp(1) = temp_total_cnt
			strTemp(2) = vbCrLf
			strTemp(3) = nyoutaiarrhythmia
			strTemp(4) = temp_irregular_cnt
			
			strTootip = String.Concat(strTemp)
			ToolTip1.SetToolTip(PictBoxIHY3, strTootip)
		Else
			PictBoxIHY3.Visible = False
		End If
		
		If (biIrregularHeartbeatFlg(3) = 1) Then
			PictBoxIHY4.Visible = True
			
			temp_total_cnt = biIrregularHeartData(3).total_cnt
			temp_irregular_cnt = biIrregularHeartData(3).irregular_cnt
			
			strTemp(0) = nyoutaiperiodic
			strTemp(1) = temp_total_cnt
			strTemp(2) = vbCrLf
			strTemp(3) = nyoutaiarrhythmia
			strTemp(4) = temp_irregular_cnt
			
			strTootip = String.Concat(strTemp)
			ToolTip1.SetToolTip(PictBoxIHY4, strTootip)
		Else
			PictBoxIHY4.Visible = False
		End If
		
		If (biIrregularHeartbeatFlg(4) = 1) Then
			PictBoxIHY5.Visible = True
			
			temp_total_cnt = biIrregularHeartData(4).total_cnt
			temp_irregular_cnt = biIrregularHeartData(4).irregular_cnt
			
			strTemp(0) = nyoutaiperiodic
			strTemp(1) = temp_total_cnt
			strTemp(2) = vbCrLf
			strTemp(3) = nyoutaiarrhythmia
			strTemp(4) = temp_irregular_cnt
			
			strTootip = String.Concat(strTemp)
			ToolTip1.SetToolTip(PictBoxIHY5, strTootip)
		Else
			PictBoxIHY5.Visible = False
		End If
		
		If (biIrregularHeartbeatFlg(5) = 1) Then
			PictBoxIHY6.Visible = True
			
			temp_total_cnt = biIrregularHeartData(5).total_cnt
			temp_irregular_cnt = biIrregularHeartData(5).irregular_cnt
			
			strTemp(0) = nyoutaiperiodic
			strTemp(1) = temp_total_cnt
			strTemp(2) = vbCrLf
			strTemp(3) = nyoutaiarrhythmia
			strTemp(4) = temp_irregular_cnt
			
			strTootip = String.Concat(strTemp)
			ToolTip1.SetToolTip(PictBoxIHY6, strTootip)
		Else
			PictBoxIHY6.Visible = False
		End If
		
		If (biIrregularHeartbeatFlg(6) = 1) Then
			PictBoxIHY7.Visible = True
			
			temp_total_cnt = biIrregularHeartData(6).total_cnt
			temp_irregular_cnt = biIrregularHeartData(6).irregular_cnt
			
			strTemp(0) = nyoutaiperiodic
			strTemp(1) = temp_total_cnt
			strTemp(2) = vbCrLf
			strTemp(3) = nyoutaiarrhythmia
			strTemp(4) = temp_irregular_cnt
			
			strTootip = String.Concat(strTemp)
			ToolTip1.SetToolTip(PictBoxIHY7, strTootip)
		Else
			PictBoxIHY7.Visible = False
		End If
		
		If (biIrregularHeartbeatFlg(7) = 1) Then
			PictBoxIHY8.Visible = True
			
			temp_total_cnt = biIrregularHeartData(7).total_cnt
			temp_irregular_cnt = biIrregularHeartData(7).irregular_cnt
			
			strTemp(0) = nyoutaiperiodic
			strTemp(1) = temp_total_cnt
			strTemp(2) = vbCrLf
			strTemp(3) = nyoutaiarrhythmia
			strTemp(4) = temp_irregular_cnt
			
			strTootip = String.Concat(strTemp)
			ToolTip1.SetToolTip(PictBoxIHY8, strTootip)
		Else
			PictBoxIHY8.Visible = False
		End If
		
		If (biIrregularHeartbeatFlg(8) = 1) Then
			PictBoxIHY9.Visible = True
			
			temp_total_cnt = biIrregularHeartData(8).total_cnt
			temp_irregular_cnt = biIrregularHeartData(8).irregular_cnt
			
			strTemp(0) = nyoutaiperiodic
			strTemp(1) = temp_total_cnt
			strTemp(2) = vbCrLf
			strTemp(3) = nyoutaiarrhythmia
			strTemp(4) = temp_irregular_cnt
			
			strTootip = String.Concat(strTemp)
			ToolTip1.SetToolTip(PictBoxIHY9, strTootip)
		Else
			PictBoxIHY9.Visible = False
		End If
		
		If (biIrregularHeartbeatFlg(9) = 1) Then
			PictBoxIHY10.Visible = True
			
			temp_total_cnt = biIrregularHeartData(9).total_cnt
			temp_irregular_cnt = biIrregularHeartData(9).irregular_cnt
			
			strTemp(0) = nyoutaiperiodic
			strTemp(1) = temp_total_cnt
			strTemp(2) = vbCrLf
			strTemp(3) = nyoutaiarrhythmia
			strTemp(4) = temp_irregular_cnt
			
			strTootip = String.Concat(strTemp)
			ToolTip1.SetToolTip(PictBoxIHY10, strTootip)
		Else
			PictBoxIHY10.Visible = False
		End If
		
		If (biIrregularHeartbeatFlg(10) = 1) Then
			PictBoxIHY11.Visible = True
			
			temp_total_cnt = biIrregularHeartData(10).total_cnt
			temp_irregular_cnt = biIrregularHeartData(10).irregular_cnt
			
			strTemp(0) = nyoutaiperiodic
			strTemp(1) = temp_total_cnt
			strTemp(2) = vbCrLf
			strTemp(3) = nyoutaiarrhythmia
			strTemp(4) = temp_irregular_cnt
			
			strTootip = String.Concat(strTemp)
			ToolTip1.SetToolTip(PictBoxIHY11, strTootip)
		Else
			PictBoxIHY11.Visible = False
		End If
		
		' Index 11 is the last of the twelve year slots; the arrays hold 31 slots, but slots 12 to
		' 30 have no year icon.
		If (biIrregularHeartbeatFlg(11) = 1) Then
			PictBoxIHY12.Visible = True
			
			temp_total_cnt = biIrregularHeartData(11).total_cnt
			temp_irregular_cnt = biIrregularHeartData(11).irregular_cnt
			
			strTemp(0) = nyoutaiperiodic
			strTemp(1) = temp_total_cnt
			strTemp(2) = vbCrLf
			strTemp(3) = nyoutaiarrhythmia
			strTemp(4) = temp_irregular_cnt
			
			strTootip = String.Concat(strTemp)
			ToolTip1.SetToolTip(PictBoxIHY12, strTootip)
		Else
			PictBoxIHY12.Visible = False
		End If
	End Sub
	'============================================================================
	'	機能：生体のスタンプ状態のアイコンをクリア
	'	返り：無し
	'------------------------------------------------------------------------------
	'============================================================================
	Private Sub BiDispWeekIHLabelClear()
		' Seven icons, one per day slot of a Sunday-to-Saturday week; only visibility is reset,
		' tooltips keep their last text.
		PictBoxIHW1.Visible = False
		PictBoxIHW2.Visible = False
		PictBoxIHW3.Visible = False
		PictBoxIHW4.Visible = False
		PictBoxIHW5.Visible = False
		PictBoxIHW6.Visible = False
		PictBoxIHW7.Visible = False
	End Sub
	Private Sub BiDispMonthIHLabelClear()
		' Thirty-one icons so the longest month is covered; shorter months leave the trailing
		' icons hidden.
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
	Private Sub BiDispYearIHLabelClear()
		' Twelve icons, one per month of the year view.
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
	'============================================================================
	'	機能：血圧のデータ内容よりスタンプ状態を作成
	'	返り：無し
	'------------------------------------------------------------------------------
	'============================================================================
	Private Sub BiSetMEAveData()
		Dim i As Integer
		Dim rBPflg As Integer
		Dim jBPflg As Integer
		Dim jBPmax As Integer
		Dim jBPmin As Integer
		Dim rBPmax As Integer
		Dim rBPmin As Integer
		Dim target_min As Integer
		Dim targetDay As Date
		
		Dim loopd As Integer
		Dim target_date As Date
		Dim buf_date As Date
		
		'データが１件もない時は作成しない
		If (bppgw.bpalldatacnt = 0) Then
			Exit Sub
		End If
		
		'スタンプ状態を消す
		For i = 0 To 30
			' All 31 slots are reset so slots outside the current range, and days lacking both
			' measurement types, end with me_ave 0.
			biMEAveData(i).target_date = CDate("#0:0:0#")
			biMEAveData(i).me_sa = 0
			biMEAveData(i).me_ave = 0
			biMEAveData(i).input_type = 0
		Next 
		
		'表示範囲の最初の日を取得
		Select Case BiGraphRangeFlg
			Case 1
				target_min = System.DateTime.DaysInMonth(bppgw.bpcurDate.Year, bppgw.bpcurDate.Month)
				buf_date = CDate(bppgw.bpcurDate.Year & "/" & bppgw.bpcurDate.Month & "/" & "1")
				targetDay = CDate(bppgw.bpcurDate.Year & "/" & bppgw.bpcurDate.Month & "/" & target_min)
			Case 0
				'１週間の場合は日曜～土曜
				target_min = 7
				' DayOfWeek counts Sunday as 0, so a Wednesday (3) steps back three days to that
				' week's Sunday.
				buf_date = bppgw.bpcurDate.AddDays(-bppgw.bpcurDate.DayOfWeek)
				targetDay = buf_date.AddDays(6)
			Case 2
				'１年の場合は１月の１日
				target_min = 12
				buf_date = CDate(bppgw.bpcurDate.Year & "/" & "1" & "/" & "1")
				targetDay = CDate(bppgw.bpcurDate.Year & "/" & "12" & "/" & "1")
		End Select
		
		'表示範囲の各日について以下を行う
		For i = 0 To target_min - 1
			rBPflg = 0
			jBPflg = 0
			
			' Week and month slots advance by day, year slots by month from January 1, so in year
			' range a record matches only if its target_date is the first of that month.
			If ((BiGraphRangeFlg = 0) Or (BiGraphRangeFlg = 1)) Then
				target_date = buf_date.AddDays(i)
			Else
				target_date = buf_date.AddMonths(i)
			End If
			
			'読み込んだ血圧データより
			'今チェックしている日と同じ日付の血圧を全て集計する。
			For loopd = 0 To bppgw.bpgraphDataCnt - 1
				If (biMEAvegrpData(loopd).target_date > target_date) Then
					Exit For
					
				End If
				If (target_date = biMEAvegrpData(loopd).target_date) Then
					' Type 0 records feed the r averages and type 2 records the j averages;
					' measure_cnt > 0 prevents division by zero, and any other type is skipped.
					If ((biMEAvegrpData(loopd).measure_type = 0) And (biMEAvegrpData(loopd).measure_cnt > 0)) Then
						' Sums are divided by the count and rounded through ToHalfAdjust with 0
						' digits, e.g. bpmax_sum 385 over 3 measurements gives 128.33, rounded to
						' 128.
						rBPmax = modBpGraph1.ToHalfAdjust(biMEAvegrpData(loopd).bpmax_sum / biMEAvegrpData(loopd).measure_cnt, 0)
						rBPmin = modBpGraph1.ToHalfAdjust(biMEAvegrpData(loopd).bpmin_sum / biMEAvegrpData(loopd).measure_cnt, 0)
						rBPflg = 1
						
						'手入力にの値は採用しない。
					ElseIf ((biMEAvegrpData(loopd).measure_type = 2) And (biMEAvegrpData(loopd).measure_cnt > 0)) Then 
						jBPmax = modBpGraph1.ToHalfAdjust(biMEAvegrpData(loopd).bpmax_sum / biMEAvegrpData(loopd).measure_cnt, 0)
						jBPmin = modBpGraph1.ToHalfAdjust(biMEAvegrpData(loopd).bpmin_sum / biMEAvegrpData(loopd).measure_cnt, 0)
						jBPflg = 1
					End If
				End If
				' This check sits inside the record loop, so once a day has both types every
				' further record of that day rewrites the slot; me_sa is rBPmax minus jBPmax (135
				' − 120 = 15) and me_ave is ToHalfAdjust of (135 + 120) / 2 = 127.5.
				If ((rBPflg = 1) And (jBPflg = 1)) Then
					biMEAveData(i).target_date = biMEAvegrpData(loopd).target_date
					biMEAveData(i).me_sa = rBPmax - jBPmax
					biMEAveData(i).me_ave = modBpGraph1.ToHalfAdjust((rBPmax + jBPmax) / 2, 0)
					' input_type is taken from the record at which both types became available.
					biMEAveData(i).input_type = biMEAvegrpData(loopd).input_type
				End If
			Next 
		Next 
	End Sub
	'============================================================================
	'	機能：血圧のデータより平均血圧の差がユーザ設定以上の時、フラグオン
	'	返り：無し
	'------------------------------------------------------------------------------
	Private Sub BiSetOverMEFlg()
		Dim loop1 As Integer
		Dim me_gap_min As Integer
		
		'測定フラグクリア
		For loop1 = 0 To 30
			' All 31 flags are cleared first, so a negative threshold below leaves every flag at
			' 0.
			OverMEFlg(loop1) = 0
		Next 
		
		'平均血圧の差の下限取得
		me_gap_min = bpuserconf.me_gap
		
		'平均血圧の差が下限より大きい時、フラグオン
		If ((me_gap_min >= 0)) Then
			For loop1 = 0 To 30
				' me_ave > 0 excludes slots that never received both types; the test is >= on the
				' signed difference, so with me_gap 10 a me_sa of 10 or 15 sets the flag while −12
				' does not.
				If ((biMEAveData(loop1).me_ave > 0) And (biMEAveData(loop1).me_sa >= me_gap_min)) Then
					OverMEFlg(loop1) = 1
				Else
					OverMEFlg(loop1) = 0
				End If
			Next 
		End If
	End Sub
	'============================================================================
	'	機能：不整脈のデータ内容よりスタンプ状態を作成
	'	返り：無し
	'------------------------------------------------------------------------------
	'============================================================================
	Private Sub BiSetIHData()
		Dim i As Integer
		Dim target_min As Integer
		Dim loopd As Integer
		Dim bufferDate As Date
		Dim targetDay As Date
		
		'データが１件もない時は作成しない
		If (bppgw.bpalldatacnt = 0) Then
			Exit Sub
		End If
		
		'不整脈データをクリア
		For i = 0 To 30
			biIrregularHeartData(i).target_date = CDate("#0:0:0#")
			biIrregularHeartData(i).total_cnt = 0
			biIrregularHeartData(i).irregular_cnt = 0
		Next 
		
		'表示範囲の最初の日を取得
		Select Case BiGraphRangeFlg
			Case 1
				target_min = System.DateTime.DaysInMonth(bppgw.bpcurDate.Year, bppgw.bpcurDate.Month)
				bufferDate = CDate(bppgw.bpcurDate.Year & "/" & bppgw.bpcurDate.Month & "/" & "1")
				targetDay = CDate(bppgw.bpcurDate.Year & "/" & bppgw.bpcurDate.Month & "/" & target_min)
			Case 0
				'１週間の場合は日曜～土曜
				target_min = 7
				bufferDate = bppgw.bpcurDate.AddDays(-bppgw.bpcurDate.DayOfWeek)
				targetDay = bufferDate.AddDays(6)
			Case 2
				'１年の場合は１月の１日
				target_min = 12
				bufferDate = CDate(bppgw.bpcurDate.Year & "/" & "1" & "/" & "1")
				targetDay = CDate(bppgw.bpcurDate.Year & "/" & "12" & "/" & "1")
		End Select
		
		For i = 0 To target_min - 1
			
			If ((BiGraphRangeFlg = 0) Or (BiGraphRangeFlg = 1)) Then
				'日付を作成
				targetDay = bufferDate.AddDays(i)
			Else
				targetDay = bufferDate.AddMonths(i)
			End If
			
			' Unlike the ME slots, every slot in range gets its date even when no record matches,
			' with counts left at 0.
			biIrregularHeartData(i).target_date = targetDay
			
			'不整脈データより都度チェックしている時点のデータを集計する
			For loopd = 0 To bppgw.bpgraphDataCnt - 1
				' Leaving via Nextift ends the scan for this slot at the first later-dated record,
				' again assuming ascending order by date.
				If (biIrregularHeartgrpData(loopd).target_date > targetDay) Then
					GoTo Nextift
				End If
				' Counts are assigned rather than added, so when several records share the slot
				' date the last one scanned wins.
				If (targetDay = biIrregularHeartgrpData(loopd).target_date) Then
					biIrregularHeartData(i).total_cnt = biIrregularHeartgrpData(loopd).total_cnt
					biIrregularHeartData(i).irregular_cnt = biIrregularHeartgrpData(loopd).irregular_cnt
				End If
			Next loopd
			
			
Nextift: 
		Next i
	End Sub
	'****************************************************************************
	'機能      :不整脈のデータより評価結果がIRPOA該当としてフラグをセットする
	'返り値    :なし
	'****************************************************************************
	Private Sub BiSetIHFlg()
		Dim loop1 As Integer
		
		'不整脈フラグをクリア
		For loop1 = 0 To 30
			biIrregularHeartbeatFlg(loop1) = 0
		Next loop1
		
		'不整脈の数が０より多い時フラグオン
		For loop1 = 0 To 30
			' A slot is flagged only when its irregular count is above zero; total_cnt plays no
			' part.
			If (biIrregularHeartData(loop1).irregular_cnt > 0) Then
				biIrregularHeartbeatFlg(loop1) = 1
			Else
				biIrregularHeartbeatFlg(loop1) = 0
			End If
		Next loop1
	End Sub
#End Region
	'============================================================================
	'	機能：作業系・画面系の変数を初期化
	'	返り：無し
	'----------------------------------------------------------------------------
	'============================================================================
	Private Sub InitPgWork()
		With pgw
			' Starting view settings; graphScaleMax 2500 is one of the steps in SetGraphData's
			' scale table.
			.targetGraph = 1
			.targetRange = 1
			.graphScaleMax = 2500
			.graphDataCnt = 24
			' Rebuilding the date from year, month and day parts keeps today's date with the time
			' of day dropped.
			.curDate = Date.Parse(Date.Now.Year & "/" & Date.Now.Month & "/" & Date.Now.Day)
			.dispMode = 1
			.npalldatacnt = 0
		End With
	End Sub
	'============================================================================
	'	機能：データのスタート日より今までの範囲をBPとNPで合わせる
	'	返り：無し
	'----------------------------------------------------------------------------
	'============================================================================
	Private Sub DataRangeSynchro(ByRef bppgw As modBpDefine.sBpPgWork, ByRef pgw As sPgWork)
		
		' Both structures are ByRef, so the later end date wins in both; on a tie the
		' blood-pressure values are kept, and the side whose end date moves also takes the other
		' side's current date.
		If (bppgw.bpdataEndDate >= pgw.dataEndDate) Then
			pgw.dataEndDate = bppgw.bpdataEndDate 'NPのデータが少ないときBPに合わせる
			pgw.curDate = bppgw.bpcurDate 'NPのデータが少ないときBPに合わせる
		Else
			bppgw.bpdataEndDate = pgw.dataEndDate 'BPのデータが少ないときNPに合わせる
			bppgw.bpcurDate = pgw.curDate 'BPのデータが少ないときNPに合わせる
		End If
		
		
		' The earlier start date wins in both, with ties again favoring the blood-pressure side;
		' the current-date copy here runs last, so it overrides the one made by the end-date step.
		If (bppgw.bpdataStartDate <= pgw.dataStartDate) Then
			pgw.dataStartDate = bppgw.bpdataStartDate 'BPのデータが古いときNPに合わせる
			pgw.curDate = bppgw.bpcurDate 'BPのデータが古いときNPに合わせる
		Else
			bppgw.bpdataStartDate = pgw.dataStartDate 'NPのデータが古いときBPに合わせる
			bppgw.bpcurDate = pgw.curDate 'NPのデータが古いときBPに合わせる
		End If
	End Sub
	'============================================================================
	'	機能：グラフの画面を更新
	'	返り：無し
	'----------------------------------------------------------------------------
	'============================================================================
	Private Sub panelGraph_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles panelGraph.Paint
		Dim g As System.Drawing.Graphics = e.Graphics
		
		'歩数・運動量データの設定
		modNpGraph1.SetGraphConf(pgw, walkListData)
		
		' The background is drawn before the bars so the bars end up on top of it.
		modNpGraph1.DispVGraphBG(g, pgw)
		modNpGraph1.DispBarGraph(g, pgw.targetRange, grpData)
	End Sub
	'============================================================================
	'	機能：歩数・運動量データの設定
	'	返り：無し
	'----------------------------------------------------------------------------
	'============================================================================
	Public Sub SetGraphData()
		Dim max_data As Integer
		Dim max_scale_table() As Integer = {24, 7, 31, 12, 0}
		' Scale steps in ascending order; the graph ceiling becomes the first step strictly above
		' the data peak.
		Dim Category_max() As Integer = {50, 100, 150, 250, 500, 2500, 5000, 7500, 10000, 15000, 20000, 25000, 50000, 100000, 150000, 200000, 250000, 300000, 500000, 750000, 1000000, 1500000, 2000000, 2500000, 5000000, 10000000, 15000000}
		' Slot counts indexed by targetRange (24, 7, 31, 12, 0); the month entry is replaced below
		' by the real length of the month.
		Dim graph_data_cnt() As Integer = {24, 7, 31, 12, 0}
		Dim target_request As Integer
		Dim dataCounter As Integer
		Dim temp_data As Integer
		Dim targetDay As Date
		
		max_data = 0
		
		temp_data = 0
		' Range 0 always graphs the first data kind (walk) whatever targetGraph says.
		If (pgw.targetRange = 0) Then
			target_request = 0
		Else
			target_request = pgw.targetGraph
		End If
		
		If (pgw.targetRange = 2) Then
			' Day 0 of the next month is the last day of the current month, so a February in a
			' leap year yields 29 slots.
			targetDay = DateSerial(VB.Year(pgw.curDate), VB.Month(pgw.curDate) + 1, 0)
			pgw.graphDataCnt = targetDay.Day
		Else
			pgw.graphDataCnt = graph_data_cnt(pgw.targetRange)
		End If
		
		' Finds the peak of the chosen data kind over the visible slots; a targetGraph outside 0
		' to 4 matches no case, so temp_data stays 0 and the peak stays 0.
		For dataCounter = 0 To pgw.graphDataCnt - 1
			Select Case target_request
				Case 0
					temp_data = grpData(dataCounter).walk
				Case 1
					temp_data = grpData(dataCounter).swalk_time
				Case 2
					temp_data = grpData(dataCounter).calory
				Case 3
					temp_data = grpData(dataCounter).distance
				Case 4
					temp_data = grpData(dataCounter).fatburn
			End Select
			If (max_data < temp_data) Then
				max_data = temp_data
			End If
		Next 
		
		Select Case target_request 'データの最大値の設定
			Case 0
				dataMax.walk = max_data
			Case 1
				dataMax.swalk_time = max_data
			Case 2
				dataMax.calory = max_data
			Case 3
				dataMax.distance = max_data
			Case 4
				dataMax.fatburn = max_data
		End Select
		
		' For ranges 1 and 2 the peak is raised to the user's target when the target is higher, so
		' a walk peak of 6200 with a target of 8000 sizes the scale for 8000.
		If ((pgw.targetRange = 1) Or (pgw.targetRange = 2)) Then
			Select Case target_request '運動量・歩数と目標値の高い方に合わせる    
				Case 0
					If (dataMax.walk >= walkListData.target_walk) Then
						max_data = dataMax.walk
					Else
						max_data = walkListData.target_walk
					End If
				Case 1
					If (dataMax.swalk_time >= walkListData.target_swalk_time) Then
						max_data = dataMax.swalk_time
					Else
						max_data = walkListData.target_swalk_time
					End If
				Case 2
					If (dataMax.calory >= walkListData.target_calory) Then
						max_data = dataMax.calory
					Else
						max_data = walkListData.target_calory
					End If
				Case 3
					If (dataMax.distance >= walkListData.target_distance) Then
						max_data = dataMax.distance
					Else
						max_data = walkListData.target_distance
					End If
				Case 4
					If (dataMax.fatburn >= walkListData.target_fatburn) Then
						max_data = dataMax.fatburn
					Else
						max_data = walkListData.target_fatburn
					End If
			End Select
		Else
			Select Case target_request
				Case 0
					max_data = dataMax.walk
				Case 1
					max_data = dataMax.swalk_time
				Case 2
					max_data = dataMax.calory
				Case 3
					max_data = dataMax.distance
				Case 4
					max_data = dataMax.fatburn
			End Select
		End If
		
		' Picks the first step strictly greater than the peak: 8000 gives 10000, while exactly
		' 10000 gives 15000; a peak at or above the largest step matches none and graphScaleMax
		' keeps its previous value.
		For dataCounter = 0 To UBound(Category_max)
			If (Category_max(dataCounter) > max_data) Then
                pgw.graphScaleMax = Category_max(dataCounter)
                Exit For
			End If
		Next 
    End Sub
    '============================================================================
    '	機能：グラフ表上でマウスをクリックした時の処理
    '	返り：無し
    '----------------------------------------------------------------------------
    '============================================================================
    Private Sub panelGraph_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles panelGraph.MouseDown
        ' The pressed button is stored in LastClick; nothing else happens for any button.
        LastClick = e.Button
        If (e.Button = MouseButtons.Right) Then
            Exit Sub 
        End If
    End Sub
    '============================================================================
    '	機能：タイマーでよばれてマウスの位置に合わせてカーソルを変える
    '	返り：無し
    '----------------------------------------------------------------------------
    '============================================================================
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The pointer position is taken relative to panelGraph into mouseX and mouseY on every
        ' tick, before the halt check.
        Call libUtil.GetControlMousePosition(panelGraph, mouseX, mouseY)
        Dim ParentForm As frmGraphMain
        ' Assumes the hosting form is a frmGraphMain; CType throws if the parent is of another
        ' type.
        ParentForm = CType(Me.ParentForm, frmGraphMain)

        ' While the parent reports a halt, the cursor is left as it was.
        If ParentForm.CheckFormHaltFlg() <> False Then
            Exit Sub
        End If
        Dim AdjRange As Boolean

        ' The hand cursor is shown only when the pointer is inside targetRect.
        AdjRange = targetRect.Contains(mouseX, mouseY)

        With pgw
            ' Marks a 14-pixel strip at the bottom of targetRect; with Y 20 and Height 300 the
            ' strip starts below 306.
            Dim scrollOverTop As Integer = targetRect.Height + targetRect.Y - 14

            ' In range 1, a pointer inside that bottom strip gets the default cursor even though
            ' it lies within targetRect.
            If .targetRange = 1 And mouseY > scrollOverTop Then
                panelGraph.Cursor = Cursors.Default
            ElseIf AdjRange = True Then
                panelGraph.Cursor = Cursors.Hand
            Else
                panelGraph.Cursor = Cursors.Default
            End If
        End With

    End Sub
End Class
