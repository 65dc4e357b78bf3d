Imports System.Linq
Imports System.Reflection
Imports System.Windows.Forms

' The graph window's children and the grid control they list readings in.
Public Class GraphFormTests
    Implements IDisposable

    ' The views open on today, so the readings are today's; last year's and another user's must
    ' stay out of the week, month and year ranges.
    Private ReadOnly today As Date = Date.Today
    Private ReadOnly user As Integer
    Private main As frmGraphMain

    Public Sub New()
        TestPrinter.Ready()
        TestUsers.FreshDb()
        appConf.user_set_name1 = "Name" : appConf.user_set_name2 = "Memo 1" : appConf.user_set_name3 = "Memo 2"
        Dim conf As New sNPUserConf
        modBpDB.SetDBuser(TestUsers.NewUser("other"))
        BpDataTests.Device(Ymd(today), "07:00:00", 180, 110, 99, 0)
        user = TestUsers.NewUser("graph")
        modBpDB.SetDBuser(user)
        BpDataTests.Device(Ymd(today), "07:00:00", 120, 80, 60, 1)
        BpDataTests.Device(Ymd(today), "12:00:00", 130, 85, 65, 0)
        BpDataTests.Device(Ymd(today), "21:00:00", 140, 90, 70, 0)
        BpDataTests.Device(Ymd(today.AddYears(-1)), "07:00:00", 150, 95, 75, 0)
        conf.user_id = user
        GetNpConfigData(conf, New sWalkList)
        NpRegistData(NpDataTests.NpDay(Ymd(today), 4321, 1000, 30, 150, 300, 40))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If main IsNot Nothing Then main.Dispose()
    End Sub

    Friend Shared Function Ymd(ByVal d As Date) As String
        Return d.ToString("yyyy/MM/dd", Globalization.CultureInfo.InvariantCulture)
    End Function

    Private Function Open(ByVal view As Integer) As frmGraphMain
        main = Window(user, "graph", view)
        Return main
    End Function

    ' The graph window for a user, showing view 1 (BP), 2 (NP) or 3 (both), as the user list opens it.
    Friend Shared Function Window(ByVal user As Integer, ByVal name As String, ByVal view As Integer) As frmGraphMain
        Dim u As New libDefine.sUserData
        u.user_id = user : u.user_name = name : u.memo1 = "" : u.memo2 = "" : u.view_graph = view
        Dim frm As New frmGraphMain
        frm.SetUser(u)
        frm.Show()
        Application.DoEvents()
        Return frm
    End Function

    Private Function Child(Of T As Form)() As T
        Return main.GraphPanel1.Controls.OfType(Of T)().First()
    End Function

    Friend Shared Function Field(ByVal frm As Object, ByVal name As String) As Object
        Return frm.GetType().GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(frm)
    End Function

    ' A menu command of the graph window, and the repaint that follows it.
    Private Sub Click(ByVal item As MenuItem)
        item.PerformClick()
        Application.DoEvents()
    End Sub

    ' The BP view's readings as its graph holds them: one "type:sys/dia/pulse" per loaded row.
    Private Shared Function Readings(ByVal bp As frmGraphBP) As String
        Dim pgw As New sBpPgWork
        bp.SetBpPgWork(pgw)
        Dim rows() As sBpDispGraph = Field(bp, "bpgrpData")
        Return String.Join("|", rows.Take(pgw.bpgraphDataCnt).Select(Function(r) r.measure_type & ":" & r.maxbp & "/" & r.minbp & "/" & r.pulse))
    End Function

    ' The morning/usual/evening sums of the first period of the comparison and average graphs.
    Private Shared Function Sums(ByVal bp As frmGraphBP) As String
        Dim r As sBpMeDispGraph = CType(Field(bp, "bpMEgrpData"), sBpMeDispGraph())(0)
        Return r.wake_measure_cnt & ":" & r.wake_bpmax_sum & " " & r.usual_measure_cnt & ":" & r.usual_bpmax_sum & " " & r.sleep_measure_cnt & ":" & r.sleep_bpmax_sum
    End Function

    ' The frequency bars the paint counted (diastolic 50-59, 60-69 ...; pulse the same), cleared
    ' again so that the next graph has to count them anew.
    Private Shared Function Frequencies() As String
        Dim s As String = String.Join(",", New Integer() {BPAllLowCnt3, BPAllLowCnt4, BPAllLowCnt5, BPMorningLowCnt4, BPAllPulseCnt2, BPAllPulseCnt3})
        BPAllLowCnt4 = 0 : BPAllPulseCnt2 = 0
        Return s
    End Function

    <Fact>
    Public Sub BpViewFollowsEachRangeAndType()
        Dim w As New sBpSumData
        modBpDB.BpGetWeekData(Ymd(today), w)
        modBpDB.BpRegistWeekData(w)
        Open(1)
        Dim bp As frmGraphBP = Child(Of frmGraphBP)()
        Dim day As String = "0:120/80/60|1:130/85/65|2:140/90/70"
        Dim flags() As Integer = Field(bp, "IrregularHeartbeatFlg")

        Click(main.mnBPGrpW1)
        Assert.Equal(day, Readings(bp))
        Assert.Equal(1, flags(today.DayOfWeek))
        ' The date labels are tall enough for Mono to draw their text.
        Assert.True(bp.lblWX1.Height >= bp.lblWX1.Font.Height)
        Click(main.mnBPGrpW2)
        Assert.Equal("1:120 1:130 1:140", Sums(bp))
        Click(main.mnBPGrpW3)
        Assert.Equal("0,2,1,1,2,1", Frequencies())

        Click(main.mnBPGrpM1)
        Assert.Equal(day, Readings(bp))
        Assert.Equal(1, flags(today.Day - 1))
        Click(main.mnBPGrpM2)
        Assert.Equal("1:120 1:130 1:140", Sums(bp))
        Click(main.mnBPGrpM3)
        Assert.Equal("0,2,1,1,2,1", Frequencies())
        Click(main.mnBPGrpM4)
        Assert.Equal("1:120 1:130 1:140", Sums(bp))

        Click(main.mnBPGrpY1)
        Assert.Equal(day, Readings(bp))
        Assert.Equal(1, flags(today.Month - 1))
        Click(main.mnBPGrpY3)
        Assert.Equal("0,2,1,1,2,1", Frequencies())

        ' All: the newest 91 readings, last year's included.
        Click(main.mnBPTotal)
        Assert.Equal("2:140/90/70|1:130/85/65|0:120/80/60|0:150/95/75", Readings(bp))
    End Sub

    ' The combined view's BP readings and the steps of the period at index i of its bar graph.
    Friend Shared Function Combined(ByVal bi As frmCombBpNp, ByVal i As Integer) As String
        Dim pgw As sBpPgWork = Field(bi, "bppgw")
        Dim rows() As sBpDispGraph = Field(bi, "bpgrpData")
        Dim steps() As sWalkDispGraph = Field(bi, "grpData")
        Dim flags() As Integer = Field(bi, "biIrregularHeartbeatFlg")
        Return String.Join("|", rows.Take(pgw.bpgraphDataCnt).Select(Function(r) r.measure_type & ":" & r.maxbp)) & _
               " ih" & flags(i) & " steps" & steps(i).walk
    End Function

    <Fact>
    Public Sub CombinedViewShowsBothKindsOfDataOfItsRange()
        Open(3)
        Dim bi As frmCombBpNp = Child(Of frmCombBpNp)()
        Assert.Equal("0:120|1:130|2:140 ih1 steps4321", Combined(bi, today.DayOfWeek))
        Click(main.mnBPNPMonth)
        Assert.Equal("0:120|1:130|2:140 ih1 steps4321", Combined(bi, today.Day - 1))
        Click(main.mnBPNPYear)
        Assert.Equal("0:120|1:130|2:140 ih1 steps4321", Combined(bi, today.Month - 1))
        Assert.Equal(LocalDateFormat(today.Year & "/01/01", "YMD") & " - " & LocalDateFormat(today.Year & "/12/31", "YMD"), bi.Controls.Find("lblMessage", True)(0).Text)
    End Sub

    ' The combined view draws each reading as a bar from its systolic to its diastolic height and
    ' its pulse as a tick, inside its box at the heights its labels give, in the colour of its time
    ' of day; a week without readings leaves the box empty.
    <Fact>
    Public Sub CombinedViewDrawsTheReadingsOnTheScalesOfItsLabels()
        BpDataTests.Device(Ymd(today.AddDays(-14)), "07:00:00", 172, 104, 40, 0)
        Open(3)
        Dim bi As frmCombBpNp = Child(Of frmCombBpNp)()
        Dim box As PictureBox = bi.PictureBoxScale
        ' The height of value v on the scale from label a (top) to label b (bottom).
        Dim at As Func(Of Label, Label, Integer, Integer) = Function(a, b, v)
                                                                 Dim ya As Integer = a.Top + a.Height \ 2 - box.Top
                                                                 Dim yb As Integer = b.Top + b.Height \ 2 - box.Top
                                                                 Return ya + (CInt(a.Text) - v) * (yb - ya) \ (CInt(a.Text) - CInt(b.Text))
                                                             End Function
        ' 120/80, 130/85 and 140/90 all cross the heights of 120 to 90.
        Assert.Equal("MNE", BpGraphTests.Zones(box, at(bi.lblBPY1, bi.lblBPY6, 120), at(bi.lblBPY1, bi.lblBPY6, 90)))
        NewFormTests.ClickOn(bi.btnPre)
        Assert.Equal("---", BpGraphTests.Zones(box))

        NewFormTests.ClickOn(bi.btnPre)
        Dim sys As Integer = at(bi.lblBPY1, bi.lblBPY6, 172), dia As Integer = at(bi.lblBPY1, bi.lblBPY6, 104)
        Dim pulse As Integer = at(bi.lblPLSY1, bi.lblPLSY5, 40)
        Assert.InRange(sys, 3, dia - 3)
        Assert.InRange(pulse, dia + 6, box.Height - 4)
        Assert.Equal({"---", "M--", "---", "M--"}, {BpGraphTests.Zones(box, 0, sys - 3), BpGraphTests.Zones(box, sys + 1, dia - 1), _
                                                     BpGraphTests.Zones(box, dia + 3, pulse - 4), BpGraphTests.Zones(box, pulse - 1, pulse + 1)})
    End Sub

    Private WithEvents grid As DataGridEx
    Private cancelKey As Keys
    Private seenKeys As New List(Of Keys)

    Private Sub grid_CmdKeyEvent(ByRef keyData As Keys, ByRef Cancel As Boolean) Handles grid.CmdKeyEvent
        seenKeys.Add(keyData)
        Cancel = (keyData = cancelKey)
    End Sub

    ' A key the form cancels never reaches the grid; any other key moves the cursor as usual.
    <Fact>
    Public Sub GridHandsKeysToItsFormWhichMayCancelThem()
        Dim t As New DataTable("t")
        t.Columns.Add("a")
        t.Rows.Add("1") : t.Rows.Add("2") : t.Rows.Add("3")
        Dim frm As New Form
        grid = New DataGridEx With {.Dock = DockStyle.Fill}
        frm.Controls.Add(grid)
        frm.Show()
        grid.SetDataBinding(t.DefaultView, "")
        grid.Focus()

        cancelKey = Keys.Down
        Assert.True(grid.PreProcessMessage(KeyDown(Keys.Down)))
        Assert.Equal(0, grid.CurrentCell.RowNumber)

        cancelKey = Keys.None
        grid.PreProcessMessage(KeyDown(Keys.Down))
        Assert.Equal(1, grid.CurrentCell.RowNumber)
        Assert.Equal({Keys.Down, Keys.Down}, seenKeys.ToArray())
        frm.Close()
    End Sub

    Private Function KeyDown(ByVal k As Keys) As Message
        Return Message.Create(IntPtr.Zero, &H100, New IntPtr(CInt(k)), IntPtr.Zero)
    End Function
End Class

' The graph window reads the default printer's paper sizes as it opens (frmGraphMain.3.vb:67-92).
' The printer here is CUPS's PDF queue: the scheduler is started and the queue made the default
' where there is none.
Friend Module TestPrinter
    Friend Sub Ready()
        If Run("lpstat", "-d").Contains("PDF") Then Return
        If Not Run("lpstat", "-r").StartsWith("scheduler is running") Then
            Process.Start("cupsd").WaitForExit() ' not through Run: the daemon keeps a redirected pipe open
            For i As Integer = 1 To 50
                If Run("lpstat", "-r").StartsWith("scheduler is running") Then Exit For
                Threading.Thread.Sleep(100)
            Next
        End If
        Run("lpadmin", "-p PDF -v cups-pdf:/ -E -m lsb/usr/cups-pdf/CUPS-PDF_opt.ppd")
        Run("lpoptions", "-d PDF")
    End Sub

    Friend Function Run(ByVal file As String, ByVal args As String) As String
        Dim p As New Process
        p.StartInfo = New ProcessStartInfo(file, args) With {.UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True}
        p.Start()
        Dim out As String = p.StandardOutput.ReadToEnd()
        p.WaitForExit()
        Return out
    End Function
End Module
