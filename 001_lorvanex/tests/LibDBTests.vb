' libDB through the Jet stand-in, on a fresh database made from the schema file in System/.
' The statements are the program's own SQL (file:line of 001_lorvanex/src) with values filled in.
Public Class LibDBTests
    Implements IDisposable
    Private ReadOnly dir As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())

    Public Sub Dispose() Implements IDisposable.Dispose
        If Directory.Exists(dir) Then Directory.Delete(dir, True)
    End Sub

    ' A database that does not exist yet, beside a copy of the schema of the same name; the path
    ' has backslashes as the program's paths do.
    Private Function NewDb() As libDB
        Directory.CreateDirectory(dir)
        Dim schema As String = Directory.GetFiles(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "System"), "*.sql")(0)
        File.Copy(schema, Path.Combine(dir, "t.sql"), True)
        Dim db As New libDB
        db.setMdbFile(dir.Replace("/", "\") & "\t.mdb")
        Assert.Equal(0, db.openDB())
        Return db
    End Function

    ' Readings of user 1 as manual entry stores them (modBpDB.2.vb:526-547); the second date is in
    ' the form a culture with "-" as date separator makes.
    Private Function NewBpDb() As libDB
        Dim db As libDB = NewDb()
        For Each v As String In {"120, 80, 70, #2024/01/05#, #07:30:00#, 0, 0, 0, #2024/01/05#, 73000",
                                 "130, 85, 72, #2024-01-05#, #21:00:00#, 0, 1, 2, #2024-01-05#, 210000",
                                 "141, 90, 75, #2024/02/10#, #08:00:00#, 0, 0, 0, #2024/02/10#, 80000"}
            db.execute("INSERT INTO BPData ( USER_ID, MAXBP, MINBP, PULSE, MEASURE_DATE, MEASURE_TIME, INPUT_TYPE, ARTH_FLG, MEASURE_TYPE, DISPLAY_DATE, DISPLAY_TIME ) VALUES (1, " & v & ")")
        Next
        Return db
    End Function

    Private Function Rows(ByVal db As libDB, ByVal sql As String, ByVal name As String) As String
        Dim r As Object = db.query(sql)
        Dim s As New List(Of String)
        While Not db.nextDB(r)
            s.Add(db.result(r, name))
        End While
        Return String.Join(",", s)
    End Function

    <Fact>
    Public Sub ClosedRowsAreSeenByTheNextOpen()
        Dim db As libDB = NewDb()
        ' frmUserManagement_Event.vb:251-272
        Assert.Equal(1, db.execute("insert into ConfigTbl (CONFIG_ID,USER_SET_NAME1,USER_SET_NAME2,USER_SET_NAME3,USER_SORT1,USER_SORT2,USER_LIST_VIEW) values (1,'Name','Memo 1','Memo 2',0,1,0)"))
        Assert.Equal("1", Rows(db, "select count(CONFIG_ID) as cnt from ConfigTbl Where CONFIG_ID = 1", "cnt"))
        Assert.Equal(1, db.get_count("select * from ConfigTbl"))
        db.closeDB()

        db = New libDB
        db.setMdbFile(Path.Combine(dir, "t.mdb"))
        db.openDB()
        Assert.Equal("Memo 1", Rows(db, "select * from ConfigTbl Where CONFIG_ID = 1", "USER_SET_NAME2"))
        db.closeDB()
    End Sub

    <Fact>
    Public Sub DateLiteralsComeBackAsDates()
        Dim db As libDB = NewBpDb()
        ' modBpDB.2.vb:33
        Dim r As Object = db.query("SELECT * FROM BPData WHERE BPData.USER_ID=1 AND DISPLAY_DATE >= #2024/01/01# AND DISPLAY_DATE <= #2024/01/31# ORDER BY BPData.MEASURE_DATE, BPData.MEASURE_TIME, BPData.MEASURE_ID")
        Assert.False(db.nextDB(r))
        Assert.Equal("1", db.result(r, "MEASURE_ID"))
        Assert.Equal(CStr(#1/5/2024#), db.result(r, "MEASURE_DATE"))
        Assert.Equal(CStr(#7:30:00 AM#), db.result(r, "MEASURE_TIME"))
        Assert.False(db.nextDB(r))
        Assert.Equal(CStr(#1/5/2024#), db.result(r, "DISPLAY_DATE"))
        Assert.True(db.nextDB(r))
        ' modBpDB.vb:194-197 (the number runs into AND)
        Assert.Equal("2", Rows(db, "SELECT MAX(MEASURE_ID) AS MAX_MEASURE_ID FROM BPData WHERE BPData.USER_ID=1AND DISPLAY_DATE <= #2024/01/31#", "MAX_MEASURE_ID"))
        db.closeDB()
    End Sub

    <Fact>
    Public Sub TopInsideUnaliasedSubqueries()
        Dim db As libDB = NewBpDb()
        ' modBpDB.vb:224-246: the last of the (up to 91) readings from 2024/01/05 21:00:00 on
        Assert.Equal("3", Rows(db, "SELECT TOP 1 * FROM (SELECT TOP 91 * FROM (SELECT * FROM BPData WHERE BPData.USER_ID = 1 AND BPData.OUT_FLG = 0 AND (BPData.DISPLAY_DATE > #2024/01/05# OR ( BPData.DISPLAY_DATE = #2024/01/05# AND ( BPData.DISPLAY_TIME > 210000 OR (BPData.DISPLAY_TIME = 210000 AND BPData.MEASURE_ID >= 2 ) ) ) ) ) ORDER BY MEASURE_DATE ASC, MEASURE_TIME ASC, MEASURE_ID ASC ) ORDER BY MEASURE_DATE DESC, MEASURE_TIME DESC, MEASURE_ID DESC", "MEASURE_ID"))
        For Each n As String In {"32769", "5", "40000"}
            db.execute("INSERT INTO WeeklyBPData ( USER_ID, WEEK_DATE, TOTAL_MEASURE_CNT, MEASURE_NUMBER ) VALUES (1, #2024/01/07#, 3, " & n & ")")
        Next
        ' modBpDB.vb:272-274 and 138-143 (TOP 2 for its TOP 9)
        Assert.Equal("40000", Rows(db, "SELECT TOP 1 * FROM (SELECT TOP 9 * FROM WeeklyBPData WHERE WeeklyBPData.USER_ID=1 AND WeeklyBPData.MEASURE_NUMBER >= 10 ORDER BY WeeklyBPData.MEASURE_NUMBER ASC ) ORDER BY WeeklyBPData.MEASURE_NUMBER DESC", "MEASURE_NUMBER"))
        Assert.Equal("32769,5", Rows(db, "SELECT TOP 2 * FROM ( SELECT * FROM WeeklyBPData WHERE WeeklyBPData.USER_ID=1 AND WeeklyBPData.MEASURE_NUMBER <= 32769 ORDER BY WeeklyBPData.MEASURE_NUMBER DESC )", "MEASURE_NUMBER"))
        ' modBpDB.6.vb:57-63
        Assert.Equal("1", Rows(db, "SELECT WEEKLY_ID FROM WeeklyBPData WHERE USER_ID=1 AND WEEK_DATE = #2024/01/07# AND (MEASURE_NUMBER mod 32768) = 1 AND TOTAL_MEASURE_CNT = 3", "WEEKLY_ID"))
        db.closeDB()
    End Sub

    <Fact>
    Public Sub FormatAndClngGroupAndJoinByDay()
        Dim db As libDB = NewBpDb()
        ' modBpDB.vb:27-29
        Assert.Equal("2024/01,2024/02", Rows(db, "SELECT FORMAT(BPData.DISPLAY_DATE,'yyyy/mm') AS DISPLAY_MONTH, COUNT(*) AS TOTAL_CNT FROM BPData WHERE BPData.USER_ID=1 AND BPData.DISPLAY_DATE >= #2024/01/01# AND BPData.DISPLAY_DATE <= #2024/12/31# AND BPData.OUT_FLG = 0 GROUP BY FORMAT(BPData.DISPLAY_DATE,'yyyy/mm') ORDER BY FORMAT(BPData.DISPLAY_DATE,'yyyy/mm')", "DISPLAY_MONTH"))
        ' modBpDB.2.vb:186, modBpDB.4.vb:71
        db.execute("INSERT INTO CommentTbl VALUES (1,20240105,2,'tired')")
        Assert.Equal("tired,tired,", Rows(db, "SELECT BPData.*, CommentTbl.COMMENT FROM BPData LEFT JOIN CommentTbl ON Clng(FORMAT(BPData.DISPLAY_DATE, 'yyyymmdd')) = CommentTbl.COMMENT_DATE AND BPData.USER_ID = CommentTbl.USER_ID WHERE BPData.USER_ID=1 AND DISPLAY_DATE <= #2024/12/31# AND DISPLAY_DATE >= #2024/01/01# ORDER BY MEASURE_DATE, MEASURE_TIME, MEASURE_ID", "COMMENT"))
        db.closeDB()
    End Sub

    <Fact>
    Public Sub RoundedAveragesAndDeviationsInUnions()
        Dim db As libDB = NewBpDb()
        ' modBpDB.7.vb:105-135 (ORDER BY before UNION); per type, then 4 = all. Type 2 has one
        ' reading, so no deviation.
        Dim part As String = "COUNT(MAXBP) AS MAXBP_CNT, IIF(AVG(MAXBP)>0, FIX(AVG(MAXBP)+0.5), FIX(AVG(MAXBP)-0.5)) AS MAXBP_AVG, IIF(STDEV(MAXBP)>0, FIX(STDEV(MAXBP)+0.5), FIX(STDEV(MAXBP)-0.5)) AS MAXBP_DEV FROM BPData WHERE BPData.USER_ID=1 AND BPData.DISPLAY_DATE >= #2024/01/01# AND BPData.DISPLAY_DATE <= #2024/12/31# AND BPData.INPUT_TYPE = 0"
        Dim sql As String = "SELECT MEASURE_TYPE, " & part & " GROUP BY BPData.MEASURE_TYPE ORDER BY BPData.MEASURE_TYPE UNION SELECT 4 AS MEASURE_TYPE, " & part
        Assert.Equal("0,2,4", Rows(db, sql, "MEASURE_TYPE"))
        Assert.Equal("131,130,130", Rows(db, sql, "MAXBP_AVG"))
        Assert.Equal("15,,11", Rows(db, sql, "MAXBP_DEV"))
        ' modBpDB.4.vb:88-90: days with readings, then pedometer days without (RIGHT JOIN)
        db.execute("INSERT INTO NPData ( USER_ID, REGIST_DATE, TOTAL_NS ) VALUES (1, #2024/01/06#, 8000)")
        Dim avg As String = "IIF(AVG(BPData.MAXBP)>0, FIX(AVG(BPData.MAXBP)+0.5), FIX(AVG(BPData.MAXBP)-0.5)) AS MAXBP, "
        Dim np As String = "NPData.TOTAL_NS, NPData.TOTAL_SNS, NPData.TOTAL_TNS, NPData.TOTAL_CNS, NPData.TOTAL_DISTANCE, NPData.TOTAL_FATBURN"
        sql = "SELECT " & avg & "BPData.DISPLAY_DATE AS DISPLAY_DATE, " & np & " FROM BPData LEFT JOIN NPData ON BPData.DISPLAY_DATE = NPData.REGIST_DATE AND BPData.USER_ID = NPData.USER_ID WHERE BPData.USER_ID=1 AND BPData.DISPLAY_DATE >= #2024/01/01# AND BPData.DISPLAY_DATE <= #2024/12/31# GROUP BY BPData.DISPLAY_DATE, " & np &
              " UNION SELECT " & avg & "NPData.REGIST_DATE AS DISPLAY_DATE, " & np & " FROM BPData RIGHT JOIN NPData ON BPData.DISPLAY_DATE = NPData.REGIST_DATE AND NPData.USER_ID = BPData.USER_ID WHERE NPData.USER_ID=1 AND NPData.REGIST_DATE >= #2024/01/01# AND NPData.REGIST_DATE <= #2024/12/31# AND MAXBP IS NULL GROUP BY NPData.REGIST_DATE, " & np & " ORDER BY DISPLAY_DATE"
        Assert.Equal("125,,141", Rows(db, sql, "MAXBP"))
        Assert.Equal(String.Join(",", CStr(#1/5/2024#), CStr(#1/6/2024#), CStr(#2/10/2024#)), Rows(db, sql, "DISPLAY_DATE"))
        db.closeDB()
    End Sub

    <Fact>
    Public Sub LikeTakesJetEscapes()
        Dim db As libDB = NewDb()
        For Each n As String In {"a_b", "axb", "50%", "5000", "R&D", "RD"}
            db.execute("INSERT INTO PersonalInfo ( SEI ) VALUES ('" & n & "')")
        Next
        ' frmUserManagement_Event.vb:52-63, the search text escaped as at :35-43
        Dim sql As String = "select * from PersonalInfo Where USER_ID <> 0"
        Assert.Equal(1, db.get_count(sql & " AND Sei Like 'A[_]%'"))
        Assert.Equal(1, db.get_count(sql & " AND Sei Like '50[%]%'"))
        Assert.Equal(1, db.get_count(sql & " AND Sei Like '%[&]%'"))
        Assert.Equal(2, db.get_count(sql & " AND Sei Like 'a_b%'"))
        db.closeDB()
    End Sub

    <Fact>
    Public Sub ValuesAreBoundToPlaceholders()
        Dim db As libDB = NewBpDb()
        Assert.Equal(1, db.execute("INSERT INTO CommentTbl VALUES (?,?,?,?)", 1, 202401, 1, "it's #1"))
        Assert.Equal("it's #1", Rows(db, "SELECT * FROM CommentTbl WHERE COMMENT_DATE = 202401", "COMMENT"))
        Assert.Equal(2, db.get_count("SELECT * FROM BPData WHERE USER_ID = ? AND DISPLAY_DATE = ?", 1, #1/5/2024#))
        Dim r As Object = db.query("SELECT * FROM BPData WHERE MEASURE_TIME = ?", #9:00:00 PM#)
        Assert.False(db.nextDB(r))
        Assert.Equal("2", db.result(r, "MEASURE_ID"))
        Assert.True(db.nextDB(r))
        db.closeDB()
    End Sub
End Class
