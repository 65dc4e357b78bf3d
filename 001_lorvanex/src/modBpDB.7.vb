Option Strict Off
Option Explicit On

Partial Module modBpDB

  '指定された月の血圧データのサマリを求める
  '機能      : 指定された月のデータの血圧のサマリを求める
  '返り値    : なし

  Public Sub BpGetMonthlyAvgList(ByRef bpavglist As modBpDefine.sBpAveList)
    ' Fills the passed structure for the month of modBpDefine.BpSerchDate. Every field is zeroed
    ' before the query, so a measurement time with no readings reads as zero rather than keeping
    ' values from an earlier call. Values come back from Db.result as text and are turned into
    ' integers with libUtil.StringToInt.
    Dim maxbp_cnt, maxbp_high, maxbp_low, maxbp_avg, maxbp_dev As String
    ' String buffers for the thirteen summary values of one result row, filled from Db.result and
    ' converted only inside the matching MEASURE_TYPE branch.
    Dim minbp_cnt, minbp_high, minbp_low, minbp_avg, minbp_dev As String
    Dim pulse_cnt, pulse_avg, pulse_dev As String
    ' Holds the SQL text, a per-type grouped SELECT joined by UNION to a second SELECT over the
    ' same rows without grouping.
    Dim sSF As String
    ' Reused here to hold the number of days in the searched month, which becomes the day of
    ' endDate.
    Dim i As Integer
    ' The range runs from day 1 to the last day of the month. DaysInMonth handles leap years, so
    ' February 2024 gives 29.
    Dim startDate As Date = New Date(modBpDefine.BpSerchDate.Year, modBpDefine.BpSerchDate.Month, 1)
    ' Last calendar day of the month, used as an inclusive upper bound on DISPLAY_DATE.
    Dim endDate As Date

    ' For a search date in April this is 30, so endDate becomes April 30 of the same year.
    i = System.DateTime.DaysInMonth(modBpDefine.BpSerchDate.Year, modBpDefine.BpSerchDate.Month)
    endDate = New Date(modBpDefine.BpSerchDate.Year, modBpDefine.BpSerchDate.Month, i)

    ' The string buffers start empty, and each one is overwritten by Db.result on every row before
    ' it is converted.
    maxbp_cnt = ""
    maxbp_high = ""
    maxbp_low = ""
    maxbp_avg = ""
    maxbp_dev = ""
    minbp_cnt = ""
    minbp_high = ""
    minbp_low = ""
    minbp_avg = ""
    minbp_dev = ""
    pulse_cnt = ""
    pulse_avg = ""
    pulse_dev = ""

    '測定種別=起床後
    bpavglist.wake_bpmax_cnt = 0
    ' The query only returns a row for a measurement type that has readings, so the zeroes set
    ' here are what remains for a type with no row.
    bpavglist.wake_bpmax_high = 0
    bpavglist.wake_bpmax_low = 0
    bpavglist.wake_bpmax_avg = 0
    bpavglist.wake_bpmax_dev = 0
    bpavglist.wake_bpmin_cnt = 0
    bpavglist.wake_bpmin_high = 0
    bpavglist.wake_bpmin_low = 0
    bpavglist.wake_bpmin_avg = 0
    bpavglist.wake_bpmin_dev = 0
    bpavglist.wake_pulse_cnt = 0
    bpavglist.wake_pulse_avg = 0
    bpavglist.wake_pulse_dev = 0

    '測定種別=普段
    bpavglist.usual_bpmax_cnt = 0
    ' Same reset for the MEASURE_TYPE "1" group; with no readings of that type the branch at the
    ' bottom never runs and these stay zero.
    bpavglist.usual_bpmax_high = 0
    bpavglist.usual_bpmax_low = 0
    bpavglist.usual_bpmax_avg = 0
    bpavglist.usual_bpmax_dev = 0
    bpavglist.usual_bpmin_cnt = 0
    bpavglist.usual_bpmin_high = 0
    bpavglist.usual_bpmin_low = 0
    bpavglist.usual_bpmin_avg = 0
    bpavglist.usual_bpmin_dev = 0
    bpavglist.usual_pulse_cnt = 0
    bpavglist.usual_pulse_avg = 0
    bpavglist.usual_pulse_dev = 0

    '測定種別=就寝前
    bpavglist.sleep_bpmax_cnt = 0
    ' Same reset for the MEASURE_TYPE "2" group.
    bpavglist.sleep_bpmax_high = 0
    bpavglist.sleep_bpmax_low = 0
    bpavglist.sleep_bpmax_avg = 0
    bpavglist.sleep_bpmax_dev = 0
    bpavglist.sleep_bpmin_cnt = 0
    bpavglist.sleep_bpmin_high = 0
    bpavglist.sleep_bpmin_low = 0
    bpavglist.sleep_bpmin_avg = 0
    bpavglist.sleep_bpmin_dev = 0
    bpavglist.sleep_pulse_cnt = 0
    bpavglist.sleep_pulse_avg = 0
    bpavglist.sleep_pulse_dev = 0

    '測定種別=合計
    bpavglist.total_bpmax_cnt = 0
    ' The total row is produced by an ungrouped SELECT, so it comes back even for a month with no
    ' readings, with its counts at 0.
    bpavglist.total_bpmax_high = 0
    bpavglist.total_bpmax_low = 0
    bpavglist.total_bpmax_avg = 0
    bpavglist.total_bpmax_dev = 0
    bpavglist.total_bpmin_cnt = 0
    bpavglist.total_bpmin_high = 0
    bpavglist.total_bpmin_low = 0
    bpavglist.total_bpmin_avg = 0
    bpavglist.total_bpmin_dev = 0
    bpavglist.total_pulse_cnt = 0
    bpavglist.total_pulse_avg = 0
    bpavglist.total_pulse_dev = 0


    '検索

    sSF = "SELECT MEASURE_TYPE, COUNT(MAXBP) AS MAXBP_CNT, MAX(MAXBP) AS MAXBP_HIGH, " _
        & "MIN(MAXBP) AS MAXBP_LOW, " _
        & "IIF(AVG(MAXBP)>0, FIX(AVG(MAXBP)+0.5), FIX(AVG(MAXBP)-0.5)) AS MAXBP_AVG, " _
        & "IIF(STDEV(MAXBP)>0, FIX(STDEV(MAXBP)+0.5), FIX(STDEV(MAXBP)-0.5)) AS MAXBP_DEV, " _
        & "COUNT(MINBP) AS MINBP_CNT, MAX(MINBP) AS MINBP_HIGH, MIN(MINBP) AS MINBP_LOW, " _
        & "IIF(AVG(MINBP)>0, FIX(AVG(MINBP)+0.5), FIX(AVG(MINBP)-0.5)) AS MINBP_AVG, " _
        & "IIF(STDEV(MINBP)>0, FIX(STDEV(MINBP)+0.5), FIX(STDEV(MINBP)-0.5)) AS MINBP_DEV, " _
        & "COUNT(PULSE) AS PULSE_CNT, " _
        & "IIF(AVG(PULSE)>0, FIX(AVG(PULSE)+0.5), FIX(AVG(PULSE)-0.5)) AS PULSE_AVG, " _
        & "IIF(STDEV(PULSE)>0, FIX(STDEV(PULSE)+0.5), FIX(STDEV(PULSE)-0.5)) AS PULSE_DEV " _
        & "FROM BPData " _
        & "WHERE BPData.USER_ID=" & dbuser_id _
        & " AND BPData.DISPLAY_DATE >= #" & libLocalize.SqlDateChange(startDate.ToString("yyyy/MM/dd")) _
        & "# AND BPData.DISPLAY_DATE <= #" & libLocalize.SqlDateChange(endDate.ToString("yyyy/MM/dd")) _
        & "# AND BPData.INPUT_TYPE = 0 " _
        & "GROUP BY BPData.MEASURE_TYPE ORDER BY BPData.MEASURE_TYPE " _
        & "UNION SELECT 4 AS MEASURE_TYPE, COUNT(MAXBP) AS MAXBP_CNT, MAX(MAXBP) AS MAXBP_HIGH, " _
        & "MIN(MAXBP) AS MAXBP_LOW, " _
        & "IIF(AVG(MAXBP)>0, FIX(AVG(MAXBP)+0.5), FIX(AVG(MAXBP)-0.5)) AS MAXBP_AVG, " _
        & "IIF(STDEV(MAXBP)>0, FIX(STDEV(MAXBP)+0.5), FIX(STDEV(MAXBP)-0.5)) AS MAXBP_DEV, " _
        & "COUNT(MINBP) AS MINBP_CNT, MAX(MINBP) AS MINBP_HIGH, MIN(MINBP) AS MINBP_LOW, " _
        & "IIF(AVG(MINBP)>0, FIX(AVG(MINBP)+0.5), FIX(AVG(MINBP)-0.5)) AS MINBP_AVG, " _
        & "IIF(STDEV(MINBP)>0, FIX(STDEV(MINBP)+0.5), FIX(STDEV(MINBP)-0.5)) AS MINBP_DEV, " _
        & "COUNT(PULSE) AS PULSE_CNT, " _
        & "IIF(AVG(PULSE)>0, FIX(AVG(PULSE)+0.5), FIX(AVG(PULSE)-0.5)) AS PULSE_AVG, " _
        & "IIF(STDEV(PULSE)>0, FIX(STDEV(PULSE)+0.5), FIX(STDEV(PULSE)-0.5)) AS PULSE_DEV " _
        & "FROM BPData " _
        & "WHERE BPData.USER_ID=" & dbuser_id _
        & " AND BPData.DISPLAY_DATE >= #" & libLocalize.SqlDateChange(startDate.ToString("yyyy/MM/dd")) _
        & "# AND BPData.DISPLAY_DATE <= #" & libLocalize.SqlDateChange(endDate.ToString("yyyy/MM/dd")) _
        & "# AND BPData.INPUT_TYPE = 0"

    ' Result handle returned by Db.query and passed to every nextDB and result call until closeDB.
    Dim i_rs As Object
    ' The connection opened here stays open for the whole read loop and is closed only after the
    ' last row.
    Db.openDB()
    ' Both halves filter on the same user, the same inclusive date range and INPUT_TYPE 0. Each
    ' average and deviation is rounded half away from zero by IIF and FIX, for example 127.5
    ' becomes FIX(128.0) = 128 and -2.5 becomes FIX(-3.0) = -3. The COUNT columns count non-null
    ' values per column, so MAXBP_CNT and PULSE_CNT can differ for the same group.
    i_rs = Db.query(sSF)

    ' The loop runs while nextDB returns False, so a True result ends the read.
    While (Not Db.nextDB(i_rs))
      ' Buffers are cleared at the start of each row before Db.result fills them for that row.
      maxbp_cnt = ""
      maxbp_high = ""
      maxbp_low = ""
      maxbp_avg = ""
      maxbp_dev = ""
      minbp_cnt = ""
      minbp_high = ""
      minbp_low = ""
      minbp_avg = ""
      minbp_dev = ""
      pulse_cnt = ""
      pulse_avg = ""
      pulse_dev = ""

      ' MEASURE_TYPE of the current row as text, which decides which group of fields receives the
      ' values below.
      Dim sDB As String = ""
      ' MEASURE_TYPE is compared as text. Rows with any value other than "0", "1", "2" or "4" are
      ' read but stored nowhere.
      sDB = Db.result(i_rs, "MEASURE_TYPE")
      '取得した値を構造体に格納
      maxbp_cnt = Db.result(i_rs, "MAXBP_CNT")
      ' All thirteen values are read for every row, including rows whose MEASURE_TYPE matches no
      ' branch.
      maxbp_high = Db.result(i_rs, "MAXBP_HIGH")
      maxbp_low = Db.result(i_rs, "MAXBP_LOW")
      maxbp_avg = Db.result(i_rs, "MAXBP_AVG")
      maxbp_dev = Db.result(i_rs, "MAXBP_DEV")

      minbp_cnt = Db.result(i_rs, "MINBP_CNT")
      minbp_high = Db.result(i_rs, "MINBP_HIGH")
      minbp_low = Db.result(i_rs, "MINBP_LOW")
      minbp_avg = Db.result(i_rs, "MINBP_AVG")
      minbp_dev = Db.result(i_rs, "MINBP_DEV")

      pulse_cnt = Db.result(i_rs, "PULSE_CNT")
      pulse_avg = Db.result(i_rs, "PULSE_AVG")
      pulse_dev = Db.result(i_rs, "PULSE_DEV")


      ' Each branch writes all thirteen fields of one group. GROUP BY gives at most one row per
      ' type, so no group is written twice.
      If (sDB = "0") Then                    '起床後
        bpavglist.wake_bpmax_cnt = libUtil.StringToInt(maxbp_cnt)
        bpavglist.wake_bpmax_high = libUtil.StringToInt(maxbp_high)
        bpavglist.wake_bpmax_low = libUtil.StringToInt(maxbp_low)
        bpavglist.wake_bpmax_avg = libUtil.StringToInt(maxbp_avg)
        bpavglist.wake_bpmax_dev = libUtil.StringToInt(maxbp_dev)

        bpavglist.wake_bpmin_cnt = libUtil.StringToInt(minbp_cnt)
        bpavglist.wake_bpmin_high = libUtil.StringToInt(minbp_high)
        bpavglist.wake_bpmin_low = libUtil.StringToInt(minbp_low)
        bpavglist.wake_bpmin_avg = libUtil.StringToInt(minbp_avg)
        bpavglist.wake_bpmin_dev = libUtil.StringToInt(minbp_dev)

        bpavglist.wake_pulse_cnt = libUtil.StringToInt(pulse_cnt)
        bpavglist.wake_pulse_avg = libUtil.StringToInt(pulse_avg)
        bpavglist.wake_pulse_dev = libUtil.StringToInt(pulse_dev)
      ElseIf sDB = "1" Then                  '普段
        bpavglist.usual_bpmax_cnt = libUtil.StringToInt(maxbp_cnt)
        bpavglist.usual_bpmax_high = libUtil.StringToInt(maxbp_high)
        bpavglist.usual_bpmax_low = libUtil.StringToInt(maxbp_low)
        bpavglist.usual_bpmax_avg = libUtil.StringToInt(maxbp_avg)
        bpavglist.usual_bpmax_dev = libUtil.StringToInt(maxbp_dev)

        bpavglist.usual_bpmin_cnt = libUtil.StringToInt(minbp_cnt)
        bpavglist.usual_bpmin_high = libUtil.StringToInt(minbp_high)
        bpavglist.usual_bpmin_low = libUtil.StringToInt(minbp_low)
        bpavglist.usual_bpmin_avg = libUtil.StringToInt(minbp_avg)
        bpavglist.usual_bpmin_dev = libUtil.StringToInt(minbp_dev)

        bpavglist.usual_pulse_cnt = libUtil.StringToInt(pulse_cnt)
        bpavglist.usual_pulse_avg = libUtil.StringToInt(pulse_avg)
        bpavglist.usual_pulse_dev = libUtil.StringToInt(pulse_dev)
      ElseIf sDB = "2" Then                    '就寝前
        bpavglist.sleep_bpmax_cnt = libUtil.StringToInt(maxbp_cnt)
        bpavglist.sleep_bpmax_high = libUtil.StringToInt(maxbp_high)
        bpavglist.sleep_bpmax_low = libUtil.StringToInt(maxbp_low)
        bpavglist.sleep_bpmax_avg = libUtil.StringToInt(maxbp_avg)
        bpavglist.sleep_bpmax_dev = libUtil.StringToInt(maxbp_dev)

        bpavglist.sleep_bpmin_cnt = libUtil.StringToInt(minbp_cnt)
        bpavglist.sleep_bpmin_high = libUtil.StringToInt(minbp_high)
        bpavglist.sleep_bpmin_low = libUtil.StringToInt(minbp_low)
        bpavglist.sleep_bpmin_avg = libUtil.StringToInt(minbp_avg)
        bpavglist.sleep_bpmin_dev = libUtil.StringToInt(minbp_dev)

        bpavglist.sleep_pulse_cnt = libUtil.StringToInt(pulse_cnt)
        bpavglist.sleep_pulse_avg = libUtil.StringToInt(pulse_avg)
        bpavglist.sleep_pulse_dev = libUtil.StringToInt(pulse_dev)
      ElseIf sDB = "4" Then                    '合計
        ' Highs and lows of the total come from all rows in the month, not from the per-group
        ' values. For example, wake highs of 150 and usual highs of 140 give a total high of 150.
        bpavglist.total_bpmax_cnt = libUtil.StringToInt(maxbp_cnt)
        bpavglist.total_bpmax_high = libUtil.StringToInt(maxbp_high)
        bpavglist.total_bpmax_low = libUtil.StringToInt(maxbp_low)
        ' The total average is computed over all rows, not as the mean of the group averages. For
        ' example, 10 wake readings averaging 130 and 30 usual readings averaging 120 give
        ' FIX(122.5 + 0.5) = 123, not 125.
        bpavglist.total_bpmax_avg = libUtil.StringToInt(maxbp_avg)
        bpavglist.total_bpmax_dev = libUtil.StringToInt(maxbp_dev)

        bpavglist.total_bpmin_cnt = libUtil.StringToInt(minbp_cnt)
        bpavglist.total_bpmin_high = libUtil.StringToInt(minbp_high)
        bpavglist.total_bpmin_low = libUtil.StringToInt(minbp_low)
        bpavglist.total_bpmin_avg = libUtil.StringToInt(minbp_avg)
        bpavglist.total_bpmin_dev = libUtil.StringToInt(minbp_dev)

        ' Pulse has no high or low column in the query, so only its count, average and deviation
        ' are stored.
        bpavglist.total_pulse_cnt = libUtil.StringToInt(pulse_cnt)
        bpavglist.total_pulse_avg = libUtil.StringToInt(pulse_avg)
        bpavglist.total_pulse_dev = libUtil.StringToInt(pulse_dev)
      End If
    End While
    ' Closes the connection that was opened before the query. This runs once the loop ends, after
    ' every returned row has been copied into bpavglist.
    Db.closeDB()
  End Sub

End Module
