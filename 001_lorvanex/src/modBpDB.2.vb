' Reads and writes one user's blood-pressure readings, period comments and settings through the
' module-level Db wrapper, and every query is filtered or stamped with dbuser_id. Each public
' routine builds an SQL string with dates inside # delimiters, opens the connection, runs the
' statement, copies rows into ByRef outputs or arrays, and closes the connection before returning.
' The listing and comment routines take their day or month from modBpDefine.BpSerchRangeFlg and
' BpSerchDate, so those must be set before the call. The insert and update routines derive a
' display date, a display time and a morning/day/night type from the entered time, and readings
' taken before 4 AM count toward the previous day.
Option Strict Off
Option Explicit On

Module modBpDB

	''' <summary>
	''' User key appended to every WHERE clause and written into inserted rows, so all reads and
	''' writes are scoped to this value.
	''' </summary>
	Dim dbuser_id As Integer
	''' <summary>
	''' Shared wrapper that the public routines drive in a fixed order: openDB, then query or
	''' execute, then nextDB and result for reading rows, then closeDB.
	''' </summary>
	Dim Db As libDB

	''' <summary>
	''' Fills wdg from index 0 with the user's BPData rows whose DISPLAY_DATE falls in the selected
	''' day or month, sorted by measure date, time and id, and sets cnt to the number of rows copied
	''' (0 when nothing matches). The loop does not resize wdg, so it must already be large enough
	''' for every matching row.
	''' </summary>
	Public Sub BpGetIchiranData(ByRef wdg() As modBpDefine.sBpDispGraph, ByRef cnt As Integer)

		Dim dt As Integer
		Dim dt1 As Date
		Dim dt2 As Date
		Dim Sqlstmt As String
		Dim rs As Object
		Dim i As Integer
        Dim baseDate As Date

        ' Flag 2 selects the whole month of BpSerchDate and any other value selects that single
        ' day. For a February in a leap year, DaysInMonth returns 29, so the range runs from the
        ' 1st to the 29th inclusive.
        Select Case modBpDefine.BpSerchRangeFlg
            Case 2  '月間
                baseDate = New Date(modBpDefine.BpSerchDate.Year, modBpDefine.BpSerchDate.Month, 1)
                dt1 = baseDate
                dt = System.DateTime.DaysInMonth(modBpDefine.BpSerchDate.Year, modBpDefine.BpSerchDate.Month)
                baseDate = New Date(modBpDefine.BpSerchDate.Year, modBpDefine.BpSerchDate.Month, dt)
                dt2 = baseDate
                ' The filter is on DISPLAY_DATE, not MEASURE_DATE, so a reading entered at 01:00
                ' is listed under the previous day, matching how the insert routine shifts it.
                Sqlstmt = "SELECT * FROM BPData WHERE BPData.USER_ID=" & dbuser_id & " AND " & "DISPLAY_DATE >= #" & libLocalize.SqlDateChange(dt1.ToString("yyyy/MM/dd")) & "# AND DISPLAY_DATE <= #" & libLocalize.SqlDateChange(dt2.ToString("yyyy/MM/dd")) & "# ORDER BY BPData.MEASURE_DATE, BPData.MEASURE_TIME, BPData.MEASURE_ID"
            Case Else
                Sqlstmt = "SELECT * FROM BPData WHERE BPData.USER_ID=" & dbuser_id & " AND " & "DISPLAY_DATE = #" & libLocalize.SqlDateChange(modBpDefine.BpSerchDate.ToString("yyyy/MM/dd")) & "# ORDER BY BPData.MEASURE_DATE, BPData.MEASURE_TIME, BPData.MEASURE_ID"
        End Select


        Db.openDB()

		rs = Db.query(Sqlstmt)
		i = 0

		' The loop keeps reading while nextDB returns False and copies one row into wdg(i) on each
		' pass.
		While (Not Db.nextDB(rs))
			wdg(i).measure_id = Db.result(rs, "MEASURE_ID")
			wdg(i).maxbp = Db.result(rs, "MAXBP")
			wdg(i).minbp = Db.result(rs, "MINBP")
			wdg(i).pulse = Db.result(rs, "PULSE")
			wdg(i).measure_date = Db.result(rs, "MEASURE_DATE")
			wdg(i).measure_time = Db.result(rs, "MEASURE_TIME")
			wdg(i).input_type = Db.result(rs, "INPUT_TYPE")
			wdg(i).measure_type = Db.result(rs, "MEASURE_TYPE")
			' ARTH_FLG goes through libUtil.StringToInt, while the other fields rely on the
			' implicit late-bound conversion that Option Strict Off allows.
			wdg(i).arth_flg = libUtil.StringToInt(Db.result(rs, "ARTH_FLG"))
			wdg(i).display_date = Db.result(rs, "DISPLAY_DATE")
			wdg(i).display_time = Db.result(rs, "DISPLAY_TIME")

			i = i + 1
		End While

		Db.closeDB()

		cnt = i

	End Sub

    ''' <summary>
    ''' Same as BpGetIchiranData except for the extra INPUT_TYPE = 1 filter. That is the value
    ''' BpInsertInputData and BpUpdateInputData write, so rows carrying any other input type are
    ''' left out.
    ''' </summary>
    Public Sub BpGetInputIchiranData(ByRef wdg() As modBpDefine.sBpDispGraph, ByRef cnt As Integer)

        Dim dt As Integer
        Dim dt1 As Date
        Dim dt2 As Date
        Dim Sqlstmt As String
        Dim rs As Object
        Dim i As Integer
        Dim baseDate As Date

        Select Case modBpDefine.BpSerchRangeFlg
            Case 2  '月間
                baseDate = New Date(modBpDefine.BpSerchDate.Year, modBpDefine.BpSerchDate.Month, 1)
                dt1 = baseDate
                dt = System.DateTime.DaysInMonth(modBpDefine.BpSerchDate.Year, modBpDefine.BpSerchDate.Month)
                baseDate = New Date(modBpDefine.BpSerchDate.Year, modBpDefine.BpSerchDate.Month, dt)
                dt2 = baseDate
                Sqlstmt = "SELECT * FROM BPData WHERE BPData.USER_ID=" & dbuser_id & " AND " & "DISPLAY_DATE >= #" & libLocalize.SqlDateChange(dt1.ToString("yyyy/MM/dd")) & "# AND DISPLAY_DATE <= #" & libLocalize.SqlDateChange(dt2.ToString("yyyy/MM/dd")) & "# AND INPUT_TYPE = 1 ORDER BY BPData.MEASURE_DATE, BPData.MEASURE_TIME, BPData.MEASURE_ID"
            Case Else
                Sqlstmt = "SELECT * FROM BPData WHERE BPData.USER_ID=" & dbuser_id & " AND " & "DISPLAY_DATE = #" & libLocalize.SqlDateChange(modBpDefine.BpSerchDate.ToString("yyyy/MM/dd")) & "# AND INPUT_TYPE = 1 ORDER BY BPData.MEASURE_DATE, BPData.MEASURE_TIME, BPData.MEASURE_ID"
        End Select

        Db.openDB()

        rs = Db.query(Sqlstmt)
        i = 0

        While (Not Db.nextDB(rs))
            wdg(i).measure_id = Db.result(rs, "MEASURE_ID")
            wdg(i).maxbp = Db.result(rs, "MAXBP")
            wdg(i).minbp = Db.result(rs, "MINBP")
            wdg(i).pulse = Db.result(rs, "PULSE")
            wdg(i).measure_date = Db.result(rs, "MEASURE_DATE")
            wdg(i).measure_time = Db.result(rs, "MEASURE_TIME")
            wdg(i).input_type = Db.result(rs, "INPUT_TYPE")
            wdg(i).measure_type = Db.result(rs, "MEASURE_TYPE")
            wdg(i).arth_flg = libUtil.StringToInt(Db.result(rs, "ARTH_FLG"))
            wdg(i).display_date = Db.result(rs, "DISPLAY_DATE")
            wdg(i).display_time = Db.result(rs, "DISPLAY_TIME")

            i = i + 1
        End While

        Db.closeDB()

        cnt = i

    End Sub

    ''' <summary>
    ''' Looks up the comment for the current period. The key is COMMENT_DATE plus COMMENT_KBN:
    ''' yyyymm with kind 1 for a month, or yyyymmdd with kind 2 for a day. txt ends up empty when no
    ''' row exists, and holds the last row read when several do.
    ''' </summary>
    Public Sub BpGetIchiranComment(ByRef txt As String, ByRef flg As Integer)

		Dim Sqlstmt As String
		Dim rs As Object
		Dim i As Integer
		Dim w_dat As Integer
		Dim w_kbn As Integer

		txt = ""

        Select Case modBpDefine.BpSerchRangeFlg
            Case 2  '月間
                ' The month key is year*100+month, so month 3 of year Y gives Y03. The day key is
                ' year*10000+month*100+day, so the 15th of that month gives Y0315.
                ' BpInsertComment, BpDeleteComment and BpUpdateComment repeat the same
                ' computation, so all four routines address the same row.
                w_dat = modBpDefine.BpSerchDate.Year * 100 + modBpDefine.BpSerchDate.Month
                w_kbn = 1
            Case Else
                w_dat = modBpDefine.BpSerchDate.Year * 10000 + modBpDefine.BpSerchDate.Month * 100 + modBpDefine.BpSerchDate.Day
                w_kbn = 2
        End Select

		Sqlstmt = "SELECT * FROM CommentTbl WHERE CommentTbl.USER_ID=" & dbuser_id & " AND CommentTbl.COMMENT_DATE = " & w_dat & " AND CommentTbl.COMMENT_KBN = " & w_kbn

		Db.openDB()

		rs = Db.query(Sqlstmt)
		i = 0

		While (Not Db.nextDB(rs))
			txt = Db.result(rs, "COMMENT")

			i = i + 1
		End While

		Db.closeDB()

		' flg reports existence, 0 for none and 1 for one or more rows. It is the value that tells
		' whether a row for this key is already present before choosing between inserting and
		' updating.
		If i = 0 Then
			flg = 0 '存在しない
		Else
			flg = 1
		End If

	End Sub

	''' <summary>
	''' Adds a comment row for the current period key with positional values: user, date key, kind,
	''' then text. It does not check whether a row for the key already exists.
	''' </summary>
	Public Sub BpInsertComment(ByVal txt As String)

		Dim Sqlstmt As String
		Dim rs As Object
		Dim i As Integer
		Dim w_dat As Integer
		Dim w_kbn As Integer

        Select Case modBpDefine.BpSerchRangeFlg
            Case 2  '月間
                w_dat = modBpDefine.BpSerchDate.Year * 100 + modBpDefine.BpSerchDate.Month
                w_kbn = 1
            Case Else
                w_dat = modBpDefine.BpSerchDate.Year * 10000 + modBpDefine.BpSerchDate.Month * 100 + modBpDefine.BpSerchDate.Day
                w_kbn = 2
        End Select

		' Doubles each single quote so the text stays inside the quoted SQL literal. For example,
		' it's becomes it''s.
		txt = txt.Replace("'", "''")
		Sqlstmt = "INSERT INTO CommentTbl VALUES (" & dbuser_id & "," & w_dat & "," & w_kbn & ",'" & txt & "')"

		Db.openDB()

		rs = Db.execute(Sqlstmt)
		i = 0

		Db.closeDB()

	End Sub

	''' <summary>
	''' Removes the comment of the current period, computing the same date key and kind as
	''' BpGetIchiranComment.
	''' </summary>
	Public Sub BpDeleteComment()

		Dim Sqlstmt As String
		Dim rs As Object
		Dim i As Integer
		Dim w_dat As Integer
		Dim w_kbn As Integer

        Select Case modBpDefine.BpSerchRangeFlg
            Case 2  '月間
                w_dat = modBpDefine.BpSerchDate.Year * 100 + modBpDefine.BpSerchDate.Month
                w_kbn = 1
            Case Else
                w_dat = modBpDefine.BpSerchDate.Year * 10000 + modBpDefine.BpSerchDate.Month * 100 + modBpDefine.BpSerchDate.Day
                w_kbn = 2
        End Select

		Sqlstmt = "DELETE FROM CommentTbl WHERE CommentTbl.USER_ID=" & dbuser_id & " AND CommentTbl.COMMENT_DATE = " & w_dat & " AND CommentTbl.COMMENT_KBN = " & w_kbn

		Db.openDB()

		rs = Db.execute(Sqlstmt)
		i = 0

		Db.closeDB()

	End Sub

	''' <summary>
	''' Replaces the text of the comment for the current period key. The text is escaped the same
	''' way as in BpInsertComment.
	''' </summary>
	Public Sub BpUpdateComment(ByVal txt As String)

		Dim Sqlstmt As String
		Dim rs As Object
		Dim i As Integer
		Dim w_dat As Integer
		Dim w_kbn As Integer

        Select Case modBpDefine.BpSerchRangeFlg
            Case 2  '月間
                w_dat = modBpDefine.BpSerchDate.Year * 100 + modBpDefine.BpSerchDate.Month
                w_kbn = 1
            Case Else
                w_dat = modBpDefine.BpSerchDate.Year * 10000 + modBpDefine.BpSerchDate.Month * 100 + modBpDefine.BpSerchDate.Day
                w_kbn = 2
        End Select

		txt = txt.Replace("'", "''")
		Sqlstmt = "UPDATE CommentTbl SET COMMENT = '" & txt & "' WHERE CommentTbl.USER_ID=" & dbuser_id & " AND CommentTbl.COMMENT_DATE = " & w_dat & " AND CommentTbl.COMMENT_KBN = " & w_kbn

		Db.openDB()

		rs = Db.execute(Sqlstmt)
		i = 0

		Db.closeDB()

	End Sub

	''' <summary>
	''' Fills getdatenum with the yyyymmdd keys of daily comments in the Sunday-to-Saturday week
	''' containing pw.bpcurDate, in ascending order, and sets cnt to how many were found. Slots 0 to
	''' 6 are zeroed first, so getdatenum needs at least seven elements and unused slots read 0.
	''' </summary>
	Public Sub BpGetCommentDate(ByVal pw As modBpDefine.sBpPgWork, ByRef getdatenum() As Integer, ByRef cnt As Integer)

		Dim w_start As Integer
		Dim w_end As Integer
		Dim w_kbn As Integer
		Dim Sqlstmt As String
		Dim rs As Object
		Dim i As Integer
		Dim dt1 As Date
		Dim dt2 As Date

		For i = 0 To 6
			getdatenum(i) = 0
		Next

		Call BpSetWeekDay(pw, dt1, dt2)

		' The week bounds are converted to the same yyyymmdd integers used as COMMENT_DATE, so a
		' plain numeric range comparison works.
		w_start = dt1.Year * 10000 + dt1.Month * 100 + dt1.Day
		w_end = dt2.Year * 10000 + dt2.Month * 100 + dt2.Day
		' Only daily comments (kind 2) are wanted; monthly yyyymm keys are excluded by kind, not
		' by date range.
		w_kbn = 2

		Sqlstmt = "SELECT COMMENT_DATE FROM CommentTbl WHERE CommentTbl.USER_ID=" & dbuser_id & " AND CommentTbl.COMMENT_DATE >= " & w_start & " AND CommentTbl.COMMENT_DATE <= " & w_end & " AND CommentTbl.COMMENT_KBN = " & w_kbn & " ORDER BY CommentTbl.COMMENT_DATE"

		Db.openDB()

		rs = Db.query(Sqlstmt)
		i = 0

		While (Not Db.nextDB(rs))
			getdatenum(i) = Db.result(rs, "COMMENT_DATE")
			i = i + 1
		End While

		Db.closeDB()

		cnt = i  '表示されている件数


	End Sub

	''' <summary>
	''' Reads ME_GAP for the user into MESa. If no row exists, MESa keeps the caller's value; if
	''' several rows exist, the last one read wins.
	''' </summary>
	Public Sub BpGetMESaTargetValue(ByRef MESa As Single)

		Dim Sqlstmt As String
		Dim rs As Object

		Sqlstmt = "SELECT ME_GAP FROM PersonalConfBP WHERE PersonalConfBP.USER_ID=" & dbuser_id

		Db.openDB()

		rs = Db.query(Sqlstmt)

		While (Not Db.nextDB(rs))
			MESa = Db.result(rs, "ME_GAP")
		End While

		Db.closeDB()

	End Sub

	''' <summary>
	''' DayOfWeek counts Sunday as 0, so subtracting it lands on Sunday. A Wednesday (3) steps back
	''' three days, and adding six gives the following Saturday.
	''' </summary>
	Private Sub BpSetWeekDay(ByVal pw As modBpDefine.sBpPgWork, ByRef dt1 As Date, ByRef dt2 As Date)

		dt1 = pw.bpcurDate.AddDays(-1 * pw.bpcurDate.DayOfWeek)  '日曜
		dt2 = dt1.AddDays(6) '土曜

	End Sub

	''' <summary>
	''' Sets dt1 to the first day and dt2 to the last day of the month of pw.bpcurDate. The last day
	''' comes from DaysInMonth, for example 30 for April.
	''' </summary>
	Private Sub BpSetMonthDay(ByVal pw As modBpDefine.sBpPgWork, ByRef dt1 As Date, ByRef dt2 As Date)

		Dim dy1 As Integer
		Dim baseDate As Date

        dy1 = System.DateTime.DaysInMonth(pw.bpcurDate.Year, pw.bpcurDate.Month)
        baseDate = New Date(pw.bpcurDate.Year, pw.bpcurDate.Month, dy1)
        dt2 = baseDate
        baseDate = New Date(dt2.Year, dt2.Month, 1)
        dt1 = baseDate

    End Sub

	''' <summary>
	''' Sets the range to January 1 through December 31 of the year of pw.bpcurDate.
	''' </summary>
	Private Sub BpSetYearDay(ByVal pw As modBpDefine.sBpPgWork, ByRef dt1 As Date, ByRef dt2 As Date)

		Dim baseDate As Date

        baseDate = New Date(pw.bpcurDate.Year, 1, 1)
        dt1 = baseDate
        baseDate = New Date(pw.bpcurDate.Year, 12, 31)
        dt2 = baseDate

    End Sub

	''' <summary>
	''' dt2 is the Sunday that starts the current week and dt1 is 49 days earlier, which is also a
	''' Sunday, seven weeks back.
	''' </summary>
	Private Sub BpSetWeekAvgDay(ByVal pw As modBpDefine.sBpPgWork, ByRef dt1 As Date, ByRef dt2 As Date)

		dt2 = pw.bpcurDate.AddDays(-1 * pw.bpcurDate.DayOfWeek)  '日曜
		dt1 = dt2.AddDays(-49)  '７週

	End Sub

	''' <summary>
	''' dt1 is the current date capped at BpVisibleDataEndDate, and dt2 is the day before dt1, so
	''' dt2 always precedes dt1.
	''' </summary>
	Private Sub BpSetAllDay(ByVal pw As modBpDefine.sBpPgWork, ByRef dt1 As Date, ByRef dt2 As Date)

		dt1 = pw.bpcurDate
		If dt1 > modBpDefine.BpVisibleDataEndDate Then
			dt1 = modBpDefine.BpVisibleDataEndDate
		End If
		dt2 = dt1.AddDays(-1)

	End Sub


	''' <summary>
	''' Counts WeeklyBPData rows whose WEEK_DATE lies between dt2 (lower bound) and dt1 (upper
	''' bound), inclusive. COUNT(*) returns a single row, so dtcnt is set to 0 when nothing matches.
	''' </summary>
	Public Sub BpGetWeekAvgDataCnt(ByVal dt1 As Date, ByVal dt2 As Date, ByRef dtcnt As Integer)

		Dim Sqlstmt As String
		Dim rs As Object
		Dim i As Integer

		Sqlstmt = "SELECT COUNT(*) AS DATACNT FROM WeeklyBPData WHERE WeeklyBPData.USER_ID=" & dbuser_id & " AND WeeklyBPData.WEEK_DATE >= #" & libLocalize.SqlDateChange(dt2.ToString("yyyy/MM/dd")) & "# AND WeeklyBPData.WEEK_DATE <= #" & libLocalize.SqlDateChange(dt1.ToString("yyyy/MM/dd")) & "#"

		Db.openDB()

		rs = Db.query(Sqlstmt)
		i = 0

		While (Not Db.nextDB(rs))
			dtcnt = Db.result(rs, "DATACNT")
			i = i + 1
		End While

		Db.closeDB()


	End Sub

	''' <summary>
	''' Deletes the reading with the given MEASURE_ID. SqlNumber parses the id first, so non-numeric
	''' text throws before the connection is opened.
	''' </summary>
	Public Sub BpDeleteInputData(ByVal bpmeasureid As String)

		Dim Sqlstmt As String
		Dim rs As Object
		Dim i As Integer

		Sqlstmt = "DELETE FROM BPData WHERE MEASURE_ID = " & SqlNumber(bpmeasureid)

		Db.openDB()

		rs = Db.execute(Sqlstmt)
		i = 0

		Db.closeDB()

	End Sub

	''' <summary>
	''' Overwrites the reading with id bpmeasureid. All derived columns are recomputed exactly as in
	''' BpInsertInputData, and USER_ID is reset to the current user.
	''' </summary>
	Public Sub BpUpdateInputData( _
			ByVal bpdate As String, _
			ByVal bptime As String, _
			ByVal bpmaxbp As String, _
			ByVal bpminbp As String, _
			ByVal bppulse As String, _
			ByVal bpstrirregularheartbeat As String, _
			ByVal bpmeasureid As String _
		)

		Dim dt As Date
		Dim lt As Long
		Dim dy As Date
		Dim input_type As Integer
		Dim measure_type As Integer
		Dim Sqlstmt As String
		Dim rs As Object
		Dim i As Integer

		input_type = 1
		dt = libLocalize.ChangeDateFormat(bpdate)
		dy = dt
		' Packs the time into an HHMMSS integer. For example, 07:30:15 gives 7*10000 + 30*100 + 15
		' = 73015.
		lt = CDate(bptime).Hour * 10000 + CDate(bptime).Minute * 100 + CDate(bptime).Second
		' Times before 4 AM belong to the previous display day. Adding 240000 makes them sort
		' after that day's evening readings, so 01:20:00 becomes 12000 + 240000 = 252000.
		If CDate(bptime) < #4:00:00 AM# Then
			dt = libLocalize.ChangeDateFormat(bpdate).AddDays(-1)  '日付をひとつ前にする。
			lt = lt + 240000
		End If

		'朝：午前4時から10時まで、昼：午前10時から19時まで、夜：午後19時から翌日午前4時まで
		If CDate(bptime) < #4:00:00 AM# Then
			' Type 0 is 4 to 10 AM, type 1 is 10 AM to 7 PM, and type 2 is the night band. The
			' first branch catches the night hours after midnight and the Else catches the
			' evening.
			measure_type = 2
		ElseIf CDate(bptime) < #10:00:00 AM# Then
			measure_type = 0
		ElseIf CDate(bptime) < #7:00:00 PM# Then
			measure_type = 1
		Else
			measure_type = 2
		End If

		' MEASURE_DATE stores the date as entered (dy), while DISPLAY_DATE stores the possibly
		' shifted date (dt). This is what lets the listing queries group late-night readings with
		' the day before.
		Sqlstmt = "UPDATE BPData SET USER_ID = " & dbuser_id & ", " & _
				" MAXBP = " & SqlNumber(bpmaxbp) & ", " & _
				" MINBP = " & SqlNumber(bpminbp) & ", " & _
				" PULSE = " & SqlNumber(bppulse) & ", " & _
				" MEASURE_DATE = #" & libLocalize.SqlDateChange(dy.ToString("yyyy/MM/dd")) & "#, " & _
				" MEASURE_TIME = #" & SqlTime(bptime) & "#, " & _
				" INPUT_TYPE = " & input_type & ", " & _
				" ARTH_FLG = " & SqlNumber(bpstrirregularheartbeat) & ", " & _
				" MEASURE_TYPE = " & measure_type & ", " & _
				" DISPLAY_DATE = #" & libLocalize.SqlDateChange(dt.ToString("yyyy/MM/dd")) & "#, " & _
				" DISPLAY_TIME = " & lt & " WHERE MEASURE_ID = " & SqlNumber(bpmeasureid)

		Db.openDB()

		rs = Db.execute(Sqlstmt)
		i = 0

		Db.closeDB()

	End Sub

	Public Sub BpInsertInputData( _
			ByVal bpdate As String, _
			ByVal bptime As String, _
			ByVal bpmaxbp As String, _
			ByVal bpminbp As String, _
			ByVal bppulse As String, _
			ByVal bpstrirregularheartbeat As String, _
			ByVal bpmeasureid As String _
		)

		Dim dt As Date
		Dim lt As Long
		Dim dy As Date
		Dim input_type As Integer
		Dim measure_type As Integer
		Dim Sqlstmt As String
		Dim rs As Object
		Dim i As Integer

		input_type = 1
		dt = libLocalize.ChangeDateFormat(bpdate)
		dy = dt
		' Same derivation as in BpUpdateInputData: the HHMMSS value, the shift of the day and
		' +240000 for times before 4 AM, and the measure type bands.
		lt = CDate(bptime).Hour * 10000 + CDate(bptime).Minute * 100 + CDate(bptime).Second
		If CDate(bptime) < #4:00:00 AM# Then
			dt = libLocalize.ChangeDateFormat(bpdate).AddDays(-1)  '日付をひとつ前にする。
			lt = lt + 240000
		End If

		'朝：午前4時から10時まで、昼：午前10時から19時まで、夜：午後19時から翌日午前4時まで
		If CDate(bptime) < #4:00:00 AM# Then
			measure_type = 2
		ElseIf CDate(bptime) < #10:00:00 AM# Then
			measure_type = 0
		ElseIf CDate(bptime) < #7:00:00 PM# Then
			measure_type = 1
		Else
			measure_type = 2
		End If

		' MEASURE_ID is left out of the column list, so this statement does not set it.
		Sqlstmt = "INSERT INTO BPData ( USER_ID, " & _
				" MAXBP, " & _
				" MINBP, " & _
				" PULSE, " & _
				" MEASURE_DATE, " & _
				" MEASURE_TIME, " & _
				" INPUT_TYPE, " & _
				" ARTH_FLG, " & _
				" MEASURE_TYPE, " & _
				" DISPLAY_DATE, " & _
				" DISPLAY_TIME ) VALUES (" & _
				dbuser_id & ", " & _
				SqlNumber(bpmaxbp) & ", " & _
				SqlNumber(bpminbp) & ", " & _
				SqlNumber(bppulse) & ", " & _
				" #" & libLocalize.SqlDateChange(dy.ToString("yyyy/MM/dd")) & "#, " & _
				" #" & SqlTime(bptime) & "#, " & _
				input_type & ", " & _
				SqlNumber(bpstrirregularheartbeat) & ", " & _
				measure_type & ", " & _
				" #" & libLocalize.SqlDateChange(dt.ToString("yyyy/MM/dd")) & "#, " & _
				lt & ") "

        Db.openDB()

		rs = Db.execute(Sqlstmt)
		i = 0

		Db.closeDB()

	End Sub

	''' <summary>
	''' Parses with the invariant culture and Float style, which accepts a sign, a decimal point and
	''' an exponent. It then re-formats with the invariant culture so the decimal separator is
	''' always a period, for example "1.5e2" becomes "150". Empty or non-numeric text throws.
	''' </summary>
	Private Function SqlNumber(ByVal value As String) As String

		Return Double.Parse(value, System.Globalization.NumberStyles.Float, System.Globalization.CultureInfo.InvariantCulture).ToString(System.Globalization.CultureInfo.InvariantCulture)

	End Function

	Private Function SqlTime(ByVal value As String) As String

		' CDate parses using the current culture, and the output is always 24-hour HH:mm:ss, for
		' example "7:05 PM" becomes "19:05:00".
		Return CDate(value).ToString("HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture)

	End Function

	''' <summary>
	''' Copies SEI, BIRTH, HEIGHT and WEIGHT from PersonalInfo into the ByRef strings. The strings
	''' keep the caller's values when the user has no row.
	''' </summary>
	Public Sub BpGetPersonalInfoTabSetValue(ByRef name As String, ByRef birth As String, ByRef height As String, ByRef weight As String)

		Dim Sqlstmt As String
		Dim rs As Object

		Sqlstmt = "SELECT SEI, BIRTH, HEIGHT, WEIGHT FROM PersonalInfo WHERE PersonalInfo.USER_ID=" & dbuser_id

		Db.openDB()

		rs = Db.query(Sqlstmt)

		While (Not Db.nextDB(rs))
			name = Db.result(rs, "SEI")
			birth = Db.result(rs, "BIRTH")
			height = Db.result(rs, "HEIGHT")
			weight = Db.result(rs, "WEIGHT")
		End While

		Db.closeDB()

	End Sub

	''' <summary>
	''' Reads the BP type name and two integer settings from PersonalConfBP. The two settings are
	''' converted with libUtil.StringToInt, and all outputs are left unchanged when no row exists.
	''' </summary>
	Public Sub BpGetTypeSelectTabSetValue(ByRef typename As String, ByRef dialogviewflg As Integer, ByRef usertype As Integer)

		Dim Sqlstmt As String
		Dim rs As Object

        Sqlstmt = "SELECT BP_TYPE, BP_TYPE_DIALOG_VIEW, USER_TYPE FROM PersonalConfBP WHERE PersonalConfBP.USER_ID=" & dbuser_id

		Db.openDB()

		rs = Db.query(Sqlstmt)

		While (Not Db.nextDB(rs))
            typename = Db.result(rs, "BP_TYPE")
            dialogviewflg = libUtil.StringToInt(Db.result(rs, "BP_TYPE_DIALOG_VIEW"))
            usertype = libUtil.StringToInt(Db.result(rs, "USER_TYPE"))
        End While

		Db.closeDB()

	End Sub

End Module
