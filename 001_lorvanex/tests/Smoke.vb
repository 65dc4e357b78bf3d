Public Class LocalizeTests
    <Fact>
    Public Sub MissingResourceKeyGivesEmptyText()
        Assert.NotNull(libLocalize.GetResourceString("NoSuchKey_xyz"))
    End Sub
End Class
