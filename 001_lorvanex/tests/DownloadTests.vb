Imports System.Globalization
Imports System.Linq
Imports System.Windows.Forms

' Downloads as a user runs them from the graph window (the download icon or File > Download): the
' device is the stand-in of fendaRa.dll reading the file that FENDARA_DEVICE names (Mono's
' SetEnvironmentVariable reaches the library's getenv). The window's questions are answered and its
' messages kept as they show.
Public Class DownloadTests
    Implements IDisposable

    ''' <summary>
    ''' Today's date in the yyyy/MM/dd form the device lines use, formatted with the invariant
    ''' culture so that the slashes and digit order do not depend on the machine's culture.
    ''' </summary>
    Private ReadOnly today As String = Date.Today.ToString("yyyy/MM/dd", CultureInfo.InvariantCulture)
    ''' <summary>
    ''' A fresh random folder for each test instance; Device writes into it and Dispose deletes it
    ''' with everything inside.
    ''' </summary>
    Private ReadOnly dir As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    ''' <summary>
    ''' other is created before user, so the two get different ids. Only user gets the BP model and
    ''' has its window opened.
    ''' </summary>
    Private ReadOnly user, other As Integer
    Private main As frmGraphMain
    ''' <summary>
    ''' Filled by dialogs_Tick with the text of each message box, in the order the boxes appeared;
    ''' Download clears it first.
    ''' </summary>
    Private ReadOnly messages As New List(Of String)
    ''' <summary>
    ''' The full text of the one question to answer No, built by Msg. Every other box is answered
    ''' Yes.
    ''' </summary>
    Private refuse As String
    ''' <summary>
    ''' A Windows Forms timer ticks on the UI thread, so it keeps firing inside the modal loop of a
    ''' message box. That lets dialogs_Tick answer boxes while the click in Download is still
    ''' blocked.
    ''' </summary>
    Private WithEvents dialogs As New Timer With {.Interval = 50}

    Public Sub New()
        ' The graph window reads the default printer's paper sizes as it opens, so a printer must
        ' exist before Open.
        TestPrinter.Ready()
        TestUsers.FreshDb()
        appConf.user_set_name1 = "Name" : appConf.user_set_name2 = "Memo 1" : appConf.user_set_name3 = "Memo 2"
        Directory.CreateDirectory(dir)
        other = TestUsers.NewUser("other")
        user = TestUsers.NewUser("download")
        ' TESTBP matches the "name TESTBP" line of the BP device files. After a download it
        ' becomes "TESTBP:T1", the model and the device id.
        Sql("UPDATE PersonalConfBP SET BP_TYPE = ? WHERE USER_ID = ?", "TESTBP", user)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If main IsNot Nothing Then main.Dispose()
        ' The variable is process-wide, so it is cleared to keep a later test from reading this
        ' test's device file.
        Environment.SetEnvironmentVariable("FENDARA_DEVICE", "")
        Directory.Delete(dir, True)
    End Sub

    ''' <summary>
    ''' The values fill the ? placeholders in order. Each call opens and closes its own connection.
    ''' </summary>
    Private Shared Sub Sql(ByVal s As String, ByVal ParamArray values() As Object)
        Dim db As New libDB
        db.openDB()
        db.execute(s, values)
        db.closeDB()
    End Sub

    ' Each row of a table as "user:columns".
    Private Shared Function Rows(ByVal s As String, ByVal ParamArray cols() As String) As String
        Dim db As New libDB
        Dim out As New List(Of String)
        db.openDB()
        ' No parameters, so the SQL must select the rows itself. An empty result gives "".
        Dim r As Object = db.query(s)
        Do While Not db.nextDB(r)
            ' For example, "12:140/90/70/0" for a row with USER_ID 12 and the columns MAXBP,
            ' MINBP, PULSE and ARTH_FLG.
            out.Add(db.result(r, "USER_ID") & ":" & String.Join("/", cols.Select(Function(c) Cell(c, db.result(r, c)))))
        Loop
        db.closeDB()
        Return String.Join(" ", out)
    End Function

    Private Shared Function Cell(ByVal col As String, ByVal v As Object) As String
        ' Date columns come back as dates and are formatted invariantly, so REGIST_DATE compares
        ' as "2024/05/01".
        If col.EndsWith("_DATE") Then Return CDate(v).ToString("yyyy/MM/dd", CultureInfo.InvariantCulture)
        Return CStr(v)
    End Function

    Private Function Readings() As String
        ' Rows from all users, ordered by date and then time. A reading stored for the wrong user
        ' would show up under that user's id.
        Return Rows("SELECT * FROM BPData ORDER BY MEASURE_DATE, MEASURE_TIME", "MAXBP", "MINBP", "PULSE", "ARTH_FLG")
    End Function

    ' The counts of the weekly and the monthly sums.
    Private Function Sums() As String
        ' Weekly counts, then " | ", then monthly counts. Each side is ordered by its period date.
        Return Rows("SELECT * FROM WeeklyBPData ORDER BY WEEK_DATE", "TOTAL_MEASURE_CNT") & " | " & Rows("SELECT * FROM MonthlyBPData ORDER BY MONTH_DATE", "TOTAL_MEASURE_CNT")
    End Function

    ' The connected device.
    Private Sub Device(ByVal ParamArray lines() As String)
        Dim f As String = Path.Combine(dir, "device.txt")
        ' Each call overwrites the same device.txt, so the last call decides what the device
        ' holds.
        File.WriteAllLines(f, lines)
        Environment.SetEnvironmentVariable("FENDARA_DEVICE", f)
    End Sub

    Private Sub Open(ByVal view As Integer)
        ' View 1 opens the BP graph and view 2 the pedometer graph. Window shows the form and
        ' pumps events before returning.
        main = GraphFormTests.Window(user, "download", view)
    End Sub

    ' File > Download (or the download icon); gives the messages it showed.
    Private Function Download(Optional ByVal byIcon As Boolean = False) As String()
        messages.Clear()
        ' The timer must run before the click, because the click does not return until every box
        ' it raises has been closed.
        dialogs.Start()
        If byIcon Then
            ' The icon is raised through its protected OnClick, as a mouse click would raise it.
            GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(main.btnIcon1, {EventArgs.Empty})
        Else
            main.mnDownload.PerformClick()
        End If
        dialogs.Stop()
        Return messages.ToArray()
    End Function

    Private Shared Function Msg(ByVal ParamArray keys() As String) As String
        ' Messages made of several resource strings are shown joined by line breaks. Joining the
        ' same way lets them compare equal to the recorded box text.
        Return String.Join(vbNewLine, keys.Select(Function(k) GetResourceString(k)))
    End Function

    ' Keeps the text of each message box and answers it (No only to the question to refuse); with
    ' no device, the user gives up waiting.
    Private Sub dialogs_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles dialogs.Tick
        For Each f As Form In Application.OpenForms
            ' The box is found by its type name, and its text is read from the non-public field
            ' msgbox_text.
            If f.GetType().Name = "MessageBoxForm" Then
                Dim text As String = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)
                Dim answer As String = If(text = refuse, "No", "Yes")
                Dim buttons = f.Controls.OfType(Of Button)()
                ' If no button carries the answer's text, as in a box with only OK, the first
                ' button is pressed.
                Dim b As Button = If(buttons.FirstOrDefault(Function(x) x.Text = answer), buttons.First())
                messages.Add(text)
                b.PerformClick()
                ' One form is handled per tick; the next box is handled on a later tick.
                Exit For
            ElseIf TypeOf f Is frmBpConnectWait AndAlso Not File.Exists(Environment.GetEnvironmentVariable("FENDARA_DEVICE")) Then
                CType(f, frmBpConnectWait).btnCancel.PerformClick()
                Exit For
            End If
        Next
    End Sub

    <Fact>
    Public Sub BpDownloadStoresTheReadingsOfTheUsersSlotOnce()
        ' Four readings: two today, one at 21:00 today whose last number is 1, and one on
        ' 2024/05/02.
        Device("type bp", "name TESTBP", "id T1", "serial S1",
               "bp " & today & " 07:00:00 121 79 60 1 0", "bp " & today & " 20:00:00 133 88 66 2 0 fpulse_flg=1",
               "bp " & today & " 21:00:00 150 95 80 3 1", "bp 2024/05/02 07:00:00 140 90 70 4 0")
        Open(1)
        Assert.Equal({Msg("BpDataReadConfirmMsg"), Msg("BiCompletedMsg")}, Download(True))
        ' Three readings are stored, ordered by date: the May reading first, then today's 07:00
        ' and 20:00 readings. The fpulse_flg=1 reading stores ARTH_FLG 1, and the 21:00 reading is
        ' not stored.
        Dim stored As String = user & ":140/90/70/0 " & user & ":121/79/60/0 " & user & ":133/88/66/1"
        Assert.Equal(stored, Readings())
        ' The weeks and months hold 1 reading (May 2024) and 2 readings (today's), the same on
        ' both sides.
        Dim counts As String = user & ":1 " & user & ":2 | " & user & ":1 " & user & ":2"
        Assert.Equal(counts, Sums())
        ' Only the downloading user's PersonalConfBP row has a non-empty BP_TYPE, now "TESTBP:T1".
        Assert.Equal(user & ":TESTBP:T1", Rows("SELECT * FROM PersonalConfBP WHERE BP_TYPE <> ''", "BP_TYPE"))
        ' The view reads its data again.
        Dim pgw As New sBpPgWork
        main.GraphPanel1.Controls.OfType(Of frmGraphBP)().First().SetBpPgWork(pgw)
        Assert.Equal(3, pgw.bpalldatacnt)

        ' A second download, this time through the menu, shows the same messages and leaves the
        ' readings and sums unchanged, so no reading is stored twice.
        Assert.Equal({Msg("BpDataReadConfirmMsg"), Msg("BiCompletedMsg")}, Download())
        Assert.Equal(stored, Readings())
        Assert.Equal(counts, Sums())
    End Sub

    ' The README's example monitor (stubs/device-example.txt): its first user's readings go to the
    ' user who is "User 1" in the BP settings (USER_TYPE 0); its second user's stay on the monitor.
    <Fact>
    Public Sub ReadmeExampleGivesItsFirstUserToUser1()
        ' USER_TYPE 0 is "User 1" in the BP settings, and the model is set to the example
        ' monitor's BPM-20.
        Sql("UPDATE PersonalConfBP SET BP_TYPE = ?, USER_TYPE = ? WHERE USER_ID = ?", "BPM-20", 0, user)
        ' The example file is found by walking five folders up from the application's startup
        ' path.
        Environment.SetEnvironmentVariable("FENDARA_DEVICE", Path.Combine(Application.StartupPath, "..", "..", "..", "..", "..", "stubs", "device-example.txt"))
        Open(1)
        Assert.Equal({Msg("BpDataReadConfirmMsg"), Msg("BiCompletedMsg")}, Download())
        Assert.Equal(user & ":132/86/68/0 " & user & ":124/80/64/0 " & user & ":141/91/77/1", Readings())
    End Sub

    <Fact>
    Public Sub BpDownloadWithoutTheMonitorEndsWithTheCodesMessage()
        ' This file does not exist, so dialogs_Tick cancels the wait window.
        Environment.SetEnvironmentVariable("FENDARA_DEVICE", Path.Combine(dir, "none.txt"))
        Open(1)
        Assert.Equal({Msg("BpDataReadConfirmMsg"), Msg("BiDataReadEndMsg")}, Download())
        ' A pedometer is no blood-pressure monitor: it does not open.
        Device("type np", "name TESTNP", "id N1", "day " & today & " 8000 3000 30 250 520 150 1")
        ' Pointing at a pedometer gives the two-part download error, and no BP reading is stored.
        Assert.Equal({Msg("BpDataReadConfirmMsg"), Msg("BiDataDownloadErrMsg1", "BiDataDownloadErrMsg2")}, Download())
        Assert.Equal("", Readings())
    End Sub

    <Fact>
    Public Sub BpDownloadTellsTheClockError()
        ' The "error 14" line makes the download end with the clock message, and the reading
        ' listed after it is not stored.
        Device("type bp", "name TESTBP", "id T1", "error 14", "bp " & today & " 07:00:00 121 79 60 1 0")
        Open(1)
        Assert.Equal({Msg("BpDataReadConfirmMsg"), Msg("BiDataDownloadErrClock")}, Download())
        Assert.Equal("", Readings())
    End Sub

    <Fact>
    Public Sub BpDownloadFromAnotherMonitorAsksFirst()
        ' The user is already bound to TESTBP with id T1 while the device reports T2, so the
        ' download asks whether to continue.
        Sql("UPDATE PersonalConfBP SET BP_TYPE = ? WHERE USER_ID = ?", "TESTBP:T1", user)
        Device("type bp", "name TESTBP", "id T2", "bp " & today & " 07:00:00 121 79 60 1 0")
        Open(1)
        ' This question is answered No, so the download ends with BiDataReadEndMsg and stores
        ' nothing.
        refuse = Msg("BiDownloadModelDiffMsg1", "BiDownloadModelDiffMsg2")
        Assert.Equal({Msg("BpDataReadConfirmMsg"), refuse, Msg("BiDataReadEndMsg")}, Download())
        Assert.Equal("", Readings())
    End Sub

    ' 24 hourly numbers, v at hour h.
    Private Shared Function Hour(ByVal h As Integer, ByVal v As Integer) As String
        ' For example, Hour(7, 5000) gives 24 space-led numbers, all 0 except 5000 in the eighth
        ' place.
        Return String.Concat(Enumerable.Range(0, 24).Select(Function(i) " " & If(i = h, v, 0)))
    End Function

    <Fact>
    Public Sub NpDownloadStoresEachDayOnceAndKeepsThePedometer()
        Dim pedometer() As String = {"type np", "name TESTNP", "id N1", "serial S9",
            "day 2024/05/01 8000 3000 30 250 520 150 1", "steps" & Hour(7, 5000), "aerobic" & Hour(7, 1200), "worn" & Hour(7, 1), "event" & Hour(7, 2),
            "day 2024/05/02 6000 2000 20 200 400 120 2", "steps" & Hour(8, 300)}
        Device(pedometer)
        Open(2)
        Assert.Equal({Msg("NpDataReadConfirmMsg"), Msg("BiCompletedMsg")}, Download())
        ' The first day's hourly values for hour 7 land in NS7, SNS7, EQUIP7 and EVENT7. The
        ' second day leaves those columns 0 and has 300 in NS8.
        Dim stored As String = user & ":2024/05/01/8000/3000/30/250/520/150/5000/1200/1/2/0 " & user & ":2024/05/02/6000/2000/20/200/400/120/0/0/0/0/300"
        Dim cols() As String = {"REGIST_DATE", "TOTAL_NS", "TOTAL_SNS", "TOTAL_TNS", "TOTAL_CNS", "TOTAL_DISTANCE", "TOTAL_FATBURN", "NS7", "SNS7", "EQUIP7", "EVENT7", "NS8"}
        Assert.Equal(stored, Rows("SELECT * FROM NPData ORDER BY REGIST_DATE", cols))
        ' The graph reloads after the download and holds both days.
        Assert.Equal(2, main.GraphPanel1.Controls.OfType(Of frmGraphNP)().First().pgw.npalldatacnt)

        ' Downloading the same days again stores each day once.
        Assert.Equal({Msg("NpDataReadConfirmMsg"), Msg("BiCompletedMsg")}, Download())
        Assert.Equal(stored, Rows("SELECT * FROM NPData ORDER BY REGIST_DATE", cols))

        ' Another pedometer of the same model is not this user's.
        pedometer(3) = "serial S8"
        ' The same model and id with serial S8 instead of S9.
        Device(pedometer)
        refuse = Msg("BiDownloadModelDiffMsg3", "BiDownloadModelDiffMsg2")
        ' Refusing the question leaves the download ending with BiDataReadEndMsg.
        Assert.Equal({Msg("NpDataReadConfirmMsg"), refuse, Msg("BiDataReadEndMsg")}, Download())
    End Sub

    ' The pedometer's stride (its walking info) becomes the user's, from which the settings
    ' compute the distance target of the steps target.
    <Fact>
    Public Sub NpDownloadGivesTheStrideToTheDistanceTarget()
        ' The pedometer reports walking info before its one day.
        Device("type np", "name TESTNP", "id N1", "walkinfo 0 0 170 65 700", "day 2024/05/01 8000 3000 30 250 520 150 1")
        Open(2)
        Assert.Equal({Msg("NpDataReadConfirmMsg"), Msg("BiCompletedMsg")}, Download())
        Dim distance As String = ""
        BpGraphTests.Dialog(Of frmNpConfig)(main.btnIcon3, Sub(f)
                                                               f.txtSteps.Text = "8000"
                                                               ' OnLeave is raised as when focus leaves the box;
                                                               ' the settings recompute the distance label from the
                                                               ' steps target then.
                                                               GetType(Control).GetMethod("OnLeave", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.txtSteps, {EventArgs.Empty})
                                                               distance = f.lblDistance.Text
                                                           End Sub)
        ' 8000 target steps with the downloaded walking info give 8.84.
        Assert.Equal("8.84", distance)
    End Sub

    <Fact>
    Public Sub NpDownloadTakesThePedometerFromItsUser()
        Dim conf As New sNPUserConf
        conf.user_id = other
        GetUserConf(conf)
        ' GetUserConf made other the current NP user, so this call binds model N1 and serial S9 to
        ' other.
        NpSetInstrumentName("N1", "S9")
        Device("type np", "name TESTNP", "id N1", "serial S9", "day 2024/05/01 8000 3000 30 250 520 150 1")
        Open(2)
        ' The question about a pedometer used by another user is answered Yes, so the download
        ' carries on.
        Assert.Equal({Msg("NpDataReadConfirmMsg"), Msg("NpOtherUserUsedMsg1", "NpOtherUserUsedMsg2"), Msg("BiCompletedMsg")}, Download())
        Assert.Equal(user & ":2024/05/01/8000", Rows("SELECT * FROM NPData", "REGIST_DATE", "TOTAL_NS"))
        ' other's model and serial are emptied, and the pedometer now belongs to user.
        Assert.Equal(other & ":/ " & user & ":N1/S9", Rows("SELECT * FROM PersonalConfNP ORDER BY USER_ID", "CONNECT_MODEL", "CONNECT_SERIAL"))
    End Sub
End Class
