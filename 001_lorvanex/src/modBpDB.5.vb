' Stores and reads one user's settings and measurement records (MAXBP, MINBP, PULSE) in tables
' filtered by dbuser_id, building each SQL statement by string concatenation. SetDataList walks
' every reading exposed by fendaRa and writes each one to BPData through BpRegistData, which looks
' for a matching row and then inserts or updates. While doing so it collects the distinct
' week-start (Sunday) and month-start dates of the readings in two string arrays. Weekly and
' monthly summaries then come either from fendaRa (model flag 1) or from sums over BPData for each
' collected date (flag 0). A reading taken before 4:00 AM counts toward the previous day in the
' week and month keys, in DISPLAY_DATE and DISPLAY_TIME, and in the derived MEASURE_TYPE.
Option Strict Off
Option Explicit On
Imports System.Data.OleDb
Imports Microsoft.VisualBasic
Partial Module modBpDB

    ''' <summary>
    ''' Reads BP_TYPE_DIALOG_VIEW for the current user into the ByRef argument. Each pass of the
    ''' loop overwrites it, so the last row read wins; if the loop body never runs, the caller's
    ''' value is left unchanged.
    ''' </summary>
    Public Sub BpGetSelectDialogViewFlg(ByRef dialogviewflg As Integer)
        Dim strSelect As String
        Dim rs As Object
        strSelect = "SELECT BP_TYPE_DIALOG_VIEW FROM PersonalConfBP " & _
                    " WHERE PersonalConfBP.USER_ID=" & CStr(dbuser_id)
        Call Db.openDB()
        rs = Db.query(strSelect)
        Do While Not Db.nextDB(rs)
            dialogviewflg = Db.result(rs, "BP_TYPE_DIALOG_VIEW")
        Loop
        Call Db.closeDB()
    End Sub

    ''' <summary>
    ''' Writes the flag back for the current user's PersonalConfBP row. An UPDATE that matches no
    ''' row changes nothing, so a row for dbuser_id must already exist.
    ''' </summary>
    Public Sub BpSetSelectModelDialogViewValue(ByVal dialogviewflg As Integer)
        Dim strSelect As String
        Dim rs As Object
        strSelect = "UPDATE PersonalConfBP SET BP_TYPE_DIALOG_VIEW = " & CStr(dialogviewflg) & _
                    " WHERE PersonalConfBP.USER_ID=" & CStr(dbuser_id)
        Call Db.openDB()
        rs = Db.execute(strSelect)
        Call Db.closeDB()
    End Sub


    ''' <summary>
    ''' Saves the instrument label, user type and profile number in one UPDATE of the current user's
    ''' PersonalConfBP row.
    ''' </summary>
    Public Sub BpSetInstrumentName(ByVal bp_user_kbn As Integer, _
                                   ByVal world_num As Integer)
        Dim strUpdate As String
        Dim rs As Object
        Dim StrWorldNum As String
        Dim strInstrumentName As String

        StrWorldNum = CStr(world_num)
        ' The label is the model name alone when there is no id, otherwise "name:id". For example,
        ' bp_name "A" with bp_id "12" gives "A:12".
        If libDefine.BpModelInfo.bp_id = "" Then
            strInstrumentName = libDefine.BpModelInfo.bp_name
        Else
            strInstrumentName = libDefine.BpModelInfo.bp_name & ":" & libDefine.BpModelInfo.bp_id
        End If


        ' Single quotes in the label are doubled so it stays inside the quoted SQL literal, e.g.
        ' O'Neil becomes O''Neil. LAST_PROFILE is written as quoted text, not as a number.
        strUpdate = "UPDATE PersonalConfBP SET BP_TYPE = '" & _
                    Replace(strInstrumentName, "'", "''") & "', " & _
                    "USER_TYPE = " & CStr(bp_user_kbn) & ", " & _
                    "LAST_PROFILE = '" & StrWorldNum & _
                    "' WHERE PersonalConfBP.USER_ID=" & CStr(dbuser_id)
        Call Db.openDB()
        rs = Db.execute(strUpdate)
        Call Db.closeDB()

    End Sub

    ''' <summary>
    ''' Always returns True. weekly_data has 501 slots and monthly_data has 201 (indexes 0 to 500
    ''' and 0 to 200). Both are filled with distinct "yyyy/MM/dd" keys in first-seen order.
    ''' </summary>
    Public Function SetDataList() As Boolean
        Dim bpdata As sBpData
        Dim bpwdata As sBpSumData
        Dim bpmdata As sBpSumData
        Dim max_cnt, max_cnt2 As Integer
        Dim i As Integer
        Dim weekly_data(500) As String
        Dim monthly_data(200) As String

        Dim sdate As Date
        Dim wdata_cnt As Integer
        Dim mdata_cnt As Integer
        Dim mreal_cnt As Integer
        Dim NullDate As String
        Dim str_null As String
        Dim weekly_datacheck As Boolean = False

        NullDate = Space(16)
        mreal_cnt = 0
        str_null = Space(16)

        ' Clearing matters because an empty string marks the first free slot, both for
        ' BpMakeWsdate/BpMakeMsdate and for the count in BpGetWeekCnt.
        Call BpWsdateClear(weekly_data)
        Call BpMsdateClear(monthly_data)

        ' For each reading, the current index is set on fendaRa first and only then is the reading
        ' fetched. Each reading is stored and its week and month keys are recorded.
        max_cnt = fendaRa.Occ_GetDataCnt()
        For i = 0 To max_cnt - 1
            Call fendaRa.Occ_SetDataCurrent(i)
            Call fendaRa.Occ_GetBpData(bpdata)
            Call BpRegistData(bpdata)
            Call BpMakeWsdate(weekly_data, bpdata)
            Call BpMakeMsdate(monthly_data, bpdata)
        Next
        ' Summaries are built only when at least one reading was read. A weekly_data value other
        ' than 0 or 1 produces no weekly summary at all.
        If max_cnt > 0 And libDefine.BpModelInfo.weekly_data = 1 Then
            wdata_cnt = fendaRa.Occ_GetWeekDataCnt()
            For i = 0 To wdata_cnt - 1
                Call fendaRa.Occ_SetWeekDataCurrent(i)
                Call fendaRa.Occ_GetWeekBpData(bpwdata)
                Call BpRegistWeekData(bpwdata)
            Next
        ElseIf max_cnt > 0 And libDefine.BpModelInfo.weekly_data = 0 Then
            ' Local path: the count of filled week keys drives the loop. Each key is summed from
            ' BPData and stored, so the readings registered above are already included in those
            ' sums.
            Call BpGetWeekCnt(wdata_cnt, sdate, weekly_data)
            For i = 0 To wdata_cnt - 1
                Call BpGetWeekData(weekly_data(i), bpwdata)
                Call BpRegistWeekData(bpwdata)
            Next
        End If
        ' The same choice is made for months using the monthly_data flag.
        If max_cnt > 0 And libDefine.BpModelInfo.monthly_data = 1 Then
            mdata_cnt = fendaRa.Occ_GetMonthDataCnt()
            For i = 0 To mdata_cnt - 1
                Call fendaRa.Occ_SetMonthDataCurrent(i)
                Call fendaRa.Occ_GetMonthBpData(bpmdata)
                Call BpRegistMonthData(bpmdata)
            Next
        ElseIf max_cnt > 0 And libDefine.BpModelInfo.monthly_data = 0 Then
            Call BpGetMonthCnt(mdata_cnt, sdate, monthly_data)
            For i = 0 To mdata_cnt - 1
                Call BpGetMonthData(monthly_data(i), bpmdata)
                Call BpRegistMonthData(bpmdata)
            Next
        End If

        SetDataList = True

    End Function

    ''' <summary>
    ''' Clears indexes 0 to 500, so the array passed in needs an upper bound of at least 500.
    ''' </summary>
    Public Sub BpWsdateClear(ByRef wsdate() As String)
        Dim i As Integer

        For i = 0 To 500
            wsdate(i) = ""
        Next
    End Sub

    ''' <summary>
    ''' Clears indexes 0 to 200, so the array passed in needs an upper bound of at least 200.
    ''' </summary>
    Public Sub BpMsdateClear(ByRef msdate() As String)
        Dim i As Integer

        For i = 0 To 200
            msdate(i) = ""
        Next

    End Sub
    ''' <summary>
    ''' Db.openDB and Db.closeDB bracket both the lookup and the write here, because
    ''' BpSameBPDataCheck, BpInsertBPDB and BpUpdateBPData do not call them themselves.
    ''' </summary>
    Public Sub BpRegistData(ByVal bpdata As sBpData)
        Dim measure_id As String
        Call Db.openDB()

        ' BpSameBPDataCheck always returns True, so measure_id alone picks the branch. When no row
        ' matched, measure_id is still Nothing, which VB treats as equal to "", so the insert path
        ' runs.
        If (BpSameBPDataCheck(bpdata, measure_id)) Then
            If (measure_id = "") Then
                Call BpInsertBPData(bpdata)
            Else
                Call BpUpdateBPData(bpdata, measure_id)
            End If
        End If
        Call Db.closeDB()

    End Sub

    ''' <summary>
    ''' Same lookup-then-write as BpRegistData, but it neither opens nor closes, so the caller must
    ''' call Db.openDB first. itype is used only on insert; the update path always writes INPUT_TYPE
    ''' 0.
    ''' </summary>
    Public Sub BpRegistData2(ByVal bpdata As sBpData, ByVal itype As String)
        Dim measure_id As String

        If (BpSameBPDataCheck(bpdata, measure_id)) Then
            If (measure_id = "") Then
                Call BpInsertBPDB(bpdata, itype)
            Else
                Call BpUpdateBPData(bpdata, measure_id)
            End If
        End If

    End Sub

    ''' <summary>
    ''' measure_id starts as "" so that "no matching row" leads to an insert. A False result from
    ''' the check skips the record entirely.
    ''' </summary>
    Public Sub BpRegistWeekData(ByVal bpwdata As sBpSumData)
        Dim measure_id As String

        measure_id = ""
        If (Not BpSameBPWeekDataCheck(bpwdata, measure_id)) Then
            Exit Sub
        End If
        If (measure_id = "") Then
            Call BpInsertWeekBPData(bpwdata)
        Else
            Call BpUpdateWeekBPData(bpwdata, measure_id)
        End If
    End Sub

    ''' <summary>
    ''' Same insert-or-update rule as the weekly version, keyed by the monthly summary record.
    ''' </summary>
    Public Sub BpRegistMonthData(ByVal bpmdata As sBpSumData)
        Dim measure_id As String

        If (Not BpSameBPmonthDataCheck(bpmdata, measure_id)) Then
            Exit Sub
        End If
        If (measure_id = "") Then
            Call BpInsertMonthBPData(bpmdata)
        Else
            Call BpUpdateMonthBPData(bpmdata, measure_id)
        End If

    End Sub

    ''' <summary>
    ''' Adds the reading's week key (the Sunday that starts its week) to wsdate unless it is already
    ''' there.
    ''' </summary>
    Public Sub BpMakeWsdate(ByRef wsdate() As String, _
                            ByVal bpdata As sBpData)
        Dim strdate As Date
        Dim strtime As Date
        Dim wdate As Date
        Dim ret As Boolean
        Dim i As Integer

        strdate = CDate(bpdata.bp_date)
        strtime = CDate(bpdata.bp_time)

        ' A Monday reading at 03:30 counts as Sunday and keys to that same Sunday. A Sunday
        ' reading at 03:30 counts as Saturday and keys to the previous week's Sunday.
        If strtime < #4:00:00 AM# Then
            strdate = strdate.AddDays(-1)
        End If
        ' DayOfWeek is 0 for Sunday, so subtracting it always lands on the Sunday of the same
        ' week.
        wdate = strdate.AddDays(-strdate.DayOfWeek)
        ' Stops at either an existing equal key or the first empty slot. If all 501 slots hold
        ' other weeks, the key is not recorded.
        For i = 0 To 500
            If wsdate(i) = CStr(wdate.ToString("yyyy/MM/dd")) Then
                Exit For
            ElseIf wsdate(i) = "" Then
                wsdate(i) = wdate.ToString("yyyy/MM/dd")
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Month key is the first day of the (4 AM-shifted) month. For example, a reading at 02:00 on
    ''' the 1st keys to the previous month.
    ''' </summary>
    Public Sub BpMakeMsdate(ByRef msdate() As String, _
                            ByVal bpdata As sBpData)
        Dim strdate As Date
        Dim strtime As Date
        Dim mdate As Date
        Dim mStr As String
        Dim ret As Boolean
        Dim i As Integer

        strdate = CDate(bpdata.bp_date)
        strtime = CDate(bpdata.bp_time)

        If strtime < #4:00:00 AM# Then
            strdate = strdate.AddDays(-1)
        End If
        mdate = New Date(strdate.Year, strdate.Month, 1)
        With mdate
            mStr = .ToString("yyyy/MM/dd")
        End With
        For i = 0 To 200
            If msdate(i) = CStr(mStr) Then
                Exit For
            ElseIf msdate(i) = "" Then
                msdate(i) = mStr
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Finds the MEASURE_ID of an existing BPData row with the same date, time, MES_CNT and
    ''' MEASURE_NUMBER for this user. The last row read wins, and the function always returns True.
    ''' </summary>
    Public Function BpSameBPDataCheck(ByVal bpdata As sBpData, _
                                    ByRef measure_id As String) As Boolean
        Dim strSelect As String
        Dim rs As Object
        Dim FromRecord As Object
        Dim ln As Integer = 0
        Dim tyear, tmonth, tday, thour, tminute, tsecond As Integer
        Dim ret As Boolean
        Dim i As Integer

        ret = False

        ' ln is always 0, so only INPUT_TYPE 0 rows are matched. Rows inserted with another itype
        ' are never found here.
        strSelect = "SELECT MEASURE_ID FROM BPData " & _
                    " WHERE USER_ID=" & CStr(dbuser_id) & _
                    " AND MEASURE_DATE = #" & libLocalize.SqlDateChange(bpdata.bp_date) & "# AND MEASURE_TIME = #" & bpdata.bp_time & _
                    "# AND INPUT_TYPE = " & CStr(ln) & _
                    " AND MES_CNT = " & CStr(bpdata.ms_cnt) & _
                    " AND MEASURE_NUMBER = " & CStr(bpdata.serial) & ";"

        rs = Db.query(strSelect)
        Do While Not Db.nextDB(rs)
            measure_id = Db.result(rs, "MEASURE_ID")
        Loop
        ret = True
        BpSameBPDataCheck = ret

    End Function
    Public Sub BpInsertBPData(ByVal bpdata As sBpData)
        Call BpInsertBPDB(bpdata, "0")
    End Sub
    ''' <summary>
    ''' Inserts one BPData row. MEASURE_DATE/MEASURE_TIME keep the raw values, while
    ''' DISPLAY_DATE/DISPLAY_TIME carry the 4 AM-shifted day.
    ''' </summary>
    Public Sub BpInsertBPDB(ByRef bpdata As sBpData, ByVal itype As String)
        Dim strInsert, Query As String
        Dim rs As Object
        Dim measure_type As String
        Dim displaytime As Integer
        Dim tmpddate As Date
        Dim tmpTime As Integer

        tmpddate = CDate(bpdata.bp_date)
        ' Encodes the time as HHMMSS in an integer: 08:05:00 gives 80500 and 03:15:20 gives 31520.
        tmpTime = (CDate(bpdata.bp_time).Hour * 10000) + (CDate(bpdata.bp_time).Minute * 100) + CDate(bpdata.bp_time).Second

        ' An early-morning reading moves to the previous date with 240000 added, so 03:15:20
        ' becomes 271520. It then sorts after that date's evening readings.
        If (CDate(bpdata.bp_time) < #4:00:00 AM#) Then
            tmpddate = tmpddate.AddDays(-1)
            displaytime = tmpTime + 240000
        Else
            displaytime = tmpTime
        End If

        ' bpkbn 0 derives the type from the clock: before 04:00 gives 2, before 10:00 gives 0,
        ' before 19:00 gives 1, and otherwise 2 (e.g. 09:59 → 0, 18:30 → 1). A nonzero bpkbn maps
        ' 1→0, 2→1, 3→2.
        If bpdata.bpkbn = 0 Then
            If (CDate(bpdata.bp_time) < #4:00:00 AM#) Then
                measure_type = "2"
            ElseIf (CDate(bpdata.bp_time) < #10:00:00 AM#) Then
                measure_type = "0"
            ElseIf (CDate(bpdata.bp_time) < #7:00:00 PM#) Then
                measure_type = "1"
            Else
                measure_type = "2"
            End If

        Else
            measure_type = CStr(bpdata.bpkbn - 1)
        End If

        ' The column list and the values, continued in Query, must stay in the same order.
        strInsert = "INSERT INTO BPData ( USER_ID,  MAXBP,  MINBP,  PULSE, " & _
                    " MEASURE_DATE,  MEASURE_TIME,  INPUT_TYPE, " & _
                    " MEASURE_TYPE,  DISPLAY_DATE,  DISPLAY_TIME, MES_NO, MES_CNT, MES_SET_CNT, MEMO_FLG, MOVE_FLG, ARTH_FLG, MEASURE_NUMBER ) " & _
                    "VALUES (" & CStr(dbuser_id) & ", " & CStr(bpdata.sys) & ", " & _
                    CStr(bpdata.dia) & ", " & CStr(bpdata.pulse) & ",  #" & _
                    libLocalize.SqlDateChange(bpdata.bp_date) & "#,  #" & bpdata.bp_time & "#, " & itype & ", " & measure_type
        Query = ",  #" & libLocalize.SqlDateChange(tmpddate.ToString("yyyy/MM/dd")) & "#, " & CStr(displaytime) & ", " & CStr(bpdata.ms_number) & ", " & CStr(bpdata.ms_cnt) & ", " & CStr(bpdata.ms_setcnt) & ", " & CStr(bpdata.memo) & ", " & CStr(bpdata.move_flg) & ", " & CStr(bpdata.fpulse_flg) & ", " & CStr(bpdata.serial) & ") "
        strInsert = strInsert & Query
        rs = Db.execute(strInsert)
    End Sub

    ''' <summary>
    ''' Overwrites every column of the row identified by measure_id with the new reading. INPUT_TYPE
    ''' is forced to 0, and the display and type rules repeat BpInsertBPDB, so the two must be
    ''' changed together.
    ''' </summary>
    Public Sub BpUpdateBPData(ByVal bpdata As sBpData, ByVal measure_id As String)


        Dim strUpdate, Query As String
        Dim rs As Object
        Dim displaytime As Integer
        Dim measure_type As String
        Dim tmpddate As Date
        Dim tmpTime As Integer

        Dim itype As String = "0"

        tmpddate = CDate(bpdata.bp_date)
        tmpTime = (CDate(bpdata.bp_time).Hour * 10000) + (CDate(bpdata.bp_time).Minute * 100) + CDate(bpdata.bp_time).Second

        If (CDate(bpdata.bp_time) < #4:00:00 AM#) Then
            tmpddate = tmpddate.AddDays(-1)
            displaytime = tmpTime + 240000
        Else
            displaytime = tmpTime
        End If


        If bpdata.bpkbn = 0 Then
            If (CDate(bpdata.bp_time) < #4:00:00 AM#) Then
                measure_type = "2"
            ElseIf (CDate(bpdata.bp_time) < #10:00:00 AM#) Then
                measure_type = "0"
            ElseIf (CDate(bpdata.bp_time) < #7:00:00 PM#) Then
                measure_type = "1"
            Else
                measure_type = "2"
            End If

        Else
            measure_type = CStr(bpdata.bpkbn - 1)
        End If

        strUpdate = "UPDATE BPData SET USER_ID = " & CStr(dbuser_id) & _
                    ",  MAXBP = " & CStr(bpdata.sys) & ",  MINBP = " & CStr(bpdata.dia) & ",  PULSE = " & CStr(bpdata.pulse) & _
                    ",  MEASURE_DATE = #" & libLocalize.SqlDateChange(bpdata.bp_date) & "#,  MEASURE_TIME = #" & bpdata.bp_time & "#,  INPUT_TYPE = " & itype & _
                    ",  MEASURE_TYPE = " & measure_type & ",  DISPLAY_DATE = #" & libLocalize.SqlDateChange(tmpddate.ToString("yyyy/MM/dd")) & "#,  DISPLAY_TIME = " & CStr(displaytime) & _
                    ",  MES_NO = " & CStr(bpdata.ms_number) & ",  MES_CNT = " & CStr(bpdata.ms_cnt) & ",  MES_SET_CNT = " & CStr(bpdata.ms_setcnt) & ",  MEMO_FLG = " & CStr(bpdata.memo) & ",  MOVE_FLG = " & CStr(bpdata.move_flg) & ",  ARTH_FLG = " & CStr(bpdata.fpulse_flg)
        Query = ",  MEASURE_NUMBER = " & CStr(bpdata.serial) & " WHERE MEASURE_ID = " & measure_id

        strUpdate = strUpdate & Query
        rs = Db.execute(strUpdate)
    End Sub

    ''' <summary>
    ''' Reads USER_TYPE as an Integer. As with the other readers, the last row read wins, and the
    ''' argument is unchanged if the loop body never runs.
    ''' </summary>
    Public Sub BpGetUserKbn(ByRef userkbn As Integer)
        Dim strSelect As String
        Dim rs As Object
        strSelect = "SELECT USER_TYPE FROM PersonalConfBP WHERE PersonalConfBP.USER_ID=" & CStr(dbuser_id)
        Call Db.openDB()
        rs = Db.query(strSelect)
        Do While Not Db.nextDB(rs)
            userkbn = CInt(Db.result(rs, "USER_TYPE"))
        Loop
        Call Db.closeDB()
    End Sub

    ''' <summary>
    ''' wsdate(0) must hold a date, because CDate of an empty string throws. SetDataList only calls
    ''' this after at least one reading has filled slot 0.
    ''' </summary>
    Public Sub BpGetWeekCnt(ByRef wdata_cnt As Integer, _
                            ByRef sdate As Date, _
                            ByVal wsdate() As String)
        Dim i As Integer
        Dim max_date As Date
        Dim min_date As Date

        max_date = CDate(wsdate(0))
        min_date = CDate(wsdate(0))
        ' Counts the leading filled slots. If all 501 are filled, the For loop finishes with i =
        ' 501, so the count is correct either way.
        For i = 0 To 500
            If (wsdate(i) = "") Then
                Exit For
            End If
            If (max_date < CDate(wsdate(i))) Then
                max_date = CDate(wsdate(i))
            End If
            If (min_date > CDate(wsdate(i))) Then
                min_date = CDate(wsdate(i))
            End If
        Next
        wdata_cnt = i
        ' sdate gets the earliest week key.
        sdate = min_date

    End Sub

    ''' <summary>
    ''' Builds one weekly summary for the week containing sdate. It takes sums and counts of
    ''' INPUT_TYPE 0 BPData rows per MEASURE_TYPE (0, 1, 2) over Sunday to Saturday, and adds them
    ''' into totals.
    ''' </summary>
    Public Sub BpGetWeekData(ByVal sdate As String, _
                             ByRef bpwdata As sBpSumData)
        Dim weekly_date As Date
        Dim week_e_date, week_s_date As New Date
        Dim strSelect As String
        Dim rs As Object
        Dim ret As Boolean
        Dim tmpDate As String
        Dim cnt As Integer

        ' Every field starts at 0, so a period with no rows leaves its sums and count at 0.
        bpwdata.morning_sys = 0
        bpwdata.morning_dia = 0
        bpwdata.morning_pulse = 0
        bpwdata.morning_cnt = 0
        bpwdata.normal_sys = 0
        bpwdata.normal_dia = 0
        bpwdata.normal_pulse = 0
        bpwdata.normal_cnt = 0
        bpwdata.night_sys = 0
        bpwdata.night_dia = 0
        bpwdata.night_pulse = 0
        bpwdata.night_cnt = 0
        bpwdata.total_sys = 0
        bpwdata.total_dia = 0
        bpwdata.total_pulse = 0
        bpwdata.total_cnt = 0

        ' Keys from BpMakeWsdate are already Sundays, so the subtraction is 0 for them; any other
        ' date is moved back to its Sunday. The end is six days later.
        weekly_date = CDate(sdate)
        week_s_date = weekly_date.AddDays(-weekly_date.DayOfWeek)
        week_e_date = week_s_date.AddDays(6)

        ' Filtering on DISPLAY_DATE applies the 4 AM shift. Grouping by a single MEASURE_TYPE
        ' yields at most one row, whose sums fill the first set of fields.
        strSelect = "SELECT SUM(MAXBP) AS BPMAX_SUM, SUM(MINBP) AS BPMIN_SUM, SUM(PULSE) AS PULSE_SUM, COUNT(*) AS MEASURE_CNT,  MEASURE_TYPE, 1 AS INPUT_TYPE FROM BPData WHERE BPData.USER_ID=" & CStr(dbuser_id) & " AND BPData.DISPLAY_DATE >= #" & libLocalize.SqlDateChange(week_s_date.ToString("yyyy/MM/dd")) & "# AND BPData.DISPLAY_DATE <= #" & libLocalize.SqlDateChange(week_e_date.ToString("yyyy/MM/dd")) & "# AND BPData.MEASURE_TYPE = 0  AND BPData.INPUT_TYPE = 0  GROUP BY BPData.MEASURE_TYPE"


        Call Db.openDB()
        rs = Db.query(strSelect)
        Do While Not Db.nextDB(rs)
            bpwdata.morning_sys = Db.result(rs, "BPMAX_SUM")
            bpwdata.morning_dia = Db.result(rs, "BPMIN_SUM")
            bpwdata.morning_pulse = Db.result(rs, "PULSE_SUM")
            bpwdata.morning_cnt = Db.result(rs, "MEASURE_CNT")
        Loop
        Call Db.closeDB()

        ' Same aggregate for MEASURE_TYPE 1, which fills the normal_ fields.
        strSelect = "SELECT SUM(MAXBP) AS BPMAX_SUM, " & _
                    "SUM(MINBP) AS BPMIN_SUM, " & _
                    "SUM(PULSE) AS PULSE_SUM, " & _
                    "COUNT(*) AS MEASURE_CNT,  " & _
                    "MEASURE_TYPE, " & _
                    "1 AS INPUT_TYPE" & _
                    " FROM BPData WHERE BPData.USER_ID=" & CStr(dbuser_id) & _
                    " AND BPData.DISPLAY_DATE >= #" & libLocalize.SqlDateChange(week_s_date.ToString("yyyy/MM/dd")) & _
                    "# AND BPData.DISPLAY_DATE <= #" & libLocalize.SqlDateChange(week_e_date.ToString("yyyy/MM/dd")) & _
                    "# AND BPData.MEASURE_TYPE = 1 " & _
                    " AND BPData.INPUT_TYPE = 0 " & _
                    " GROUP BY BPData.MEASURE_TYPE"
        Call Db.openDB()
        rs = Db.query(strSelect)
        Do While Not Db.nextDB(rs)
            bpwdata.normal_sys = Db.result(rs, "BPMAX_SUM")
            bpwdata.normal_dia = Db.result(rs, "BPMIN_SUM")
            bpwdata.normal_pulse = Db.result(rs, "PULSE_SUM")
            bpwdata.normal_cnt = Db.result(rs, "MEASURE_CNT")
        Loop
        Call Db.closeDB()


        ' Same aggregate for MEASURE_TYPE 2, which fills the night_ fields.
        strSelect = "SELECT SUM(MAXBP) AS BPMAX_SUM, " & _
                    "SUM(MINBP) AS BPMIN_SUM, " & _
                    "SUM(PULSE) AS PULSE_SUM, " & _
                    "COUNT(*) AS MEASURE_CNT,  " & _
                    "MEASURE_TYPE, " & _
                    "1 AS INPUT_TYPE" & _
                    " FROM BPData WHERE BPData.USER_ID=" & CStr(dbuser_id) & _
                    " AND BPData.DISPLAY_DATE >= #" & libLocalize.SqlDateChange(week_s_date.ToString("yyyy/MM/dd")) & _
                    "# AND BPData.DISPLAY_DATE <= #" & libLocalize.SqlDateChange(week_e_date.ToString("yyyy/MM/dd")) & _
                    "# AND BPData.MEASURE_TYPE = 2 " & _
                    " AND BPData.INPUT_TYPE = 0 " & _
                    " GROUP BY BPData.MEASURE_TYPE"
        Call Db.openDB()
        rs = Db.query(strSelect)
        Do While Not Db.nextDB(rs)
            bpwdata.night_sys = Db.result(rs, "BPMAX_SUM")
            bpwdata.night_dia = Db.result(rs, "BPMIN_SUM")
            bpwdata.night_pulse = Db.result(rs, "PULSE_SUM")
            bpwdata.night_cnt = Db.result(rs, "MEASURE_CNT")
        Loop
        Call Db.closeDB()

        ' Totals are plain sums across the three periods; no averages are computed here.
        bpwdata.total_sys = bpwdata.morning_sys + bpwdata.normal_sys + _
                            bpwdata.night_sys
        bpwdata.total_dia = bpwdata.morning_dia + bpwdata.normal_dia + _
                            bpwdata.night_dia
        bpwdata.total_pulse = bpwdata.morning_pulse + bpwdata.normal_pulse + _
                              bpwdata.night_pulse
        bpwdata.total_cnt = bpwdata.morning_cnt + bpwdata.normal_cnt + _
                            bpwdata.night_cnt
        ' The summary is keyed by its week-start date in "yyyy/MM/dd" form, with serial 0.
        bpwdata.bp_date = week_s_date.ToString("yyyy/MM/dd")
        bpwdata.serial = 0

    End Sub

End Module
