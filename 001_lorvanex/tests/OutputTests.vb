Imports System.Drawing
Imports System.Linq
Imports System.Reflection
Imports System.Text.RegularExpressions
Imports System.Windows.Forms

' The outputs, each started as a user starts it: a user's readings as CSV or PDF from the graph
' window's File menu, the user list's CSV of the selected users, and printing (the report, print
' screen, print setup) to CUPS's PDF queue. A timer answers each dialog as it opens, as queued by
' When or PressOk, and each message box with its default button, keeping its text.
Public Class OutputTests
    Implements IDisposable

    Private ReadOnly dir As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Private ReadOnly user As Integer
    Private main As Form
    Private ReadOnly steps As New Queue(Of KeyValuePair(Of Func(Of Form, Boolean), Action(Of Form)))
    Private ReadOnly messages As New List(Of String)
    Private acting As Form
    Private ReadOnly dialogs As New List(Of Form)
    Private ReadOnly deadline As Date = Date.Now.AddSeconds(30)
    Private WithEvents driver As New Timer With {.Interval = 50}

    Public Sub New()
        TestPrinter.Ready()
        TestUsers.FreshDb()
        appConf.user_set_name1 = "Name" : appConf.user_set_name2 = "Memo 1" : appConf.user_set_name3 = "Memo 2"
        Directory.CreateDirectory(dir)
        modBpDB.SetDBuser(TestUsers.NewUser("Other"))
        BpDataTests.Device("2024/03/10", "07:00:00", 180, 110, 99, 0)
        ' March: two readings on the 5th and one at 02:30 on the 6th, which belongs to the 5th.
        user = TestUsers.NewUser("Kestrel")
        modBpDB.SetDBuser(user)
        BpDataTests.Device("2024/03/05", "08:00:00", 120, 80, 70, 0)
        BpDataTests.Device("2024/03/05", "21:00:00", 134, 86, 72, 1)
        BpDataTests.Device("2024/03/06", "02:30:00", 128, 82, 64, 0)
        BpDataTests.Device("2024/04/01", "08:00:00", 150, 95, 80, 0)
        driver.Start()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        driver.Stop()
        If main IsNot Nothing Then main.Dispose()
        dialogs.ForEach(Sub(f) f.Dispose())
        Directory.Delete(dir, True)
    End Sub

    ' The next dialog of type T (or the one that matches) gets act, run after the timer's tick.
    Private Sub [When](Of T As Form)(ByVal act As Action(Of T))
        steps.Enqueue(New KeyValuePair(Of Func(Of Form, Boolean), Action(Of Form))(Function(f) TypeOf f Is T, Sub(f) act(f)))
    End Sub

    ' Mono's own print and page setup dialogs, by title: set is done on them, then OK.
    Private Sub PressOk(ByVal title As String, Optional ByVal [set] As Action(Of Form) = Nothing)
        steps.Enqueue(New KeyValuePair(Of Func(Of Form, Boolean), Action(Of Form))(Function(f) f.Text = title, _
            Sub(f)
                If [set] IsNot Nothing Then [set](f)
                f.Controls.OfType(Of Button)().First(Function(b) b.Text = "OK").PerformClick()
            End Sub))
    End Sub

    Private Sub driver_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles driver.Tick
        If Application.OpenForms.Count = 0 Then Return
        Dim f As Form = Application.OpenForms(Application.OpenForms.Count - 1)
        If f.GetType().Name = "MessageBoxForm" Then
            messages.Add(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f))
            CType(f.AcceptButton, Button).PerformClick()
        ElseIf steps.Count > 0 AndAlso f IsNot acting AndAlso f.Visible AndAlso steps.Peek().Key(f) Then
            Dim act As Action(Of Form) = steps.Dequeue().Value
            acting = f
            dialogs.Add(f)
            f.BeginInvoke(New MethodInvoker(Sub()
                                                act(f)
                                                acting = Nothing
                                            End Sub))
        ElseIf f.Modal AndAlso Date.Now > deadline Then
            ' A dialog that no step answers fails the test rather than hanging it.
            f.Close()
        End If
    End Sub

    ' The graph window for the user in view 1 (BP) or 2 (pedometer), as the user list opens it.
    Private Function Open(ByVal view As Integer) As frmGraphMain
        Dim u As New libDefine.sUserData
        u.user_id = user : u.user_name = "Kestrel" : u.memo1 = "m1" : u.memo2 = "m2" : u.view_graph = view
        Dim frm As New frmGraphMain
        frm.SetUser(u)
        frm.Show()
        Application.DoEvents()
        main = frm
        Return frm
    End Function

    ' The BP export dialog as a user fills it in: folder, range, the output button.
    Private Sub Export(ByVal from As Date, ByVal [to] As Date)
        [When](Of frmBPCSVdataout)(Sub(f)
                                       f.txtOutputFolder.Text = dir
                                       f.dtpFrom.Value = from
                                       f.dtpTo.Value = [to]
                                       f.btnCSVOutput.PerformClick()
                                   End Sub)
    End Sub

    Private Shared Function PdfText(ByVal file As String) As String
        Return TestPrinter.Run("pdftotext", "-layout " & file & " -")
    End Function

    <Fact>
    Public Sub BpCsvHasTheHeaderAndOneLinePerReadingOfTheRange()
        Dim db As New libDB
        db.openDB()
        db.execute("insert into CommentTbl (USER_ID, COMMENT_DATE, COMMENT_KBN, COMMENT) values (?, ?, ?, ?)", user, 20240305, 2, "Walked, far")
        db.closeDB()
        Export(#3/1/2024#, #3/31/2024#)
        Open(1).MenuItem23.PerformClick()

        Dim lines() As String = File.ReadAllLines(Path.Combine(dir, "Kestrel_BP.csv"))
        Assert.Equal({"Kestrel,m1,m2", ""}, lines.Take(2))
        Assert.StartsWith(GetResourceString("BpListColTitle1") & "," & GetResourceString("BpListColTitle2") & ",", lines(2))
        Assert.Equal({"120", "134", "128"}, lines.Skip(3).Select(Function(l) l.Split(","c)(2)))
        ' A comment that holds the separator stays one field.
        Assert.EndsWith(",""Walked, far""", lines(3))
        Assert.Equal({GetResourceString("BiCompletedMsg")}, messages)
    End Sub

    <Fact>
    Public Sub BpPdfHoldsTheUsersNameAndAReading()
        Export(#3/1/2024#, #3/31/2024#)
        Open(1).MenuItem24.PerformClick()

        Dim text As String = PdfText(Path.Combine(dir, "Kestrel_BP.pdf"))
        Assert.Contains("Kestrel", text)
        Assert.Contains("134", text)
        Assert.DoesNotContain("150", text)
    End Sub

    <Fact>
    Public Sub RangeWithoutReadingsWritesNothingAndSaysSo()
        Export(#3/7/2024#, #3/31/2024#)
        [When](Of frmBPCSVdataout)(Sub(f) f.btnCancel.PerformClick())
        Open(1).MenuItem23.PerformClick()

        Assert.Equal({GetResourceString("ExportAbort")}, messages)
        Assert.Empty(Directory.GetFiles(dir))
    End Sub

    ' The pedometer view exports through its own dialog, frmCSVdataout, and NpMakeFile.
    <Fact>
    Public Sub PedometerViewExportsTheWalkingDays()
        Dim conf As New sNPUserConf
        conf.user_id = user
        GetUserConf(conf)
        NpRegistData(NpDataTests.NpDay("2024/03/05", 4321, 1000, 30, 150, 300, 40))
        [When](Of frmCSVdataout)(Sub(f)
                                     f.txtOutputFolder.Text = dir
                                     f.btnCSVOutput.PerformClick()
                                 End Sub)
        Open(2).MenuItem23.PerformClick()

        Dim lines() As String = File.ReadAllLines(Path.Combine(dir, "Kestrel_NP.csv"))
        Assert.Equal(4, lines.Length)
        Assert.Contains(",4321,1000,30,150,", lines(3))
        Assert.Equal({GetResourceString("BiCompletedMsg")}, messages)
        ' The dialog is disposed once closed: left to Mono's finalizer, it would be disposed after
        ' the graph window and end the program.
        Assert.True(dialogs.Single().IsDisposed)
        main.Dispose()
        GC.Collect()
        GC.WaitForPendingFinalizers()
    End Sub

    ' The user list exports the BP readings of the users highlighted in it (a click, then Ctrl+click),
    ' and of no other.
    <Fact>
    Public Sub UserListCsvHoldsEachSelectedUsersReadings()
        modBpDB.SetDBuser(TestUsers.NewUser("Unseen"))
        BpDataTests.Device("2024/03/11", "07:00:00", 111, 77, 66, 0)
        Dim frm As New frmUserManagement
        main = frm
        frm.Show()
        Application.DoEvents()
        Dim key As Keys = Keys.None
        For i As Integer = 0 To 2
            If frm.gridUserList.Item(i, 1) <> "Unseen" Then
                UserManagementTests.ClickRow(frm, i, key)
                key = Keys.Control
            End If
        Next
        [When](Of frmUserCsvSelect)(Sub(f) f.btnOutData1.PerformClick())
        [When](Of frmUserCsvOutput)(Sub(f)
                                        f.txtOutputFolder.Text = dir
                                        f.txtOutPutFileName.Text = "users"
                                        f.btnCSVOutput.PerformClick()
                                    End Sub)
        frm.mnCsv.PerformClick()

        Dim lines() As String = File.ReadAllLines(Path.Combine(dir, "users.csv"))
        Assert.Equal({"Other,m1,m2", "Kestrel,m1,m2"}, lines.Where(Function(l) l.EndsWith(",m1,m2")).OrderByDescending(Function(l) l))
        Assert.Equal({"120", "128", "134", "150", "180"}, lines.Where(Function(l) l.Contains("/2024,")).Select(Function(l) l.Split(","c)(2)).OrderBy(Function(s) s))
        Assert.Equal({GetResourceString("BiCompletedMsg")}, messages)
    End Sub

    ' The folder where CUPS's PDF printer puts each job: its Out setting, ~/PDF unless changed.
    Private Shared Function PrintFolder() As String
        Dim out As String = "${HOME}/PDF"
        For Each l As String In File.ReadAllLines("/etc/cups/cups-pdf.conf")
            If l.StartsWith("Out ") Then out = l.Substring(4).Trim()
        Next
        Return out.Replace("${HOME}", Environment.GetEnvironmentVariable("HOME"))
    End Function

    Private Shared Function Printed() As String()
        If Not Directory.Exists(PrintFolder()) Then Return New String() {}
        Return Directory.GetFiles(PrintFolder(), "*.pdf")
    End Function

    ' The PDF file of the job printed after before was taken, once CUPS has written it.
    Private Shared Function NewPrint(ByVal before() As String) As String
        For i As Integer = 1 To 300
            Dim f As String = Printed().Except(before).FirstOrDefault()
            If f IsNot Nothing AndAlso TestPrinter.Run("pdfinfo", f).Contains("Pages:") Then Return f
            Threading.Thread.Sleep(100)
        Next
        Throw New TimeoutException("nothing printed in " & PrintFolder())
    End Function

    <Fact>
    Public Sub PrintedReportListsTheReadingsOfTheRange()
        Dim before() As String = Printed()
        [When](Of frmBiPrintReport)(Sub(f)
                                        f.cmbToMonth.Text = "3"
                                        f.cmbToDay.Text = "31"
                                        f.btnReportOutput.PerformClick()
                                    End Sub)
        PressOk("Print")
        Open(1).MenuItem26.PerformClick()

        Dim pdf As String = NewPrint(before)
        Dim text As String = PdfText(pdf)
        Dim words As MatchCollection = Regex.Matches(TestPrinter.Run("pdftotext", "-bbox " & pdf & " -"), "xMin=""([\d.]+)"" yMin=""[\d.]+"" xMax=""([\d.]+)"" yMax=""[\d.]+"">([^<]*)<")
        Dim width As Double = CDbl(Regex.Match(TestPrinter.Run("pdfinfo", pdf), "Page size: +([\d.]+)").Groups(1).Value)
        File.Delete(pdf)
        Assert.Contains("Kestrel", text)
        Assert.Contains("134", text)
        Assert.DoesNotContain("150", text)
        ' The last column too, its title and each reading's value; every word within the page's
        ' one-inch margins (72 points).
        Assert.Matches("120 +80 +70 +" & GetResourceString("BpListArthNo"), text)
        Assert.Matches("134 +86 +72 +" & GetResourceString("BpListArthYes"), text)
        Assert.Matches("128 +82 +64 +" & GetResourceString("BpListArthNo"), text)
        Assert.Subset(words.Cast(Of Match)().Select(Function(m) m.Groups(3).Value).ToHashSet(), GetResourceString("BpListColTitle8").Split(" "c).ToHashSet())
        For Each m As Match In words
            Assert.InRange(CDbl(m.Groups(1).Value), 71.5, width - 72)
            Assert.InRange(CDbl(m.Groups(2).Value), 72, width - 71.5)
        Next
    End Sub

    ' The paper chosen in print setup is the one print screen prints on.
    <Fact>
    Public Sub PrintScreenPrintsOnThePaperOfPrintSetup()
        Dim before() As String = Printed()
        PressOk("Page Setup", Sub(f) CType(f.Controls.Find("radio_landscape", True)(0), RadioButton).Checked = True)
        PressOk("Print")
        Dim frm As frmGraphMain = Open(1)
        frm.mnPrintSetup.PerformClick()
        frm.MenuItem25.PerformClick()

        Dim pdf As String = NewPrint(before)
        Dim images As String = TestPrinter.Run("pdfimages", "-list " & pdf)
        Dim size As Match = Regex.Match(TestPrinter.Run("pdfinfo", pdf), "Page size: +([\d.]+) x ([\d.]+)")
        File.Delete(pdf)
        ' The window's picture, on landscape paper.
        Assert.Matches("image +" & frm.Width & " +" & frm.Height & " ", images)
        Assert.True(CDbl(size.Groups(1).Value) > CDbl(size.Groups(2).Value), size.Value)
    End Sub

    ' The picture print screen put on the page of the PDF, read back.
    Private Function PrintedImage(ByVal pdf As String) As Bitmap
        Dim prefix As String = Path.Combine(dir, Path.GetRandomFileName())
        TestPrinter.Run("pdfimages", "-png " & pdf & " " & prefix)
        File.Delete(pdf)
        Return New Bitmap(prefix & "-000.png")
    End Function

    ' Print screen copies the window once the Print dialog is gone: where the dialog stood, the page
    ' shows what a capture of the window alone (PrintForm, no dialog) shows.
    <Fact>
    Public Sub PrintScreenHoldsNothingOfThePrintDialog()
        Dim frm As frmGraphMain = Open(1)
        Dim area As Rectangle
        Dim before() As String = Printed()
        ' The dialog is drawn on the screen before OK is pressed, as a user sees it.
        PressOk("Print", Sub(f)
                             Dim origin As Point = frm.PointToScreen(Point.Empty)
                             area = New Rectangle(f.Left - origin.X, f.Top - origin.Y, f.Width, f.Height)
                             f.Refresh()
                             Application.DoEvents()
                         End Sub)
        frm.MenuItem25.PerformClick()
        Dim page As Bitmap = PrintedImage(NewPrint(before))
        before = Printed()
        Application.DoEvents()
        frm.PrintForm(frm)
        Dim alone As Bitmap = PrintedImage(NewPrint(before))

        area.Intersect(New Rectangle(Point.Empty, alone.Size))
        Assert.False(area.IsEmpty)
        Dim differ As Integer = 0
        For x As Integer = area.Left To area.Right - 1
            For y As Integer = area.Top To area.Bottom - 1
                If page.GetPixel(x, y) <> alone.GetPixel(x, y) Then differ = differ + 1
            Next
        Next
        page.Dispose()
        alone.Dispose()
        Assert.Equal(0, differ)
    End Sub

End Class
