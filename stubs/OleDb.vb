' Stand-in for the Jet OLE DB provider (System.Data.OleDb with Microsoft.Jet.OLEDB.4.0), which Mono
' does not implement. It holds only what libDB.vb uses and hands on to SQLite through Mono.Data.Sqlite,
' translating the Jet SQL the program writes. A missing database file is made from the .sql file of
' the same name beside it.
Imports System.Collections.Generic
Imports System.Globalization
Imports System.IO
Imports System.Linq
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Public ConnectionString As String = ""
        Friend con As SqliteConnection

        Shared Sub New()
            For Each t As Type In {GetType(JetFormat), GetType(JetFix), GetType(JetCLng), GetType(JetStDev), GetType(JetLike)}
                SqliteFunction.RegisterFunction(t)
            Next
        End Sub

        ' The Jet password is accepted and not checked; backslashes in the Data Source become "/".
        Public Sub Open()
            Dim file As String = Regex.Match(ConnectionString, "Data Source\s*=\s*([^;]*)", RegexOptions.IgnoreCase).Groups(1).Value.Trim().Replace("\", "/")
            Dim schema As String = Path.ChangeExtension(file, ".sql")
            Dim create As Boolean = Not IO.File.Exists(file)
            If create AndAlso Not IO.File.Exists(schema) Then Throw New FileNotFoundException("no database", file)
            con = New SqliteConnection("Data Source=" & file)
            con.Open()
            Run("PRAGMA busy_timeout = 5000")
            ' Reading the schema fails at once on a file that is not a database, as Jet's open does.
            Run("SELECT count(*) FROM sqlite_master")
            If create Then Run(IO.File.ReadAllText(schema))
        End Sub

        Friend Sub Run(ByVal sql As String)
            Dim c As SqliteCommand = con.CreateCommand()
            Try
                c.CommandText = sql
                c.ExecuteNonQuery()
            Finally
                c.Dispose()
            End Try
        End Sub

        Public Function CreateCommand() As OleDbCommand
            Return New OleDbCommand(Me)
        End Function

        Public Function BeginTransaction() As OleDbTransaction
            Return New OleDbTransaction(Me)
        End Function

        Public Sub Close()
            If con IsNot Nothing Then con.Close()
        End Sub
    End Class

    ' A deferred transaction: locks are taken when the first statement needs them.
    Public Class OleDbTransaction
        Private cn As OleDbConnection

        Friend Sub New(ByVal c As OleDbConnection)
            cn = c
            cn.Run("BEGIN")
        End Sub

        Public Sub Commit()
            cn.Run("COMMIT")
        End Sub

        Public Sub Rollback()
            cn.Run("ROLLBACK")
        End Sub
    End Class

    ' Values bound in order to the ? placeholders.
    Public Class OleDbParameterCollection
        Inherits List(Of Object)

        Public Sub AddWithValue(ByVal name As String, ByVal value As Object)
            Add(value)
        End Sub
    End Class

    Public Class OleDbCommand
        Public CommandText As String
        Public Transaction As OleDbTransaction
        Public ReadOnly Parameters As New OleDbParameterCollection
        Private cn As OleDbConnection

        Friend Sub New(ByVal c As OleDbConnection)
            cn = c
        End Sub

        Private Function Prepare() As SqliteCommand
            Dim c As SqliteCommand = cn.con.CreateCommand()
            c.CommandText = Jet.ToSqlite(CommandText)
            For Each v As Object In Parameters
                If TypeOf v Is Date Then v = Jet.DateText(v)
                c.Parameters.AddWithValue(Nothing, v)
            Next
            Return c
        End Function

        Public Function ExecuteNonQuery() As Integer
            Dim c As SqliteCommand = Prepare()
            Try
                Return c.ExecuteNonQuery()
            Finally
                c.Dispose()
            End Try
        End Function

        Public Function ExecuteScalar() As Object
            Dim c As SqliteCommand = Prepare()
            Try
                Return c.ExecuteScalar()
            Finally
                c.Dispose()
            End Try
        End Function

        Public Function ExecuteReader() As OleDbDataReader
            Return New OleDbDataReader(Prepare())
        End Function
    End Class

    ' DATETIME columns come back as DateTime (Mono.Data.Sqlite does this by the declared type);
    ' date texts from expressions such as MAX(DISPLAY_DATE) are turned into DateTime here.
    Public Class OleDbDataReader
        Private cmd As SqliteCommand
        Private rd As SqliteDataReader

        Friend Sub New(ByVal c As SqliteCommand)
            cmd = c
            rd = c.ExecuteReader()
        End Sub

        Public Function Read() As Boolean
            Return rd.Read()
        End Function

        Public Sub Close()
            rd.Close()
            cmd.Dispose()
        End Sub

        Default Public ReadOnly Property Item(ByVal name As String) As Object
            Get
                Dim v As Object = rd(name)
                If TypeOf v Is String AndAlso Regex.IsMatch(v, "^\d{4}-\d\d-\d\d \d\d:\d\d:\d\d$") Then
                    Return DateTime.ParseExact(v, "yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture)
                End If
                Return v
            End Get
        End Property
    End Class

    ' Jet SQL to SQLite. String literals are set aside first, so nothing inside them is rewritten.
    Friend Module Jet
        Private DateForms As String() = MakeDateForms()

        Private Function MakeDateForms() As String()
            Dim forms As New List(Of String)
            For Each d As String In {"", "yyyy/M/d", "yyyy-M-d", "yyyy.M.d", "M/d/yyyy"}
                For Each t As String In {"", "H:m", "H:m:s", "h:m tt", "h:m:s tt"}
                    If d & t <> "" Then forms.Add((d & " " & t).Trim())
                Next
            Next
            Return forms.ToArray()
        End Function

        ' Stored form of Date/Time values; a time alone stands on Jet's day zero, 1899-12-30.
        Function DateText(ByVal d As Date) As String
            If d.Date = Date.MinValue Then d = New Date(1899, 12, 30).Add(d.TimeOfDay)
            Return d.ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture)
        End Function

        Function ToSqlite(ByVal sql As String) As String
            Dim lits As New List(Of String)
            Dim hold As Func(Of String, String) = Function(t)
                                                      lits.Add(t)
                                                      Return ChrW(1) & (lits.Count - 1) & ChrW(2)
                                                  End Function
            sql = Regex.Replace(sql, "'(?:[^']|'')*'", Function(m) hold(m.Value))
            ' #2024/01/05#, #2024-01-05#, #1/5/2024#, #07:30:00# ...
            sql = Regex.Replace(sql, "#([^#]*)#", Function(m) hold("'" & DateText(Date.ParseExact(m.Groups(1).Value.Trim(), DateForms,
                                    CultureInfo.InvariantCulture, DateTimeStyles.NoCurrentDateDefault Or DateTimeStyles.AllowInnerWhite)) & "'"))
            sql = Regex.Replace(sql, "\bmod\b", "%", RegexOptions.IgnoreCase)
            ' "USER_ID=3AND ..." : a number glued to the next word
            sql = Regex.Replace(sql, "\b(\d+)(?=[A-Za-z])", "$1 ")
            sql = Level(sql)
            Return Regex.Replace(sql, ChrW(1) & "(\d+)" & ChrW(2), Function(m) lits(CInt(m.Groups(1).Value)))
        End Function

        ' One parenthesis level: inner levels first, each set aside while this level is rewritten.
        Private Function Level(ByVal sql As String) As String
            Dim groups As New List(Of String)
            Dim flat As New Text.StringBuilder
            Dim depth As Integer = 0, start As Integer = 0
            For i As Integer = 0 To sql.Length - 1
                If sql(i) = "("c Then
                    If depth = 0 Then start = i + 1
                    depth += 1
                ElseIf sql(i) = ")"c Then
                    depth -= 1
                    If depth = 0 Then
                        groups.Add(Level(sql.Substring(start, i - start)))
                        flat.Append(ChrW(3) & (groups.Count - 1) & ChrW(4))
                    End If
                ElseIf depth = 0 Then
                    flat.Append(sql(i))
                End If
            Next
            Dim s As String = flat.ToString().TrimEnd().TrimEnd(";"c)
            ' Jet lets an ORDER BY stand before UNION; SQLite does not.
            s = Regex.Replace(s, "\sORDER\s+BY\s.*?(?=\sUNION\s)", " ", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
            ' FROM ( SELECT ... FROM T ... ) gets the alias T, so outer names like T.COL still resolve.
            s = Regex.Replace(s, "\bFROM\s*" & ChrW(3) & "(\d+)" & ChrW(4) & "(?=\s*(?:$|ORDER\s|WHERE\s|GROUP\s|UNION\s))",
                              Function(m) m.Value & " AS " & Regex.Match(groups(CInt(m.Groups(1).Value)), "\bFROM\s+(\w+)", RegexOptions.IgnoreCase).Groups(1).Value, RegexOptions.IgnoreCase)
            ' SELECT TOP n ... -> SELECT ... LIMIT n
            Dim top As Match = Regex.Match(s, "^\s*SELECT\s+TOP\s+(\d+)\s", RegexOptions.IgnoreCase)
            If top.Success Then s = "SELECT " & s.Substring(top.Length) & " LIMIT " & top.Groups(1).Value
            Return Regex.Replace(s, ChrW(3) & "(\d+)" & ChrW(4), Function(m) "(" & groups(CInt(m.Groups(1).Value)) & ")")
        End Function
    End Module

    ' FORMAT(date, 'yyyy/mm' | 'yyyymmdd'): VBA's mm is the month here.
    <SqliteFunction(Name:="FORMAT", Arguments:=2, FuncType:=FunctionType.Scalar)>
    Friend Class JetFormat
        Inherits SqliteFunction
        Public Overrides Function Invoke(ByVal args() As Object) As Object
            If IsDBNull(args(0)) Then Return DBNull.Value
            Return Date.Parse(args(0), CultureInfo.InvariantCulture).ToString(CStr(args(1)).Replace("m", "M"), CultureInfo.InvariantCulture)
        End Function
    End Class

    <SqliteFunction(Name:="FIX", Arguments:=1, FuncType:=FunctionType.Scalar)>
    Friend Class JetFix
        Inherits SqliteFunction
        Public Overrides Function Invoke(ByVal args() As Object) As Object
            If IsDBNull(args(0)) Then Return DBNull.Value
            Return CLng(Math.Truncate(CDbl(args(0))))
        End Function
    End Class

    <SqliteFunction(Name:="CLNG", Arguments:=1, FuncType:=FunctionType.Scalar)>
    Friend Class JetCLng
        Inherits SqliteFunction
        Public Overrides Function Invoke(ByVal args() As Object) As Object
            If IsDBNull(args(0)) Then Return DBNull.Value
            Return CLng(args(0))
        End Function
    End Class

    ' Sample standard deviation; NULL for fewer than two values, as in Jet.
    <SqliteFunction(Name:="STDEV", Arguments:=1, FuncType:=FunctionType.Aggregate)>
    Friend Class JetStDev
        Inherits SqliteFunction
        Public Overrides Sub [Step](ByVal args() As Object, ByVal stepNumber As Integer, ByRef contextData As Object)
            If contextData Is Nothing Then contextData = New List(Of Double)
            If Not IsDBNull(args(0)) Then contextData.Add(CDbl(args(0)))
        End Sub
        Public Overrides Function Final(ByVal contextData As Object) As Object
            Dim v As List(Of Double) = contextData
            If v Is Nothing Then Return DBNull.Value
            If v.Count < 2 Then Return DBNull.Value
            Dim avg As Double = v.Average()
            Return Math.Sqrt(v.Sum(Function(x) (x - avg) ^ 2) / (v.Count - 1))
        End Function
    End Class

    ' x LIKE p with Jet's patterns: % any text, _ one character, [set] [!set] (so [%] [_] [&] stand
    ' for themselves), case-insensitive.
    <SqliteFunction(Name:="like", Arguments:=2, FuncType:=FunctionType.Scalar)>
    Friend Class JetLike
        Inherits SqliteFunction
        Public Overrides Function Invoke(ByVal args() As Object) As Object
            If IsDBNull(args(0)) Or IsDBNull(args(1)) Then Return DBNull.Value
            Dim re As String = Regex.Replace(CStr(args(0)), "\[(!?)([^\]]*)\]|.",
                Function(m)
                    If m.Value = "%" Then Return ".*"
                    If m.Value = "_" Then Return "."
                    If m.Length = 1 Then Return Regex.Escape(m.Value)
                    Return "[" & If(m.Groups(1).Value = "!", "^", "") & Regex.Escape(m.Groups(2).Value) & "]"
                End Function, RegexOptions.Singleline)
            Return If(Regex.IsMatch(CStr(args(1)), "^" & re & "$", RegexOptions.IgnoreCase Or RegexOptions.Singleline), 1, 0)
        End Function
    End Class

End Namespace
