' Reads blood-pressure readings and weekly summaries for the current user (dbuser_id) from BPData
' and WeeklyBPData, and copies them into graph arrays that the caller supplies. Each routine
' builds a SQL string, with dates formatted as yyyy/MM/dd, passed through SqlDateChange and
' wrapped in # delimiters. It then opens Db, reads rows with Db.nextDB and Db.result until nextDB
' returns True, closes Db, and reports the row count through pw.bpgraphDataCnt or a ByRef count.
' Date windows come from BpSetYearDay, BpSetAllDay, BpSetWeekAvgDay or the
' BpWeekStartDate/BpWeekEndDate values. The cursor fields pw.bpcurDate, bpcurTime and
' bpcurMeasureID anchor the paged queries. Callers must size each array to hold every row a query
' can return.
Option Strict Off
Option Explicit On

Partial Module modBpDB
	'データベースアクセス用クラス

	Public Sub BpGetYearIrregularHeartbeatData(ByVal graph_type As Integer, ByRef pw As sBpPgWork, ByRef wdg() As sBpIrregularHeartDispGraph)

		Dim wsql As String
		Dim wret As Object
		Dim wwk As String
		Dim i As Integer
		Dim j As Integer
		Dim cnt As Integer
		Dim st, ed As DateTime

		' Clears twelve slots, so wdg needs at least twelve entries; slots beyond the months found
		' keep a zero date and zero counts.
		For i = 0 To 11
			wdg(i).target_date = CDate("#0:0:0#")
			wdg(i).total_cnt = 0
			wdg(i).irregular_cnt = 0
		Next

		'開始日終了日計算
		BpSetYearDay(pw, st, ed)

		' Counts readings with OUT_FLG = 0 per month inside the window, grouped and ordered by the
		' yyyy/mm text, so wdg fills in ascending month order.
		wsql = "SELECT FORMAT(BPData.DISPLAY_DATE,'yyyy/mm') AS DISPLAY_MONTH, COUNT(*) AS TOTAL_CNT " & _
			   "FROM BPData WHERE BPData.USER_ID=" & CStr(dbuser_id) & " AND BPData.DISPLAY_DATE >= #" & SqlDateChange(st.ToString("yyyy/MM/dd")) & "# AND BPData.DISPLAY_DATE <= #" & SqlDateChange(ed.ToString("yyyy/MM/dd")) & "# AND BPData.OUT_FLG = 0 "
		wsql = wsql & "GROUP BY FORMAT(BPData.DISPLAY_DATE,'yyyy/mm') ORDER BY FORMAT(BPData.DISPLAY_DATE,'yyyy/mm')"

		Db.openDB()
		wret = Db.query(wsql)
		i = 0
		While Not Db.nextDB(wret)
			wwk = Db.result(wret, "DISPLAY_MONTH")
			' The month text plus "/01" parses as the first day of that month, which is the key
			' the second pass matches on.
			wwk = wwk & "/01"
			wdg(i).target_date = CDate(wwk)
			wdg(i).total_cnt = Db.result(wret, "TOTAL_CNT")
			i = i + 1
		End While
		Db.closeDB()
		' Only the first cnt slots hold real months; the second pass searches just these.
		cnt = i

		' Same window and filter as the first query, but counts only readings with ARTH_FLG = 1.
		wsql = "SELECT FORMAT(BPData.DISPLAY_DATE,'yyyy/mm') AS DISPLAY_MONTH, COUNT(*) AS IH_CNT " & _
			   "FROM BPData WHERE BPData.USER_ID=" & CStr(dbuser_id) & " AND BPData.DISPLAY_DATE >= #" & SqlDateChange(st.ToString("yyyy/MM/dd")) & "# AND BPData.DISPLAY_DATE <= #" & SqlDateChange(ed.ToString("yyyy/MM/dd")) & "# AND BPData.OUT_FLG = 0 AND BPData.ARTH_FLG = 1  " & _
			   "GROUP BY FORMAT(BPData.DISPLAY_DATE,'yyyy/mm') ORDER BY FORMAT(BPData.DISPLAY_DATE,'yyyy/mm')"
		Db.openDB()
		wret = Db.query(wsql)
		i = 0
		While Not Db.nextDB(wret)
			wwk = Db.result(wret, "DISPLAY_MONTH")
			wwk = wwk & "/01"
			Dim wcnt As String = Db.result(wret, "IH_CNT")
			' Matched by month date rather than by position, because months with no flagged
			' readings are absent from this result, so row positions differ from the first pass. A
			' month found here but not in the first pass is ignored.
			For j = 0 To cnt - 1
				If CDate(wwk) = wdg(j).target_date Then
					wdg(j).irregular_cnt = CLng(wcnt)
				End If
			Next
			i = i + 1
		End While
		Db.closeDB()
		' The month count comes from the first query; the counter from the second loop does not
		' affect the result.
		pw.bpgraphDataCnt = cnt
	End Sub

	Public Sub BpGetAllHendoData(ByVal graph_type As Integer, ByRef pw As sBpPgWork, ByRef wdg() As sBpDispGraph)

		Dim wsql As String
		Dim wret As Object
		Dim i As Integer
		Dim st, ed As DateTime

		'開始日終了日計算
		BpSetAllDay(pw, st, ed)

		' Returns up to 91 readings, newest first. It takes readings displayed from
		' BpVisibleDataStartDate through ed, plus readings on day st that come before the cursor
		' time, or at the cursor time with MEASURE_ID at or below the cursor ID.
		wsql = "SELECT TOP 91 * FROM BPData WHERE" & _
				"	 BPData.USER_ID=" & CStr(dbuser_id) & " AND BPData.OUT_FLG = 0" & _
				"	AND" & _
				"	(" & _
				"	(" & _
				"		DISPLAY_DATE <= #" & SqlDateChange(ed.ToString("yyyy/MM/dd")) & "#" & _
				"		AND DISPLAY_DATE >= #" & SqlDateChange(BpVisibleDataStartDate.ToString("yyyy/MM/dd")) & "#" & _
				"		)" & _
				"	OR ( " & _
				"		DISPLAY_DATE = #" & SqlDateChange(st.ToString("yyyy/MM/dd")) & "#" & _
				"		AND (BPData.DISPLAY_TIME < " & CStr(pw.bpcurTime) & _
				"			 OR (BPData.DISPLAY_TIME = " & CStr(pw.bpcurTime) & _
				"				 AND BPData.MEASURE_ID <=  " & CStr(pw.bpcurMeasureID) & _
				"			)" & _
				"		)" & _
				"	)" & _
				"	) ORDER BY" & _
				"	BPData.MEASURE_DATE DESC," & _
				"	BPData.MEASURE_TIME DESC," & _
				"	BPData.MEASURE_ID DESC"

		Db.openDB()
		wret = Db.query(wsql)
		i = 0
		While Not Db.nextDB(wret)
			wdg(i).measure_id = CLng(Db.result(wret, "MEASURE_ID"))
			wdg(i).maxbp = Db.result(wret, "MAXBP")
			wdg(i).minbp = Db.result(wret, "MINBP")
			wdg(i).pulse = Db.result(wret, "PULSE")
			wdg(i).measure_date = Db.result(wret, "MEASURE_DATE")
			wdg(i).measure_time = Db.result(wret, "MEASURE_TIME")
			wdg(i).input_type = Db.result(wret, "INPUT_TYPE")
			wdg(i).measure_type = Db.result(wret, "MEASURE_TYPE")
			wdg(i).display_date = Db.result(wret, "DISPLAY_DATE")
			wdg(i).display_time = Db.result(wret, "DISPLAY_TIME")
			i = i + 1
		End While
		Db.closeDB()
		' Number of rows filled, at most 91 because of TOP 91.
		pw.bpgraphDataCnt = i
	End Sub

	Public Sub BpGetWeekAvgData(ByVal graph_type As Integer, ByRef pw As sBpPgWork, ByRef wdg() As sBpMeDispGraph)
		Dim wsql As String
		Dim wret As Object
		Dim i As Integer
		Dim st, ed As DateTime

		' Resets wdg before filling, so slots past the returned rows hold the initial values.
		BpInitMEDispGraph(wdg)

		'開始日終了日計算
		BpSetWeekAvgDay(pw, st, ed)

		' For model_type 2, the query takes the nine weekly rows whose MEASURE_NUMBER is at or
		' below BpHEM7080ITWeekAVGBaseSerial, highest first. Other models select by WEEK_DATE
		' between st and ed, newest first.
		If BpModelInfo.model_type = 2 Then
			wsql = "SELECT TOP 9 * FROM ( " & _
				   "SELECT * FROM " & _
				   "WeeklyBPData WHERE " & _
				   "WeeklyBPData.USER_ID=" & CStr(dbuser_id) & " AND " & _
				   "WeeklyBPData.MEASURE_NUMBER <= " & CStr(BpHEM7080ITWeekAVGBaseSerial) & " " & _
				   "ORDER BY WeeklyBPData.MEASURE_NUMBER DESC )"
		Else
			wsql = "SELECT * FROM " & _
				   "WeeklyBPData WHERE " & _
				   "WeeklyBPData.USER_ID=" & CStr(dbuser_id) & " AND " & _
				   "WeeklyBPData.WEEK_DATE >= " & _
				   "#" & SqlDateChange(st.ToString("yyyy/MM/dd")) & "# AND " & _
				   "WeeklyBPData.WEEK_DATE <= " & _
				   "#" & SqlDateChange(ed.ToString("yyyy/MM/dd")) & "# ORDER BY WeeklyBPData.WEEK_DATE DESC"
		End If

		Db.openDB()
		wret = Db.query(wsql)
		i = 0
		While Not Db.nextDB(wret)
			wdg(i).target_date = Db.result(wret, "WEEK_DATE")
			wdg(i).wake_bpmax_sum = Db.result(wret, "WAKE_BPMAX_SUM")
			wdg(i).wake_bpmin_sum = Db.result(wret, "WAKE_BPMIN_SUM")
			wdg(i).wake_pulse_sum = Db.result(wret, "WAKE_PULSE_SUM")
			wdg(i).wake_measure_cnt = Db.result(wret, "WAKE_MEASURE_CNT")
			wdg(i).usual_bpmax_sum = Db.result(wret, "USUAL_BPMAX_SUM")
			wdg(i).usual_bpmin_sum = Db.result(wret, "USUAL_BPMIN_SUM")
			wdg(i).usual_pulse_sum = Db.result(wret, "USUAL_PULSE_SUM")
			wdg(i).usual_measure_cnt = Db.result(wret, "USUAL_MEASURE_CNT")
			wdg(i).sleep_bpmax_sum = Db.result(wret, "SLEEP_BPMAX_SUM")
			wdg(i).sleep_bpmin_sum = Db.result(wret, "SLEEP_BPMIN_SUM")
			wdg(i).sleep_pulse_sum = Db.result(wret, "SLEEP_PULSE_SUM")
			wdg(i).sleep_measure_cnt = Db.result(wret, "SLEEP_MEASURE_CNT")
			wdg(i).input_type = Db.result(wret, "INPUT_TYPE")
			wdg(i).measure_number = Db.result(wret, "MEASURE_NUMBER")
			i = i + 1
		End While
		Db.closeDB()

		'QAOQ-037：週間データのない場合は先頭に現在日時を設定する
		If i = 0 Then
			wdg(0).target_date = pw.bpcurDate
		End If

		' Stays 0 when no weekly rows exist, even though slot 0 carries a date.
		pw.bpgraphDataCnt = i

	End Sub

	Public Sub BpGetMaxMEASURE_ID(ByRef pw As sBpPgWork)
		Dim max_id As Long
		Dim wsql As String
		Dim wret As Object
		Dim i As Integer

		' Covers every reading up to bpcurDate regardless of OUT_FLG. The aggregate yields a
		' single row, so the loop assigns max_id once.
		wsql = "SELECT MAX(MEASURE_ID) AS MAX_MEASURE_ID" & _
			   " FROM BPData WHERE BPData.USER_ID=" & CStr(dbuser_id) & _
			   " AND DISPLAY_DATE <= #" & SqlDateChange(pw.bpcurDate.ToString("yyyy/MM/dd")) & _
			   "#"

		Db.openDB()
		wret = Db.query(wsql)
		i = 0
		While Not Db.nextDB(wret)
			max_id = Db.result(wret, "MAX_MEASURE_ID")
			i = i + 1
		End While
		Db.closeDB()
		' Storing the highest ID as the cursor lets the <= MEASURE_ID test in BpGetAllHendoData
		' include the newest reading on the cursor day.
		pw.bpcurMeasureID = max_id
	End Sub

	Public Sub BpGetBefore90(ByRef d As DateTime, ByRef id As Long, ByRef pw As sBpPgWork)
		Dim wsql As String
		Dim wret As Object
		Dim i As Integer
		Dim st, ed As DateTime
		Dim wtime As Integer

		i = 0
		BpSetAllDay(pw, st, ed)

		' The inner query takes the 91 readings at or after the cursor (date, then time, then
		' measure ID), oldest first. The outer TOP 1 with descending order then picks the last of
		' them. That is the reading 90 positions after the cursor, or the newest one if fewer
		' follow. Example: with 40 later readings, the 40th is returned.
		wsql = "SELECT TOP 1 * FROM (SELECT TOP 91 * FROM" & _
				"		(SELECT	* FROM BPData WHERE" & _
				"			BPData.USER_ID = " & CStr(dbuser_id) & " AND BPData.OUT_FLG = 0" & _
				"			AND (BPData.DISPLAY_DATE > #" & SqlDateChange(pw.bpcurDate.ToString("yyyy/MM/dd")) & "#" & _
				"				OR (" & _
				"					BPData.DISPLAY_DATE = #" & SqlDateChange(pw.bpcurDate.ToString("yyyy/MM/dd")) & "#" & _
				"					AND (" & _
				"						BPData.DISPLAY_TIME > " & CStr(pw.bpcurTime) & _
				"						OR (BPData.DISPLAY_TIME = " & CStr(pw.bpcurTime) & _
				"							 AND BPData.MEASURE_ID >=  " & CStr(pw.bpcurMeasureID) & _
				"							)" & _
				"						)" & _
				"					)" & _
				"				)" & _
				"		)" & _
				"		ORDER BY" & _
				"			MEASURE_DATE ASC," & _
				"			MEASURE_TIME ASC," & _
				"			MEASURE_ID ASC" & _
				"	 ) ORDER BY " & _
				"	MEASURE_DATE DESC, " & _
				"	MEASURE_TIME DESC, " & _
				"	MEASURE_ID DESC"

		Db.openDB()
		wret = Db.query(wsql)
		i = 0
		While Not Db.nextDB(wret)
			d = Db.result(wret, "DISPLAY_DATE")
			id = Db.result(wret, "MEASURE_ID")
			wtime = Db.result(wret, "DISPLAY_TIME")
			i = i + 1
		End While
		Db.closeDB()
		' Set to 1 when a reading was found and 0 otherwise. With no row, d and id keep their
		' incoming values, but bpcurTime becomes 0 because wtime was never assigned.
		pw.bpgraphDataCnt = i
		pw.bpcurTime = wtime
	End Sub

	Public Sub BpGetBefore8(ByRef id As Long)

		Dim wsql As String
		Dim wret As Object
		Dim i As Integer

		' Applies the same pattern to weekly rows: the ninth MEASURE_NUMBER at or above
		' BpHEM7080ITWeekAVGBaseSerial, or the highest one if fewer exist. If nothing matches, id
		' is left unchanged.
		wsql = "SELECT TOP 1 * FROM (SELECT TOP 9 * FROM WeeklyBPData WHERE WeeklyBPData.USER_ID=" & CStr(dbuser_id) & _
				" AND WeeklyBPData.MEASURE_NUMBER >= " & CStr(BpHEM7080ITWeekAVGBaseSerial) & _
				" ORDER BY WeeklyBPData.MEASURE_NUMBER ASC ) ORDER BY MEASURE_NUMBER DESC"

		Db.openDB()
		wret = Db.query(wsql)
		i = 0
		While Not Db.nextDB(wret)
			id = Db.result(wret, "MEASURE_NUMBER")
			i = i + 1
		End While
		Db.closeDB()
	End Sub

	Public Sub BpGetWeekAllData(ByRef wdg() As sBpDispGraph, ByRef cnt As Integer)

		Dim wsql As String
		Dim wret As Object
		Dim i As Integer
		Dim st, ed As DateTime

		'開始日終了日計算
		st = BpWeekStartDate
		ed = BpWeekEndDate

		' Unlike the graph queries, this one applies no OUT_FLG filter and sorts oldest first by
		' measure date, time and ID.
		wsql = "SELECT * FROM BPData WHERE BPData.USER_ID=" & CStr(dbuser_id) & _
			   " AND DISPLAY_DATE >= #" & SqlDateChange(st.ToString("yyyy/MM/dd")) & "#" & _
			   " AND DISPLAY_DATE <= #" & SqlDateChange(ed.ToString("yyyy/MM/dd")) & "#" & _
			   " ORDER BY BPData.MEASURE_DATE, BPData.MEASURE_TIME, BPData.MEASURE_ID"

		Db.openDB()
		wret = Db.query(wsql)
		i = 0
		While Not Db.nextDB(wret)
			wdg(i).measure_id = CLng(Db.result(wret, "MEASURE_ID"))
			wdg(i).maxbp = Db.result(wret, "MAXBP")
			wdg(i).minbp = Db.result(wret, "MINBP")
			wdg(i).pulse = Db.result(wret, "PULSE")
			wdg(i).measure_date = Db.result(wret, "MEASURE_DATE")
			wdg(i).measure_time = Db.result(wret, "MEASURE_TIME")
			wdg(i).input_type = Db.result(wret, "INPUT_TYPE")
			wdg(i).measure_type = Db.result(wret, "MEASURE_TYPE")
			' ARTH_FLG is converted with StringToInt rather than assigned directly like the other
			' columns.
			wdg(i).arth_flg = StringToInt(Db.result(wret, "ARTH_FLG"))
			wdg(i).display_date = Db.result(wret, "DISPLAY_DATE")
			wdg(i).display_time = Db.result(wret, "DISPLAY_TIME")
			i = i + 1
		End While
		Db.closeDB()
		' cnt returns the number of readings in the BpWeekStartDate to BpWeekEndDate range.
		cnt = i
	End Sub

	Public Sub BpGetInputWeekAllData(ByRef wdg() As sBpDispGraph, ByRef cnt As Integer)
		Dim wsql As String
		Dim wret As Object
		Dim i As Integer
		Dim st, ed As DateTime

		'開始日終了日計算
		st = BpWeekStartDate
		ed = BpWeekEndDate

		' Identical to BpGetWeekAllData except that only rows with INPUT_TYPE = 1 are kept.
		wsql = "SELECT * FROM BPData WHERE BPData.USER_ID=" & CStr(dbuser_id) & _
			   " AND DISPLAY_DATE >= #" & SqlDateChange(st.ToString("yyyy/MM/dd")) & "#" & _
			   " AND DISPLAY_DATE <= #" & SqlDateChange(ed.ToString("yyyy/MM/dd")) & "#" & _
			   " AND INPUT_TYPE = 1" & _
			   " ORDER BY BPData.MEASURE_DATE, BPData.MEASURE_TIME, BPData.MEASURE_ID"

		Db.openDB()
		wret = Db.query(wsql)
		i = 0
		While Not Db.nextDB(wret)
			wdg(i).measure_id = CLng(Db.result(wret, "MEASURE_ID"))
			wdg(i).maxbp = Db.result(wret, "MAXBP")
			wdg(i).minbp = Db.result(wret, "MINBP")
			wdg(i).pulse = Db.result(wret, "PULSE")
			wdg(i).measure_date = Db.result(wret, "MEASURE_DATE")
			wdg(i).measure_time = Db.result(wret, "MEASURE_TIME")
			wdg(i).input_type = Db.result(wret, "INPUT_TYPE")
			wdg(i).measure_type = Db.result(wret, "MEASURE_TYPE")
			wdg(i).arth_flg = StringToInt(Db.result(wret, "ARTH_FLG"))
			wdg(i).display_date = Db.result(wret, "DISPLAY_DATE")
			wdg(i).display_time = Db.result(wret, "DISPLAY_TIME")
			i = i + 1
		End While
		Db.closeDB()
		' Count of rows with INPUT_TYPE = 1 in the week; slots past it are left untouched.
		cnt = i
	End Sub
End Module
