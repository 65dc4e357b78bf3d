' Writes blood-pressure settings and personal details back to the database for the row whose
' USER_ID equals dbuser_id. Each sub builds a single UPDATE statement by string concatenation,
' then opens Db, executes the statement and closes Db. Numbers are inserted unquoted through CStr,
' while text values have their single quotes doubled.
Partial Module modBpDB

#Region "DB"
#End Region

#Region "Private変数"
#End Region

#Region "BP目標値入力タブセットDB書き込み"
    Public Sub BpSetMESaTargetValue(ByVal MESa As Single)
        Dim sql_s As String

        ' The MESa argument is stored in the ME_GAP column.
        sql_s = "UPDATE PersonalConfBP SET ME_GAP = " & CStr(MESa) & _
                " WHERE PersonalConfBP.USER_ID=" & CStr(dbuser_id)

        Db.openDB()
        Db.execute(sql_s)
        Db.closeDB()
    End Sub
#End Region

#Region "BP目標値入力タブセットDB書き込み"
    Public Sub BpSetTargetValue(ByVal MaxBP As Single, ByVal MinBP As Single)
        Dim sql_s As String

        ' MaxBP goes to MAX_SYS and MinBP goes to MAX_DIA.
        sql_s = "UPDATE PersonalConfBP SET MAX_SYS = " & CStr(MaxBP) & _
                ", MAX_DIA = " & CStr(MinBP) & _
                " WHERE PersonalConfBP.USER_ID=" & CStr(dbuser_id)

        Db.openDB()
        Db.execute(sql_s)
        Db.closeDB()
    End Sub
#End Region

#Region "個人情報タブセットDB書き込み"
    Public Sub BpSetPersonalInfoTabSetValue(ByVal name As String, ByVal birth As Integer, _
                                            ByVal height As Integer, ByVal weight As Integer)
        Dim sql_s As String

        ' Doubling quotes turns a name such as O'Neil into 'O''Neil', which keeps it inside one
        ' SQL literal.
        sql_s = "UPDATE PersonalInfo SET SEI = '" & Replace(name, "'", "''") & "', BIRTH = " & CStr(birth) & _
            ", HEIGHT = " & CStr(height) & _
            ", WEIGHT = " & CStr(weight) & _
                " WHERE PersonalInfo.USER_ID=" & CStr(dbuser_id)

        Db.openDB()
        Db.execute(sql_s)
        Db.closeDB()
    End Sub
#End Region

#Region "タイプ選択画面書き込み"
    Public Sub BpSetTypeSelectTabSetValue(ByVal typename As String, ByVal typeid As String, _
                                          ByVal dialogviewflg As Integer, ByVal usertype As Integer)
        Dim sql_s As String

        ' For example, typename "A" with typeid "3" stores "A:3", while an empty typeid stores "A"
        ' alone.
        If typeid <> "" Then
            typename = typename & ":" & typeid
        End If

        sql_s = "UPDATE PersonalConfBP SET BP_TYPE = '" & Replace(typename, "'", "''") & "', BP_TYPE_DIALOG_VIEW = " & _
                 CStr(dialogviewflg) & ", USER_TYPE = " & CStr(usertype) & _
                 " WHERE PersonalConfBP.USER_ID=" & CStr(dbuser_id)

        Db.openDB()
        Db.execute(sql_s)
        Db.closeDB()

    End Sub
#End Region

End Module
