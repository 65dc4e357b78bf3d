' The CSV files the program writes (libCsv for the user list, NpMakeFile for the pedometer view)
' and modImportData reading them back.
Public Class CsvTests
    Private ReadOnly file As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName() & ".csv")

    Public Sub New()
        TestUsers.FreshDb()
    End Sub

    Private Shared Function Bp(ByVal d As String, ByVal t As String, ByVal sys As Integer, ByVal dia As Integer, ByVal pulse As Integer, ByVal arth As Integer, ByVal kbn As Integer) As sBpData
        Dim b As sBpData
        b.bp_date = d : b.bp_time = t : b.sys = sys : b.dia = dia : b.pulse = pulse
        b.fpulse_flg = arth : b.bpkbn = kbn : b.ms_cnt = 2 : b.ms_number = 7 : b.memo = 1
        Return b
    End Function

    Private Const BpCols As String = "MAXBP, MINBP, PULSE, MEASURE_DATE, MEASURE_TIME, INPUT_TYPE, ARTH_FLG, MEASURE_TYPE, DISPLAY_DATE, DISPLAY_TIME, MES_NO, MES_CNT, MES_SET_CNT, MEMO_FLG, MOVE_FLG, MEASURE_NUMBER"

    ' The columns of a user's rows, one line a row.
    Friend Shared Function Rows(ByVal sql As String, ByVal cols As String, ByVal user_id As Integer) As String
        Dim db As New libDB
        Dim s As New List(Of String)
        db.openDB()
        Dim r As Object = db.query(sql, user_id)
        While Not db.nextDB(r)
            Dim v As String = ""
            For Each c As String In cols.Split(","c)
                v &= db.result(r, c.Trim()) & " "
            Next
            s.Add(v.TrimEnd())
        End While
        db.closeDB()
        Return String.Join(vbLf, s)
    End Function

    <Fact>
    Public Sub BpReadingsOfTwoUsersComeBackIntoAnother()
        Dim a As Integer = TestUsers.NewUser("csv a")
        Dim c As Integer = TestUsers.NewUser("csv c")
        Dim b As Integer = TestUsers.NewUser("csv b")
        modBpDB.SetDBuser(a)
        modBpDB.BpRegistData(Bp("2024/05/06", "07:15:00", 131, 84, 66, 0, 1))
        modBpDB.BpRegistData(Bp("2024/05/07", "02:30:00", 142, 91, 70, 1, 3))
        modBpDB.BpInsertInputData("5/08/2024", "18:45:00", "118", "77", "65", "0", "")
        modBpDB.SetDBuser(c)
        modBpDB.BpRegistData(Bp("2024/05/20", "21:00:00", 120, 80, 60, 0, 0))
        Dim list As String = a & "," & c
        Assert.Equal(4L, muGetDataCnt(list, 1))

        modBpDefine.OutPutFormat = 1
        muMakeBpCSV(file, list, 1)
        Dim cnt As Integer
        Assert.Equal(0, ImportCSV(b, file, cnt))
        Assert.Equal(4, cnt)

        Const sql As String = "SELECT * FROM BPData WHERE USER_ID = ? ORDER BY MEASURE_DATE, MEASURE_TIME"
        Assert.Equal(Rows(sql, BpCols, a) & vbLf & Rows(sql, BpCols, c), Rows(sql, BpCols, b))
        ' A second import of the same file adds nothing.
        Assert.Equal(0, ImportCSV(b, file, cnt))
        Assert.Equal(Rows(sql, BpCols, a) & vbLf & Rows(sql, BpCols, c), Rows(sql, BpCols, b))
        ' The weekly sums of the two weeks read are built as for a monitor that keeps none.
        Assert.Equal("2" & vbLf & "1", Rows("SELECT * FROM WeeklyBPData WHERE USER_ID = ? ORDER BY WEEK_DATE", "TOTAL_MEASURE_CNT", b))
    End Sub

    ' tp 1 ("one row per item") turns the table of NpMakeFile's CSV: each column becomes a row.
    <Fact>
    Public Sub NpExportByItemHasOneRowPerItem()
        Dim udata As libDefine.sUserData
        udata.user_id = TestUsers.NewUser("csv np item")
        udata.user_name = "item"
        Dim conf As New sNPUserConf
        conf.user_id = udata.user_id
        GetUserConf(conf)
        NpRegistData(NpDataTests.NpDay("2024/06/01", 8123, 2100, 31, 250, 567, 123))
        NpRegistData(NpDataTests.NpDay("2024/06/02", 4000, 900, 12, 100, 222, 45))
        modBpDefine.OutPutFormat = 1
        Dim res As Integer = -1
        NpMakeFile(udata, file, res, #6/1/2024#, #6/30/2024#, 1)
        Assert.Equal(0, res)
        Dim lines() As String = IO.File.ReadAllLines(file)
        Assert.Equal(2 + 7 + 96, lines.Length)
        Assert.EndsWith(",8123,4000", lines(3))
        Assert.EndsWith(",5.67,2.22", lines(7))
        ' Written as the per-day CSV is: no byte-order mark, CR LF line ends.
        Assert.Equal(String.Join(vbCrLf, lines) & vbCrLf, Text.Encoding.ASCII.GetString(IO.File.ReadAllBytes(file)))
    End Sub

    <Fact>
    Public Sub EmptyFileImportsNothingAndMissingFileIsAReadError()
        Dim b As Integer = TestUsers.NewUser("csv empty")
        Dim cnt As Integer = -1
        IO.File.WriteAllText(file, "")
        Assert.Equal(0, ImportCSV(b, file, cnt))
        Assert.Equal(0, cnt)
        Assert.Equal(-1, ImportCSV(b, file & ".none", cnt))
    End Sub

End Class
