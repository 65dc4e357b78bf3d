' AppInitXmlReader: the language number from System/bidef.set beside the program.
Public Class SettingsTests
    Private ReadOnly setFile As String = Path.Combine(System.Windows.Forms.Application.StartupPath, "System", "bidef.set")

    <Fact>
    Public Sub LanguageIsReadFromBidefSet()
        File.WriteAllText(setFile, "<?xml version=""1.0""?><setting><language no=""81"" /></setting>")
        Try
            AppInitXmlReader()
        Finally
            ' The file is deleted even if reading throws, so the other test finds no bidef.set.
            File.Delete(setFile)
        End Try
        Assert.Equal(81, GetLanguageNo())
        Assert.Equal("ja-JP", GetCurCulture().Name)
    End Sub

    <Fact>
    Public Sub WithoutBidefSetTheLanguageIsUsa()
        ' Starting from 81 shows that a missing file resets the language to 1 instead of keeping
        ' the previous one.
        InitLanguage(81)
        AppInitXmlReader()
        Assert.Equal(1, GetLanguageNo())
        Assert.Equal("en-US", GetCurCulture().Name)
    End Sub
End Class
