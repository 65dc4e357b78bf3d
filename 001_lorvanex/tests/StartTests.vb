' The start's database check (AppExec.vb Main → libDB.openDB).
Public Class StartTests
    Private ReadOnly dir As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())

    ' A damaged file, and a missing file with no schema beside it, both give the damaged-database
    ' message and -1, on which Main ends. The Application.Exit that follows the message ends every
    ' later dialog of the process (make test runs this class alone) and of its thread, so each
    ' case runs on a thread of its own.
    <Fact>
    Public Sub UnopenableDatabaseGivesTheDamagedMessage()
        Directory.CreateDirectory(dir)
        File.WriteAllText(Path.Combine(dir, "bad.mdb"), "not a database, just some text that is long enough to be read")
        For Each name As String In {"bad.mdb", "none.mdb"}
            Dim texts As List(Of String) = Nothing
            Dim rc As Object = Nothing
            Dim th As New Threading.Thread(Sub()
                                               texts = TestDialogs.CloseMessageBoxes()
                                               Dim db As New libDB
                                               db.setMdbFile(dir & "\" & name)
                                               rc = db.openDB()
                                           End Sub)
            th.SetApartmentState(Threading.ApartmentState.STA)
            th.Start()
            th.Join()
            Assert.Equal(-1, rc)
            Assert.Equal({GetResourceString("BiMdbDamageErrMsg")}, texts.ToArray())
        Next
        Directory.Delete(dir, True)
    End Sub
End Class

Friend Module TestDialogs
    Private closer As System.Windows.Forms.Timer

    ' Closes each message box as soon as it shows, keeping its text, until count boxes are closed
    ' or the next call.
    Friend Function CloseMessageBoxes(Optional ByVal count As Integer = 1) As List(Of String)
        Dim texts As New List(Of String)
        Dim t As New System.Windows.Forms.Timer
        If closer IsNot Nothing Then closer.Stop()
        closer = t
        t.Interval = 50
        AddHandler t.Tick, Sub()
                               For Each f As System.Windows.Forms.Form In System.Windows.Forms.Application.OpenForms
                                   If f.GetType().Name = "MessageBoxForm" Then
                                       texts.Add(f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f))
                                       f.Close()
                                       If texts.Count = count Then t.Stop()
                                       Exit For
                                   End If
                               Next
                           End Sub
        t.Start()
        Return texts
    End Function
End Module
