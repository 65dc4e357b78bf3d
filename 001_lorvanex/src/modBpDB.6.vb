' Stores weekly and monthly summaries of blood-pressure readings in the WeeklyBPData and
' MonthlyBPData tables for the user in dbuser_id. Each summary holds maximum, minimum and pulse
' sums and counts for morning, normal and night measurements, plus totals. Monthly sums are
' computed from individual BPData rows by BpGetMonthData, while weekly sums arrive ready-made in
' an sBpSumData. The two check functions report an existing row's id through a ByRef string and
' leave it unchanged when nothing matches, so the string's value after the call tells a caller
' whether to insert or update. Weekly measure numbers combine the incoming serial with the upper
' 16-bit block of the stored maximum. Every method opens and closes the Db connection itself and
' builds SQL by concatenation, with dates from SqlDateChange placed inside # delimiters.
Partial Module modBpDB

    ''' <summary>
    ''' Looks up an existing weekly row for the same user and week and writes its WEEKLY_ID into
    ''' weekly_id. It returns True on every path, so the outcome is read only from weekly_id, which
    ''' keeps its incoming value when no row matches. The fallback search below runs only when
    ''' weekly_id arrives empty.
    ''' </summary>
    Public Function BpSameBPWeekDataCheck(ByVal bpwdata As sBpSumData, ByRef weekly_id As String) As Boolean
        Dim fn_return As Boolean
        Dim sqlstr As String
        Dim result As Object
        Dim max_serial As Long
        Dim str_serial As String
        Dim revised_serial As Long

        fn_return = False
        ' The connection stays open across all queries in both branches and is closed once at the
        ' end.
        Db.openDB()

        ' When model_type is 2, rows are matched by measure number; any other model matches by
        ' week date alone.
        If BpModelInfo.model_type = 2 Then
            sqlstr = "SELECT MAX(MEASURE_NUMBER) AS MAX_SERIAL FROM WeeklyBPData " & _
                    "WHERE USER_ID = " & dbuser_id

            result = Db.query(sqlstr)

            ' Each pass overwrites str_serial, so only the last row read survives.
            Do While Not Db.nextDB(result)
                str_serial = Db.result(result, "MAX_SERIAL")
            Loop

            max_serial = StringToInt(str_serial)
            ' The mask clears the low 16 bits and keeps the upper block. &HFFFF0000 is a negative
            ' Integer literal that widens to Long with its sign, so bits above 32 are kept as
            ' well. Example: a stored maximum of 131077 gives 131072, so an incoming serial 5 is
            ' looked up as 131077.
            max_serial = max_serial And &HFFFF0000
            revised_serial = bpwdata.serial + max_serial

            ' This first lookup needs both the same week date and the exact measure number in the
            ' current upper block.
            sqlstr = "SELECT WEEKLY_ID FROM WeeklyBPData  WHERE USER_ID=" & dbuser_id & _
                    " AND WEEK_DATE = #" & _
                    SqlDateChange(bpwdata.bp_date) & "# AND MEASURE_NUMBER = " & revised_serial & ";"


            result = Db.query(sqlstr)

            Do While Not Db.nextDB(result)
                weekly_id = Db.result(result, "WEEKLY_ID")
            Loop

            ' Second attempt. This compares only the low 16 bits of the stored number, but it also
            ' requires all four totals to match. A record stored under a different upper block is
            ' still found when its sums are identical.
            If weekly_id = "" Then
                sqlstr = "SELECT WEEKLY_ID FROM WeeklyBPData  WHERE USER_ID=" & dbuser_id & _
                        " AND WEEK_DATE = #" & _
                        SqlDateChange(bpwdata.bp_date) & "# AND (MEASURE_NUMBER mod 65536) = " & bpwdata.serial & _
                        " AND TOTAL_BPMAX_SUM = " & bpwdata.total_sys & _
                        " AND TOTAL_BPMIN_SUM = " & bpwdata.total_dia & _
                        " AND TOTAL_PULSE_SUM = " & bpwdata.total_pulse & _
                        " AND TOTAL_MEASURE_CNT = " & bpwdata.total_cnt

                result = Db.query(sqlstr)

                Do While Not Db.nextDB(result)
                    weekly_id = Db.result(result, "WEEKLY_ID")
                Loop

            End If
        Else
            ' Without serial matching, any row for this user and week date counts as the same
            ' week; if several exist, the last one read wins.
            sqlstr = "SELECT WEEKLY_ID FROM WeeklyBPData " & _
                    " WHERE USER_ID=" & dbuser_id & _
                    " AND WEEK_DATE = #" & _
                    SqlDateChange(bpwdata.bp_date) & "#;"

            result = Db.query(sqlstr)

            Do While Not Db.nextDB(result)
                weekly_id = Db.result(result, "WEEKLY_ID")
            Loop
        End If

        Db.closeDB()

        Return True

    End Function

    ''' <summary>
    ''' Inserts a weekly row after assigning its MEASURE_NUMBER. Under weekly_serial 1 the incoming
    ''' serial is placed in a 16-bit block at or above the stored maximum's block; otherwise the
    ''' number is simply the stored maximum plus one.
    ''' </summary>
    Public Sub BpInsertWeekBPData(ByVal bpwdata As sBpSumData)
        '同一週のデータが存在しない場合にデータを登録する
        Dim sqlstr As String
        Dim result As Object
        Dim serial As String = ""
        Dim input_type As String

        Dim prev_max_serial As Long
        Dim high_serial As Long
        Dim low_serial As Long
        Dim revised_serial As Long


        ' INPUT_TYPE is stored as 0 when weekly_data is 1 and as 1 otherwise; BpUpdateWeekBPData
        ' applies the same mapping.
        If BpModelInfo.weekly_data = 1 Then
            input_type = "0"
        Else
            input_type = "1"
        End If


        If BpModelInfo.weekly_serial = 1 Then
            sqlstr = "SELECT MAX(MEASURE_NUMBER) AS MAX_SERIAL FROM WeeklyBPData " & _
                    "WHERE USER_ID = " & dbuser_id

            Db.openDB()
            result = Db.query(sqlstr)

            Do While Not Db.nextDB(result)
                serial = Db.result(result, "MAX_SERIAL")
            Loop

            Db.closeDB()

            prev_max_serial = StringToInt(serial)
            ' high_serial keeps the upper block of the largest stored number and low_serial keeps
            ' its last 16 bits.
            high_serial = prev_max_serial And &HFFFF0000
            low_serial = prev_max_serial And &HFFFF

            ' A serial below the stored low part is treated as having wrapped and moves into the
            ' next block. Example: a stored maximum of 65541 gives high 65536 and low 5, so
            ' incoming 3 becomes 3 + 65536 + 65536 = 131075, while incoming 7 becomes 65543. An
            ' equal serial is not wrapped and reproduces the stored maximum.
            If (bpwdata.serial < low_serial) Then
                revised_serial = bpwdata.serial + high_serial + 65536

            Else
                revised_serial = bpwdata.serial + high_serial
            End If

            ' The revised number is what the INSERT below writes as MEASURE_NUMBER.
            bpwdata.serial = revised_serial

        Else

            sqlstr = "SELECT MAX(MEASURE_NUMBER) AS MAX_SERIAL FROM WeeklyBPData " & _
                    "WHERE USER_ID = " & dbuser_id

            Db.openDB()
            result = Db.query(sqlstr)

            Do While Not Db.nextDB(result)
                serial = Db.result(result, "MAX_SERIAL")
            Loop

            Db.closeDB()

            prev_max_serial = StringToInt(serial)
            ' Plain sequential numbering; if StringToInt yields 0 when no prior rows exist, the
            ' first row gets 1.
            bpwdata.serial = prev_max_serial + 1
        End If


        ' The column list and value list must stay aligned. Morning fields go to WAKE_, normal
        ' fields to USUAL_ and night fields to SLEEP_ columns, and the # marks delimit the
        ' converted date as a date literal.
        sqlstr = "INSERT INTO WeeklyBPData ( USER_ID, " & _
                " WEEK_DATE, " & _
                " WAKE_BPMAX_SUM, " & _
                " WAKE_BPMIN_SUM, " & _
                " WAKE_PULSE_SUM, " & _
                " WAKE_MEASURE_CNT, " & _
                "USUAL_BPMAX_SUM, " & _
                " USUAL_BPMIN_SUM, " & _
                " USUAL_PULSE_SUM, " & _
                " USUAL_MEASURE_CNT, " & _
                "SLEEP_BPMAX_SUM, " & _
                " SLEEP_BPMIN_SUM, " & _
                " SLEEP_PULSE_SUM, " & _
                " SLEEP_MEASURE_CNT, " & _
                "TOTAL_BPMAX_SUM, " & _
                " TOTAL_BPMIN_SUM, " & _
                " TOTAL_PULSE_SUM, " & _
                " TOTAL_MEASURE_CNT, " & _
                "INPUT_TYPE, " & _
                " MEASURE_NUMBER ) VALUES (" & _
                dbuser_id & _
                ",  #" & _
                SqlDateChange(bpwdata.bp_date) & _
                "#, " & _
                bpwdata.morning_sys & _
                ", " & _
                bpwdata.morning_dia & _
                ", " & _
                bpwdata.morning_pulse & _
                ", " & _
                bpwdata.morning_cnt & _
                ", " & _
                bpwdata.normal_sys & _
                ", " & _
                bpwdata.normal_dia & _
                ", " & _
                bpwdata.normal_pulse & _
                ", " & _
                bpwdata.normal_cnt & _
                ", " & _
                bpwdata.night_sys & _
                ", " & _
                bpwdata.night_dia & _
                ", " & _
                bpwdata.night_pulse & _
                ", " & _
                bpwdata.night_cnt & _
                ", " & _
                bpwdata.total_sys & _
                ", " & _
                bpwdata.total_dia & _
                ", " & _
                bpwdata.total_pulse & _
                ", " & _
                bpwdata.total_cnt & _
                ", " & _
                input_type & _
                ", " & _
                bpwdata.serial & _
                ") "

        ' Each statement opens its own connection, so this method connects twice: once to read the
        ' maximum and once to insert.
        Db.openDB()
        result = Db.execute(sqlstr)
        Db.closeDB()

    End Sub

    ''' <summary>
    ''' Overwrites every summary column of the row with the given WEEKLY_ID, plus USER_ID and
    ''' WEEK_DATE; MEASURE_NUMBER is left as stored. weekly_id is concatenated without quotes, so it
    ''' must be numeric text.
    ''' </summary>
    Public Sub BpUpdateWeekBPData(ByVal bpwdata As sBpSumData, ByVal weekly_id As String)
        'データを更新する
        Dim sqlstr As String
        Dim result As Object
        Dim input_type As String

        If BpModelInfo.weekly_data = 1 Then
            input_type = "0"
        Else
            input_type = "1"
        End If


        sqlstr = "UPDATE WeeklyBPData SET USER_ID = " & dbuser_id & _
                ",  WEEK_DATE = #" & _
                SqlDateChange(bpwdata.bp_date) & _
                "#,  WAKE_BPMAX_SUM = " & bpwdata.morning_sys & _
                ",  WAKE_BPMIN_SUM = " & bpwdata.morning_dia & _
                ",  WAKE_PULSE_SUM = " & bpwdata.morning_pulse & _
                ",  WAKE_MEASURE_CNT = " & bpwdata.morning_cnt & _
                ",  USUAL_BPMAX_SUM = " & bpwdata.normal_sys & _
                ",  USUAL_BPMIN_SUM = " & bpwdata.normal_dia & _
                ",  USUAL_PULSE_SUM = " & bpwdata.normal_pulse & _
                ",  USUAL_MEASURE_CNT = " & bpwdata.normal_cnt & _
                ",  SLEEP_BPMAX_SUM = " & bpwdata.night_sys & _
                ",  SLEEP_BPMIN_SUM = " & bpwdata.night_dia & _
                ",  SLEEP_PULSE_SUM = " & bpwdata.night_pulse & _
                ",  SLEEP_MEASURE_CNT = " & bpwdata.night_cnt & _
                ",  TOTAL_BPMAX_SUM = " & bpwdata.total_sys & _
                ",  TOTAL_BPMIN_SUM = " & bpwdata.total_dia & _
                ",  TOTAL_PULSE_SUM = " & bpwdata.total_pulse & _
                ",  TOTAL_MEASURE_CNT = " & bpwdata.total_cnt & _
                ",  INPUT_TYPE = " & input_type & _
                " WHERE WEEKLY_ID = " & weekly_id


        Db.openDB()
        result = Db.execute(sqlstr)
        Db.closeDB()

    End Sub

    ''' <summary>
    ''' mdata_cnt receives the number of filled entries before the first empty string, and sdate
    ''' receives the earliest date among them.
    ''' </summary>
    Public Sub BpGetMonthCnt(ByRef mdata_cnt As Integer, ByRef sdate As DateTime, ByVal msdate() As String)
        'BP日付要素の個数を取得する
        Dim min_date As DateTime
        Dim max_date As DateTime
        Dim idx As Integer


        ' msdate(0) must parse as a date, since both bounds start from it before the empty-string
        ' check runs.
        min_date = CDate(msdate(0))
        max_date = CDate(msdate(0))

        ' At most 201 entries, indexes 0 to 200, are scanned. If none of them is empty, the array
        ' must still hold 201 elements and the count ends at 201.
        For idx = 0 To 200
            If msdate(idx) = "" Then
                Exit For
            End If

            ' Despite its name, min_date keeps the latest date seen, and max_date below keeps the
            ' earliest.
            If min_date < CDate(msdate(idx)) Then
                min_date = CDate(msdate(idx))
            End If

            If max_date > CDate(msdate(idx)) Then
                max_date = CDate(msdate(idx))
            End If
        Next

        ' After Exit For, idx equals the index of the first empty entry, which is the count; for
        ' example, entries at 0 to 4 with entry 5 empty give 5.
        mdata_cnt = idx
        ' sdate therefore receives the earliest date in the list.
        sdate = max_date
    End Sub

    ''' <summary>
    ''' Builds sums for the calendar month containing sdate from individual BPData readings.
    ''' Readings are split by MEASURE_TYPE 0, 1 and 2, and only rows with INPUT_TYPE 0 are counted.
    ''' </summary>
    Public Sub BpGetMonthData(ByVal sdate As String, ByRef bpmdata As sBpSumData)
        Dim h_date As DateTime        '開始日付
        Dim h_dateList As DateTime    '対象日付
        Dim days As Integer         '表示日数
        Dim sqlstr As String
        Dim result As Object


        ' Zeroing first means a type with no matching readings contributes 0 to the totals,
        ' because its read loop then never assigns.
        bpmdata.morning_sys = 0
        bpmdata.morning_dia = 0
        bpmdata.morning_pulse = 0
        bpmdata.morning_cnt = 0
        bpmdata.normal_sys = 0
        bpmdata.normal_dia = 0
        bpmdata.normal_pulse = 0
        bpmdata.normal_cnt = 0
        bpmdata.night_sys = 0
        bpmdata.night_dia = 0
        bpmdata.night_pulse = 0
        bpmdata.night_cnt = 0
        bpmdata.total_sys = 0
        bpmdata.total_dia = 0
        bpmdata.total_pulse = 0
        bpmdata.total_cnt = 0

        h_date = CDate(sdate)     '開始日付セット

        ' The range runs from day 1 to the last day given by DaysInMonth, both inclusive: day 1
        ' through 30 for a 30-day month, and day 1 through 29 for a leap-year February.
        h_dateList = New DateTime(h_date.Year, h_date.Month, 1)
        h_date = h_dateList
        days = DateTime.DaysInMonth(h_date.Year, h_date.Month)

        h_dateList = New DateTime(h_date.Year, h_date.Month, days)

        ' Filtering and grouping on one MEASURE_TYPE yields at most one row. The extra
        ' MEASURE_TYPE and INPUT_TYPE columns are not read.
        sqlstr = "SELECT SUM(MAXBP) AS BPMAX_SUM, SUM(MINBP) AS BPMIN_SUM, " & _
                "SUM(PULSE) AS PULSE_SUM, COUNT(*) AS MEASURE_CNT,  " & _
                "MEASURE_TYPE, 1 AS INPUT_TYPE " & _
                "FROM BPData " & _
                "WHERE BPData.USER_ID=" & dbuser_id & _
                " AND BPData.DISPLAY_DATE >= #" & _
                SqlDateChange(h_date.ToString("yyyy/MM/dd")) & _
                "# AND BPData.DISPLAY_DATE <= #" & _
                SqlDateChange(h_dateList.ToString("yyyy/MM/dd")) & _
                "# AND BPData.MEASURE_TYPE = 0  " & _
                "AND BPData.INPUT_TYPE = 0  " & _
                "GROUP BY BPData.MEASURE_TYPE"

        Db.openDB()
        result = Db.query(sqlstr)

        'タイプ別に合計を取得する
        Do While Not Db.nextDB(result)
            ' Morning sums come from MEASURE_TYPE 0, normal from type 1 and night from type 2.
            bpmdata.morning_sys = Db.result(result, "BPMAX_SUM")
            bpmdata.morning_dia = Db.result(result, "BPMIN_SUM")
            bpmdata.morning_pulse = Db.result(result, "PULSE_SUM")
            bpmdata.morning_cnt = Db.result(result, "MEASURE_CNT")
        Loop

        Db.closeDB()

        sqlstr = "SELECT SUM(MAXBP) AS BPMAX_SUM, SUM(MINBP) AS BPMIN_SUM, " & _
                "SUM(PULSE) AS PULSE_SUM, COUNT(*) AS MEASURE_CNT,  " & _
                "MEASURE_TYPE, 1 AS INPUT_TYPE " & _
                "FROM BPData " & _
                "WHERE BPData.USER_ID=" & dbuser_id & _
                " AND BPData.DISPLAY_DATE >= #" & _
                SqlDateChange(h_date.ToString("yyyy/MM/dd")) & _
                "# AND BPData.DISPLAY_DATE <= #" & _
                SqlDateChange(h_dateList.ToString("yyyy/MM/dd")) & _
                "# AND BPData.MEASURE_TYPE = 1  " & _
                "AND BPData.INPUT_TYPE = 0  " & _
                "GROUP BY BPData.MEASURE_TYPE"

        Db.openDB()
        result = Db.query(sqlstr)

        Do While Not Db.nextDB(result)
            bpmdata.normal_sys = Db.result(result, "BPMAX_SUM")
            bpmdata.normal_dia = Db.result(result, "BPMIN_SUM")
            bpmdata.normal_pulse = Db.result(result, "PULSE_SUM")
            bpmdata.normal_cnt = Db.result(result, "MEASURE_CNT")
        Loop

        Db.closeDB()

        sqlstr = "SELECT SUM(MAXBP) AS BPMAX_SUM, SUM(MINBP) AS BPMIN_SUM, " & _
                "SUM(PULSE) AS PULSE_SUM, COUNT(*) AS MEASURE_CNT,  " & _
                "MEASURE_TYPE, 1 AS INPUT_TYPE " & _
                "FROM BPData " & _
                "WHERE BPData.USER_ID=" & dbuser_id & _
                " AND BPData.DISPLAY_DATE >= #" & _
                SqlDateChange(h_date.ToString("yyyy/MM/dd")) & _
                "# AND BPData.DISPLAY_DATE <= #" & _
                SqlDateChange(h_dateList.ToString("yyyy/MM/dd")) & _
                "# AND BPData.MEASURE_TYPE = 2  " & _
                "AND BPData.INPUT_TYPE = 0  " & _
                "GROUP BY BPData.MEASURE_TYPE"

        Db.openDB()
        result = Db.query(sqlstr)

        Do While Not Db.nextDB(result)
            bpmdata.night_sys = Db.result(result, "BPMAX_SUM")
            bpmdata.night_dia = Db.result(result, "BPMIN_SUM")
            bpmdata.night_pulse = Db.result(result, "PULSE_SUM")
            bpmdata.night_cnt = Db.result(result, "MEASURE_CNT")
        Loop

        Db.closeDB()

        ' Each total is the sum of the three per-type values, so total_cnt counts every included
        ' reading of the three types.
        bpmdata.total_sys = bpmdata.morning_sys + bpmdata.normal_sys + bpmdata.night_sys
        bpmdata.total_dia = bpmdata.morning_dia + bpmdata.normal_dia + bpmdata.night_dia
        bpmdata.total_pulse = bpmdata.morning_pulse + bpmdata.normal_pulse + bpmdata.night_pulse
        bpmdata.total_cnt = bpmdata.morning_cnt + bpmdata.normal_cnt + bpmdata.night_cnt

        ' The first of the month becomes the record's date, which BpSameBPmonthDataCheck compares
        ' against MONTH_DATE; serial 0 becomes MEASURE_NUMBER when the month is inserted.
        bpmdata.bp_date = h_date.ToString("yyyy/MM/dd")
        bpmdata.serial = 0
    End Sub

    ''' <summary>
    ''' Looks for a monthly row with exactly this user and MONTH_DATE. Like the weekly check, it
    ''' returns True on every path and reports a match only by writing MONTHLY_ID into monthly_id,
    ''' which stays unchanged when nothing matches.
    ''' </summary>
    Public Function BpSameBPmonthDataCheck(ByVal bpmdata As sBpSumData, ByRef monthly_id As String) As Boolean
        '同一月のデータが存在するかどうかチェックする
        'IDを取得してTrueを返す
        Dim fn_return As Boolean
        Dim sqlstr As String
        Dim result As Object
        Dim input_type As String = "0"

        fn_return = False

        sqlstr = "SELECT MONTHLY_ID FROM MonthlyBPData " & _
                " WHERE USER_ID=" & dbuser_id & _
                " AND MONTH_DATE = #" & _
                SqlDateChange(bpmdata.bp_date) & "#;"

        Db.openDB()
        result = Db.query(sqlstr)

        ' With several matching rows, the last one read is the value kept.
        Do While Not Db.nextDB(result)
            monthly_id = Db.result(result, "MONTHLY_ID")
        Loop

        Db.closeDB()

        Return True
    End Function

    ''' <summary>
    ''' Inserts the monthly row without any serial adjustment; MEASURE_NUMBER is written straight
    ''' from bpmdata.serial, which BpGetMonthData sets to 0.
    ''' </summary>
    Public Sub BpInsertMonthBPData(ByVal bpmdata As sBpSumData)
        '同一月のデータが存在しない場合にデータを登録する
        Dim sqlstr As String
        Dim result As Object
        Dim input_type As String

        ' INPUT_TYPE follows monthly_data the same way the weekly methods follow weekly_data: 1
        ' maps to 0, anything else to 1.
        If BpModelInfo.monthly_data = 1 Then
            input_type = "0"
        Else
            input_type = "1"
        End If

        sqlstr = "INSERT INTO MonthlyBPData ( USER_ID, " & _
                " MONTH_DATE, " & _
                " WAKE_BPMAX_SUM, " & _
                " WAKE_BPMIN_SUM, " & _
                " WAKE_PULSE_SUM, " & _
                " WAKE_MEASURE_CNT, " & _
                "USUAL_BPMAX_SUM, " & _
                " USUAL_BPMIN_SUM, " & _
                " USUAL_PULSE_SUM, " & _
                " USUAL_MEASURE_CNT, " & _
                "SLEEP_BPMAX_SUM, " & _
                " SLEEP_BPMIN_SUM, " & _
                " SLEEP_PULSE_SUM, " & _
                " SLEEP_MEASURE_CNT, " & _
                "TOTAL_BPMAX_SUM, " & _
                " TOTAL_BPMIN_SUM, " & _
                " TOTAL_PULSE_SUM, " & _
                " TOTAL_MEASURE_CNT, " & _
                "INPUT_TYPE, " & _
                " MEASURE_NUMBER ) VALUES (" & _
                dbuser_id & _
                ",  #" & _
                SqlDateChange(bpmdata.bp_date) & _
                "#, " & _
                bpmdata.morning_sys & _
                ", " & _
                bpmdata.morning_dia & _
                ", " & _
                bpmdata.morning_pulse & _
                ", " & _
                bpmdata.morning_cnt & _
                ", " & _
                bpmdata.normal_sys & _
                ", " & _
                bpmdata.normal_dia & _
                ", " & _
                bpmdata.normal_pulse & _
                ", " & _
                bpmdata.normal_cnt & _
                ", " & _
                bpmdata.night_sys & _
                ", " & _
                bpmdata.night_dia & _
                ", " & _
                bpmdata.night_pulse & _
                ", " & _
                bpmdata.night_cnt & _
                ", " & _
                bpmdata.total_sys & _
                ", " & _
                bpmdata.total_dia & _
                ", " & _
                bpmdata.total_pulse & _
                ", " & _
                bpmdata.total_cnt & _
                ", " & _
                input_type & _
                ", " & _
                bpmdata.serial & _
                ") "

        Db.openDB()

        result = Db.execute(sqlstr)

        Db.closeDB()

    End Sub

End Module
