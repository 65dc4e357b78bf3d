Option Strict Off
Option Explicit On

''' <summary>
''' Pedometer data: the days in NPData and the settings in PersonalConfNP. Every read and write
''' is limited to the user whose settings GetUserConf or GetNpConfigData read last.
''' </summary>
Module modNpDB
	'Database access for the pedometer data

	Dim npuser_id As Integer
	Dim Db As New libDB

	' The settings row of conf.user_id. A user without a row keeps the values conf holds.
	Public Sub GetUserConf(ByRef conf As sNPUserConf)
		Dim rs As Object

		npuser_id = conf.user_id
		Db.openDB()
		rs = Db.query("SELECT * FROM PersonalConfNP WHERE USER_ID = ?", npuser_id)
		Do While Not Db.nextDB(rs)
			conf.Stride = StringToInt(Db.result(rs, "STRIDE"))
			conf.ConnectModel = Db.result(rs, "CONNECT_MODEL")
			conf.ConnectSerial = Db.result(rs, "CONNECT_SERIAL")
			conf.last_range = StringToInt(Db.result(rs, "PED_LAST_PERIOD"))
			conf.last_graph = StringToInt(Db.result(rs, "PED_LAST_TYPE"))
			conf.start_range = StringToInt(Db.result(rs, "PED_START_PERIOD"))
			conf.start_graph = StringToInt(Db.result(rs, "PED_START_TYPE"))
			conf.start_dayweek = StringToInt(Db.result(rs, "PED_START_DAYWEEK"))
			conf.target_walk = StringToInt(Db.result(rs, "TARGET_NS"))
			conf.target_swalk = StringToInt(Db.result(rs, "TARGET_SNS"))
			conf.target_swalk_time = StringToInt(Db.result(rs, "TARGET_TNS"))
			conf.target_calory = StringToInt(Db.result(rs, "TARGET_CNS"))
			conf.target_distance = StringToInt(Db.result(rs, "TARGET_DISTANCE"))
			conf.target_fatburn = StringToInt(Db.result(rs, "TARGET_FATBURN"))
		Loop
		Db.closeDB()
	End Sub

	' The settings the graph starts from. Start page and graph 5 (the sixth choice in the settings
	' dialog) mean the page and graph shown last.
	Public Sub GetNpConfigData(ByRef conf As sNPUserConf, ByRef wl As sWalkList)
		Call GetUserConf(conf)
		If conf.start_range = 5 Then conf.start_range = conf.last_range
		If conf.start_graph = 5 Then conf.start_graph = conf.last_graph
		wl.target_walk = conf.target_walk
		wl.target_swalk = conf.target_swalk
		wl.target_swalk_time = conf.target_swalk_time
		wl.target_calory = conf.target_calory
		wl.target_distance = conf.target_distance
		wl.target_fatburn = conf.target_fatburn
	End Sub

	' First and last stored day. With no days both are today.
	Public Sub GetDateRange(ByRef pw As sPgWork)
		Dim rs As Object

		pw.dataStartDate = Date.Today
		pw.dataEndDate = Date.Today
		Db.openDB()
		rs = Db.query("SELECT MIN(REGIST_DATE) AS SDATE, MAX(REGIST_DATE) AS EDATE FROM NPData WHERE USER_ID = ?", npuser_id)
		Do While Not Db.nextDB(rs)
			If Db.result(rs, "SDATE") <> "" Then
				pw.dataStartDate = CDate(Db.result(rs, "SDATE")).Date
				pw.dataEndDate = CDate(Db.result(rs, "EDATE")).Date
			End If
		Loop
		Db.closeDB()
	End Sub

	Public Sub NpGetAllDataCount(ByRef cnt As Long)
		Dim rs As Object

		cnt = 0
		Db.openDB()
		rs = Db.query("SELECT COUNT(*) AS CNT FROM NPData WHERE USER_ID = ?", npuser_id)
		Do While Not Db.nextDB(rs)
			cnt = CLng(Db.result(rs, "CNT"))
		Loop
		Db.closeDB()
	End Sub

	' One day: its totals in wl and its 24 hours in wdg(0..23).
	Public Sub GetDayData(ByRef pw As sPgWork, ByRef wl As sWalkList, ByRef wdg() As sWalkDispGraph)
		Dim rs As Object
		Dim sum As New sWalkDispGraph
		Dim h As Integer

		Call InitDispGraph(wdg)
		Db.openDB()
		rs = Db.query("SELECT * FROM NPData WHERE USER_ID = ? AND REGIST_DATE = ?", npuser_id, pw.curDate.Date)
		Do While Not Db.nextDB(rs)
			sum = NpReadDay(rs)
			For h = 0 To 23
				wdg(h).walk = StringToInt(Db.result(rs, "NS" & h))
				wdg(h).swalk = StringToInt(Db.result(rs, "SNS" & h))
				wdg(h).equipflg = StringToInt(Db.result(rs, "EQUIP" & h))
				wdg(h).eventflg = StringToInt(Db.result(rs, "EVENT" & h))
			Next
		Loop
		Db.closeDB()
		Call NpSetList(wl, sum, 1)
	End Sub

	' The week that holds curDate, starting on start_dayweek (0 = Sunday), one bar a day.
	Public Sub GetWeekData(ByRef pw As sPgWork, ByRef wl As sWalkList, ByRef wdg() As sWalkDispGraph)
		Dim d1 As Date

		If pw.start_dayweek > pw.curDate.DayOfWeek Then
			d1 = pw.curDate.Date.AddDays(pw.start_dayweek - pw.curDate.DayOfWeek - 7)
		Else
			d1 = pw.curDate.Date.AddDays(pw.start_dayweek - pw.curDate.DayOfWeek)
		End If
		Call NpGetRangeData(d1, d1.AddDays(6), False, wl, wdg)
	End Sub

	' The month that holds curDate, one bar a day.
	Public Sub GetMonthData(ByRef pw As sPgWork, ByRef wl As sWalkList, ByRef wdg() As sWalkDispGraph)
		Dim d1 As New Date(pw.curDate.Year, pw.curDate.Month, 1)

		Call NpGetRangeData(d1, d1.AddMonths(1).AddDays(-1), False, wl, wdg)
	End Sub

	' The year that holds curDate, one bar a month.
	Public Sub GetYearData(ByRef pw As sPgWork, ByRef wl As sWalkList, ByRef wdg() As sWalkDispGraph)
		Call NpGetRangeData(New Date(pw.curDate.Year, 1, 1), New Date(pw.curDate.Year, 12, 31), True, wl, wdg)
	End Sub

	Public Sub GetTotalData(ByRef pw As sPgWork, ByRef wl As sWalkList)
		Call NpGetRangeData(pw.dataStartDate, pw.dataEndDate, False, wl, Nothing)
	End Sub

	' The five days with the most steps; unused entries get an empty wdate.
	Public Sub GetBest5Data(ByRef pw As sPgWork, ByRef wdg() As sWalkDispGraph)
		Dim rs As Object
		Dim i As Integer

		For i = 0 To 4
			wdg(i) = New sWalkDispGraph
			wdg(i).wdate = ""
		Next
		i = 0
		Db.openDB()
		rs = Db.query("SELECT TOP 5 * FROM NPData WHERE USER_ID = ? ORDER BY TOTAL_NS DESC, REGIST_DATE DESC", npuser_id)
		Do While Not Db.nextDB(rs)
			wdg(i) = NpReadDay(rs)
			i = i + 1
		Loop
		Db.closeDB()
	End Sub

	' The largest day totals.
	Public Sub GetDayMax(ByRef dataMax As sWalkDispGraph)
		Call NpGetMax("NPData WHERE USER_ID = ?", dataMax)
	End Sub

	' The largest month totals.
	Public Sub GetMonthMax(ByRef dataMax As sWalkDispGraph)
		Call NpGetMax("(SELECT SUM(TOTAL_NS) AS TOTAL_NS, SUM(TOTAL_SNS) AS TOTAL_SNS, SUM(TOTAL_TNS) AS TOTAL_TNS, SUM(TOTAL_CNS) AS TOTAL_CNS, " & _
			"SUM(TOTAL_DISTANCE) AS TOTAL_DISTANCE, SUM(TOTAL_FATBURN) AS TOTAL_FATBURN FROM NPData WHERE USER_ID = ? GROUP BY FORMAT(REGIST_DATE, 'yyyymm'))", dataMax)
	End Sub

	' The largest hourly steps and aerobic steps.
	Public Sub GetDayTimeMax(ByRef dataMax As sWalkDispGraph)
		Dim rs As Object
		Dim h As Integer

		dataMax = New sWalkDispGraph
		Db.openDB()
		rs = Db.query("SELECT * FROM NPData WHERE USER_ID = ?", npuser_id)
		Do While Not Db.nextDB(rs)
			For h = 0 To 23
				dataMax.walk = Math.Max(dataMax.walk, StringToInt(Db.result(rs, "NS" & h)))
				dataMax.swalk = Math.Max(dataMax.swalk, StringToInt(Db.result(rs, "SNS" & h)))
			Next
		Loop
		Db.closeDB()
	End Sub

	' False when another user's settings hold this device (model and serial).
	Friend Function NpCheckOtherUser(ByVal dev As sDeviceInfo) As Boolean
		Dim rs As Object
		Dim cnt As Integer

		Db.openDB()
		rs = Db.query("SELECT COUNT(*) AS CNT FROM PersonalConfNP WHERE CONNECT_MODEL = ? AND CONNECT_SERIAL = ? AND USER_ID <> ?", dev.device_name, dev.serial, npuser_id)
		Do While Not Db.nextDB(rs)
			cnt = StringToInt(Db.result(rs, "CNT"))
		Loop
		Db.closeDB()
		Return cnt = 0
	End Function

	' Takes the device away from every user that holds it.
	Public Sub NpDelInstrumentName(ByVal device_name As String, ByVal serial As String)
		Db.openDB()
		Db.execute("UPDATE PersonalConfNP SET CONNECT_MODEL = '', CONNECT_SERIAL = '' WHERE CONNECT_MODEL = ? AND CONNECT_SERIAL = ?", device_name, serial)
		Db.closeDB()
	End Sub

	' Gives the device to the current user.
	Public Sub NpSetInstrumentName(ByVal device_name As String, ByVal serial As String)
		Db.openDB()
		Db.execute("UPDATE PersonalConfNP SET CONNECT_MODEL = ?, CONNECT_SERIAL = ? WHERE USER_ID = ?", device_name, serial, npuser_id)
		Db.closeDB()
	End Sub

	' Stores the pedometer's stride for the current user.
	Public Sub NpSetStride(ByVal stride As Integer)
		Db.openDB()
		Db.execute("UPDATE PersonalConfNP SET STRIDE = ? WHERE USER_ID = ?", stride, npuser_id)
		Db.closeDB()
	End Sub

	' Stores one day for the current user, replacing a stored day of the same date.
	Public Sub NpRegistData(ByVal npday As sNpDay)
		Dim cols As String = "USER_ID, REGIST_DATE, TOTAL_NS, TOTAL_SNS, TOTAL_TNS, TOTAL_CNS, TOTAL_DISTANCE, TOTAL_FATBURN"
		Dim vals As New ArrayList
		Dim h As Integer
		Dim day As Date = CDate(npday.ndate).Date

		vals.AddRange(New Object() {npuser_id, day, npday.nwalk, npday.nwalks, npday.twalks, npday.carorie, npday.distance, npday.fat_burn})
		For h = 0 To 23
			cols = cols & ", NS" & h & ", SNS" & h & ", EQUIP" & h & ", EVENT" & h
			vals.AddRange(New Object() {npday.time_nwalk(h), npday.time_nwalks(h), npday.armsflg(h), npday.eventflg(h)})
		Next
		Db.openDB()
		Db.execute("DELETE FROM NPData WHERE USER_ID = ? AND REGIST_DATE = ?", npuser_id, day)
		Db.execute("INSERT INTO NPData (" & cols & ") VALUES (?" & New String(","c, vals.Count - 1).Replace(",", ", ?") & ")", vals.ToArray())
		Db.closeDB()
	End Sub

	' The pedometer export: the CSV or PDF that modBpDB.BpMakeFile writes for view 2. tp 1 turns the
	' CSV table so that each item is a row.
	Public Sub NpMakeFile(ByVal udata As sUserData, ByVal fname As String, ByRef res As Integer, ByVal startDate As Date, ByVal endDate As Date, ByVal tp As Integer)
		Dim lines() As String
		Dim sep As String = libLocalize.GetListSep()
		Dim cells()() As String
		Dim i, j As Integer

		udata.view_graph = 2
		res = 0
		Call modBpDB.SetDBuser(udata.user_id)
		Call modBpDB.BpMakeFile(udata, fname, res, startDate, endDate)
		If res <> 0 Or tp <> 1 Or modBpDefine.OutPutFormat <> 1 Then Exit Sub

		' Lines 0 and 1 are the user line and a blank line; the table starts at line 2.
		lines = System.IO.File.ReadAllLines(fname, System.Text.Encoding.Default)
		ReDim cells(lines.Length - 3)
		For i = 2 To lines.Length - 1
			cells(i - 2) = lines(i).Split(sep)
		Next
		ReDim Preserve lines(cells(0).Length + 1)
		For j = 0 To cells(0).Length - 1
			lines(j + 2) = cells(0)(j)
			For i = 1 To cells.Length - 1
				lines(j + 2) = lines(j + 2) & sep & cells(i)(j)
			Next
		Next
		' Written as the per-day CSV is (FileOpen/PrintLine): no byte-order mark, CR LF line ends.
		System.IO.File.WriteAllBytes(fname, System.Text.Encoding.Default.GetBytes(String.Join(vbCrLf, lines) & vbCrLf))
	End Sub

	' Sums the days of d1..d2 into wl and into wdg, by day from d1 or by month; wl gets the
	' average of the days found.
	Private Sub NpGetRangeData(ByVal d1 As Date, ByVal d2 As Date, ByVal by_month As Boolean, ByRef wl As sWalkList, ByRef wdg() As sWalkDispGraph)
		Dim rs As Object
		Dim wd As sWalkDispGraph
		Dim sum As New sWalkDispGraph
		Dim i, days As Integer

		If wdg IsNot Nothing Then Call InitDispGraph(wdg)
		Db.openDB()
		rs = Db.query("SELECT * FROM NPData WHERE USER_ID = ? AND REGIST_DATE >= ? AND REGIST_DATE <= ? ORDER BY REGIST_DATE", npuser_id, d1, d2)
		Do While Not Db.nextDB(rs)
			wd = NpReadDay(rs)
			Call NpAddDay(sum, wd)
			days = days + 1
			If wdg IsNot Nothing Then
				If by_month Then
					i = CDate(wd.wdate).Month - 1
				Else
					i = (CDate(wd.wdate) - d1).Days
				End If
				Call NpAddDay(wdg(i), wd)
			End If
		Loop
		Db.closeDB()
		Call NpSetList(wl, sum, days)
	End Sub

	Private Function NpReadDay(ByVal rs As Object) As sWalkDispGraph
		Dim wd As sWalkDispGraph

		wd.wdate = CDate(Db.result(rs, "REGIST_DATE")).ToString("yyyy/MM/dd")
		wd.walk = StringToInt(Db.result(rs, "TOTAL_NS"))
		wd.swalk = StringToInt(Db.result(rs, "TOTAL_SNS"))
		wd.swalk_time = StringToInt(Db.result(rs, "TOTAL_TNS"))
		wd.calory = StringToInt(Db.result(rs, "TOTAL_CNS"))
		wd.distance = StringToInt(Db.result(rs, "TOTAL_DISTANCE"))
		wd.fatburn = StringToInt(Db.result(rs, "TOTAL_FATBURN"))
		Return wd
	End Function

	Private Sub NpAddDay(ByRef sum As sWalkDispGraph, ByVal wd As sWalkDispGraph)
		sum.walk += wd.walk
		sum.swalk += wd.swalk
		sum.swalk_time += wd.swalk_time
		sum.calory += wd.calory
		sum.distance += wd.distance
		sum.fatburn += wd.fatburn
	End Sub

	' The totals, and the day values shown against the daily targets: the totals over days, or 0
	' with no days. The targets stay; they come from the settings.
	Private Sub NpSetList(ByRef wl As sWalkList, ByVal sum As sWalkDispGraph, ByVal days As Integer)
		If days = 0 Then days = 1
		wl.total_walk = sum.walk
		wl.total_swalk = sum.swalk
		wl.total_swalk_time = sum.swalk_time
		wl.total_calory = sum.calory
		wl.total_distance = sum.distance
		wl.total_fatburn = sum.fatburn
		wl.walk = CInt(sum.walk / days)
		wl.swalk = CInt(sum.swalk / days)
		wl.swalk_time = CInt(sum.swalk_time / days)
		wl.calory = CInt(sum.calory / days)
		wl.distance = CInt(sum.distance / days)
		wl.fatburn = CInt(sum.fatburn / days)
	End Sub

	Private Sub NpGetMax(ByVal from As String, ByRef dataMax As sWalkDispGraph)
		Dim rs As Object

		Db.openDB()
		rs = Db.query("SELECT MAX(TOTAL_NS) AS NS, MAX(TOTAL_SNS) AS SNS, MAX(TOTAL_TNS) AS TNS, MAX(TOTAL_CNS) AS CNS, " & _
			"MAX(TOTAL_DISTANCE) AS DIST, MAX(TOTAL_FATBURN) AS FAT FROM " & from, npuser_id)
		Do While Not Db.nextDB(rs)
			dataMax.walk = StringToInt(Db.result(rs, "NS"))
			dataMax.swalk = StringToInt(Db.result(rs, "SNS"))
			dataMax.swalk_time = StringToInt(Db.result(rs, "TNS"))
			dataMax.calory = StringToInt(Db.result(rs, "CNS"))
			dataMax.distance = StringToInt(Db.result(rs, "DIST"))
			dataMax.fatburn = StringToInt(Db.result(rs, "FAT"))
		Loop
		Db.closeDB()
	End Sub

End Module
