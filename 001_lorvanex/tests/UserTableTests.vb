' The user table helpers of libMasterTable, on the program's own database file.
Public Class UserTableTests

    Public Sub New()
        TestUsers.FreshDb()
    End Sub

    <Fact>
    Public Sub AddedUserIsFoundWithBothSettingsRows()
        Dim id As Integer = TestUsers.NewUser("Ada Lovelace")
        Dim db As New libDB
        db.openDB()
        Assert.Equal(id, SearchUser(db, "Ada Lovelace"))
        Assert.Equal(-1, SearchUser(db, "Ada"))
        Assert.Equal(1, db.get_count("SELECT * FROM PersonalConfBP WHERE USER_ID = ?", id))
        Assert.Equal(1, db.get_count("SELECT * FROM PersonalConfNP WHERE USER_ID = ?", id))
        db.closeDB()
    End Sub

End Class

' The program's own database is System\omron.mdb in the tests' folder; FreshDb makes it anew from
' the schema beside it. Other tests set other languages; these work in US formats (M/dd/yyyy,
' 12-hour, ",").
Friend Module TestUsers
    Friend Sub FreshDb()
        File.Delete(Path.Combine(System.Windows.Forms.Application.StartupPath, "System", "omron.mdb"))
        libLocalize.InitLanguage(1)
    End Sub

    Friend Function NewUser(ByVal name As String, Optional ByVal memo1 As String = "m1", Optional ByVal pass As String = "") As Integer
        Dim db As New libDB
        Dim udata As libDefine.sUserData
        udata.user_name = name
        udata.memo1 = memo1
        udata.memo2 = "m2"
        udata.pass = pass
        db.openDB()
        Dim id As Integer = AddUserInfo(db, udata)
        db.closeDB()
        Return id
    End Function
End Module
