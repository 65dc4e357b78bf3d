' Wraps one OLE DB connection to a database file, with a single shared command and transaction.
' openDB must be called first. It opens the connection and begins a transaction that every later
' query, execute and get_count call runs inside. Readers from query are walked with nextDB and
' read with result, and closeDB commits the transaction and closes the connection. The command and
' the reader live in fields, so one instance serves one open connection and one active reader at a
' time.
Imports System.Data.OleDb

Public Class libDB
    Private dbCon As OleDbConnection
    Private dbCmd As OleDbCommand
    Private dbTrans As OleDbTransaction
    Private dbReader As OleDbDataReader
    Private mdbFile As String
    Private mdbPass As String
    Private extDB As String

    Public Sub New()
        ' The default file sits under the startup folder. SystemFolder already ends with a
        ' backslash, so the file name is appended directly.
        mdbFile = Application.StartupPath & "\" & SystemFolder & "omron.mdb"
        mdbPass = "YOUR_MDB_PASSWORD"
        extDB = ""
    End Sub

    Public Sub setMdbFile(ByVal fname As String)
        mdbFile = fname
    End Sub

    Public Sub setMdbPassword(ByVal pass As String)
        mdbPass = pass
    End Sub

    Public Sub setExtDB(ByVal edb As String)
        extDB = edb
    End Sub

    ''' <summary>
    ''' Builds the connection string, adding the password and the extended properties only when they
    ''' are non-empty, then opens it and binds the one command to a new transaction. Returns 0 on
    ''' success. On any failure it shows a localized message, requests application exit and returns
    ''' -1.
    ''' </summary>
    Private Function connectDB() As Object
        Dim rtn As Object = 0

        Try
            dbCon = New OleDbConnection()
            dbCon.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & mdbFile & ";"
            If mdbPass <> "" Then
                dbCon.ConnectionString = dbCon.ConnectionString & "Jet OLEDB:Database Password = " & mdbPass & ";"
            End If
            If extDB <> "" Then
                dbCon.ConnectionString = dbCon.ConnectionString & "Extended Properties = " & extDB & ";"
            End If
            dbCon.Open()
            dbCmd = dbCon.CreateCommand()
            dbTrans = dbCon.BeginTransaction()
            dbCmd.Transaction = dbTrans
        Catch ex As Exception
            Dim msg As String
            msg = GetResourceString("BiMdbDamageErrMsg")
            libmsgbox.fncShowMessageBox(msg, 5)
            Application.Exit()
            rtn = -1
        End Try

        Return rtn
    End Function

    Public Function openDB() As Object
        Dim rtn As Object = connectDB()
        Return rtn
    End Function

    ' Values in args are bound in order to the ? placeholders of sql.
    Private Sub setParams(ByVal args() As Object)
        ' Clearing first stops parameters left on the shared command by the previous statement
        ' from being bound again.
        dbCmd.Parameters.Clear()
        For Each v As Object In args
            dbCmd.Parameters.AddWithValue("?", v)
        Next
    End Sub

    Public Function get_count(ByVal sql As Object, ByVal ParamArray args() As Object) As Integer
        Dim cnt As Integer

        Try
            ' The caller's SQL becomes a derived table, so its args still bind to its own
            ' placeholders. Any error yields 0, the same as an empty result.
            dbCmd.CommandText = "SELECT count(*) From ( " & sql & ")"
            setParams(args)
            cnt = CInt(dbCmd.ExecuteScalar())
        Catch ex As Exception
            cnt = 0
        End Try

        Return cnt
    End Function

    Public Function query(ByVal sql As Object, ByVal ParamArray args() As Object) As Object
        Dim rtn As Object

        Try
            dbCmd.CommandText = CStr(sql)
            setParams(args)
            ' Kept in dbReader so nextDB can close it. On error an empty string is returned
            ' instead, so callers must check the type.
            dbReader = dbCmd.ExecuteReader()
            rtn = dbReader
        Catch ex As Exception
            rtn = ""
        End Try

        Return rtn
    End Function

    Public Function execute(ByVal sql As Object, ByVal ParamArray args() As Object) As Object
        Dim ret As Integer = 0

        ' No error handling here, so exceptions reach the caller, and the result is the
        ' affected-row count.
        dbCmd.CommandText = CStr(sql)
        setParams(args)
        ret = dbCmd.ExecuteNonQuery()

        Return ret
    End Function

    Public Function result(ByVal dbp As Object, ByVal name As Object) As Object
        Dim rtn As Object

        ' DBNull becomes an empty string, and any other value is converted with CStr.
        If DBNull.Value.Equals(dbp(name)) Then
            rtn = ""
        Else
            rtn = CStr(dbp(name))
        End If

        Return rtn
    End Function

    ''' <summary>
    ''' Inverted from Read: returns False while a row is available and True once rows run out,
    ''' closing the stored reader at that point. Call it before reading each row, including the
    ''' first.
    ''' </summary>
    Public Function nextDB(ByVal dbp As Object) As Object
        Dim ret As Object = dbp.Read()

        If ret = False Then
            dbReader.Close()
            dbReader = Nothing
            Return True
        End If

        Return False
    End Function

    Public Sub rollBack()
        dbTrans.Rollback()
    End Sub

    ''' <summary>
    ''' Commits the transaction begun by openDB and closes the connection. On Error Resume Next
    ''' suppresses failures in either step, and the result is 0.
    ''' </summary>
    Public Function closeDB() As Object
        On Error Resume Next
        If Err.Number <> 0 Then
            dbTrans.Rollback()
        Else
            dbTrans.Commit()
        End If
        Err.Clear()
        dbCon.Close()
        Return 0
    End Function
End Class
