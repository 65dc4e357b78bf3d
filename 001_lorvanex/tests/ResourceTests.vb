''' <summary>
''' Checks that libLocalize.GetResourceString returns a key's text, gives back a carriage return
''' instead of a literal \n, and returns an empty string for an unknown key.
''' </summary>
Public Class ResourceTests
    <Fact>
    Public Sub KeyGivesItsText()
        Assert.Equal("OK", libLocalize.GetResourceString("BiOkTitle"))
    End Sub

    <Fact>
    Public Sub BackslashNBecomesCarriageReturn()
        Dim text As String = libLocalize.GetResourceString("BiDataDownloadErrClock")
        Assert.Contains(vbCr, text)
        Assert.DoesNotContain("\n", text)
    End Sub

    <Fact>
    Public Sub MissingKeyGivesEmptyText()
        Assert.Equal("", libLocalize.GetResourceString("NoSuchKey_xyz"))
    End Sub
End Class
