Imports System.Drawing
Imports System.Linq
Imports System.Reflection
Imports System.Windows.Forms

' The pedometer view, its settings dialog and the combined BP+NP view, driven through their
' buttons, graph clicks and menus in the graph window of a user with walking days and readings.
Public Class NpGraphTests
    Implements IDisposable

    ' The views open on today: today's day and one a year earlier, each with steps and a reading.
    Private ReadOnly today As Date = Date.Today
    ''' <summary>
    ''' A day in the previous year, which the year view's Previous button and the total page reach.
    ''' </summary>
    Private ReadOnly lastYear As Date = Date.Today.AddYears(-1)
    Private ReadOnly user As Integer
    Private main As frmGraphMain

    Public Sub New()
        TestPrinter.Ready()
        TestUsers.FreshDb()
        appConf.user_set_name1 = "Name" : appConf.user_set_name2 = "Memo 1" : appConf.user_set_name3 = "Memo 2"
        user = TestUsers.NewUser("walker")
        ' Makes the BP readings below belong to this user.
        modBpDB.SetDBuser(user)
        BpDataTests.Device(GraphFormTests.Ymd(today), "07:00:00", 120, 80, 60, 0)
        BpDataTests.Device(GraphFormTests.Ymd(lastYear), "07:00:00", 150, 95, 75, 0)
        Dim conf As New sNPUserConf
        conf.user_id = user
        ' Reading this user's settings first makes NpRegistData store the two days for them.
        GetNpConfigData(conf, New sWalkList)
        ' Today has 4321 steps, with 2000 steps and 500 aerobic steps in hour 8; the day a year
        ' earlier has 8000 steps and no hours.
        NpRegistData(NpDataTests.NpDay(GraphFormTests.Ymd(today), 4321, 1000, 30, 150, 300, 40, 8, 2000, 500))
        NpRegistData(NpDataTests.NpDay(GraphFormTests.Ymd(lastYear), 8000, 3000, 60, 250, 600, 80))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If main IsNot Nothing Then main.Dispose()
    End Sub

    ' The graph window showing view 2 (NP) or 3 (BP+NP), and that view.
    Private Function Open(Of T As Form)(ByVal view As Integer) As T
        ' A test may open the window twice; the earlier one is disposed first so only one graph
        ' window stays open.
        If main IsNot Nothing Then main.Dispose()
        main = GraphFormTests.Window(user, "walker", view)
        Return main.GraphPanel1.Controls.OfType(Of T)().First()
    End Function

    Private Shared Sub Click(ByVal c As Control)
        NewFormTests.ClickOn(c)
    End Sub

    ' A click on bar i of the graph at height y, the hand cursor and position being those the
    ' hover timer leaves.
    Private Shared Sub ClickGraph(ByVal frm As Form, ByVal bars As Integer, ByVal i As Integer, ByVal y As Integer)
        Dim r As Rectangle = GraphFormTests.Field(frm, "targetRect")
        Dim t As Type = frm.GetType()
        ' The centre of bar i: with targetRect at X 162 and width 510, 24 bars and i = 8, X = 162
        ' + CInt(8.5 * 510 / 24) = 162 + 181 = 343.
        t.GetField("mouseX", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(frm, r.X + CInt((i + 0.5) * r.Width / bars))
        ' y is measured from the top of targetRect, so 40 with Y 14 gives 54.
        t.GetField("mouseY", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(frm, r.Y + y)
        Dim graph As Control = frm.Controls.Find("panelGraph", True)(0)
        graph.Cursor = Cursors.Hand
        Click(graph)
    End Sub

    ' The range, its bar count and its step total, as the view holds them.
    Private Shared Function Shown(ByVal np As frmGraphNP) As String
        Dim wl As sWalkList = GraphFormTests.Field(np, "walkListData")
        ' For example "0 24 4321": day range, 24 hour bars, today's steps.
        Return np.pgw.targetRange & " " & np.pgw.graphDataCnt & " " & wl.total_walk
    End Function

    <Fact>
    Public Sub RangeButtonsShowEachRangeWithItsTotals()
        Dim np As frmGraphNP = Open(Of frmGraphNP)(2)
        ' The view opens on the day range, with one bar per hour.
        Assert.Equal("0 24 4321", Shown(np))
        Click(np.btnRange2)
        Assert.Equal("1 7 4321", Shown(np))
        Click(np.btnRange3)
        Assert.Equal("2 " & Date.DaysInMonth(today.Year, today.Month) & " 4321", Shown(np))
        Assert.Equal(7, np.btnRange3.ImageIndex)
        Click(np.btnRange4)
        Assert.Equal("3 12 4321", Shown(np))
        Click(np.btnRange5)
        ' The total page sums both days, 4321 + 8000 = 12321, and its best day is the year-old
        ' one.
        Assert.Equal(12321, CType(GraphFormTests.Field(np, "walkListData"), sWalkList).total_walk)
        Assert.Equal(8000, CType(GraphFormTests.Field(np, "walkBestListData"), sWalkDispGraph())(0).walk)
        Assert.True(np.panelTotal.Visible)
        Assert.False(np.panelGraph.Visible)
    End Sub

    <Fact>
    Public Sub PreviousNextAndLatestStepByTheRange()
        Dim np As frmGraphNP = Open(Of frmGraphNP)(2)
        Click(np.btnRange4)
        ' Pre and Next swap these image indices when the view moves back to the previous year and
        ' again when it returns.
        Assert.Equal({0, 3}, {np.btnPre.ImageIndex, np.btnNext.ImageIndex})
        Click(np.btnPre)
        ' The previous year holds only the 8000-step day.
        Assert.Equal("3 12 8000", Shown(np))
        Assert.Equal(lastYear.Year, np.pgw.curDate.Year)
        Assert.Equal({3, 0}, {np.btnPre.ImageIndex, np.btnNext.ImageIndex})
        ' The menu's next-year item is enabled only while an earlier year is shown.
        Assert.True(main.mnNextY.Enabled)
        Click(np.btnNext)
        Assert.Equal("3 12 4321", Shown(np))
        Click(np.btnPre)
        ' From the previous year, Most recent returns straight to today.
        Click(np.btnMostRecent)
        Assert.Equal(today, np.pgw.curDate)
        Assert.False(main.mnNextY.Enabled)
    End Sub

    ' The date strip is the bottom 14 pixels of the graph: a click there opens the period one
    ' range finer.
    <Fact>
    Public Sub DateStripDrillsDownToTheClickedPeriod()
        Dim np As frmGraphNP = Open(Of frmGraphNP)(2)
        ' Collects any message box; a click on the date strip must drill down without showing one.
        Dim boxes As List(Of String) = TestDialogs.CloseMessageBoxes()
        Click(np.btnRange4)
        ' An offset of Height - 13 from the rect's top lands inside the bottom 14-pixel date
        ' strip.
        Dim strip As Integer = CType(GraphFormTests.Field(np, "targetRect"), Rectangle).Height - 13
        ' Bar today.Month - 1 of 12 is this month; the month range then starts on its first day.
        ClickGraph(np, 12, today.Month - 1, strip)
        Assert.Equal("2 " & Date.DaysInMonth(today.Year, today.Month) & " 4321", Shown(np))
        Assert.Equal(New Date(today.Year, today.Month, 1), np.pgw.curDate)
        ClickGraph(np, np.pgw.graphDataCnt, today.Day - 1, strip)
        Assert.Equal("1 7 4321", Shown(np))
        ' Indexing by DayOfWeek (Sunday 0) finds today's bar, so this user's week starts on
        ' Sunday.
        ClickGraph(np, 7, today.DayOfWeek, strip)
        Assert.Equal({0, 4321}, {np.pgw.targetRange, CType(GraphFormTests.Field(np, "walkListData"), sWalkList).walk})
        Assert.Equal(today, np.pgw.curDate)
        Assert.Empty(boxes)
    End Sub

    ' Opened after the combined view, whose graph has other bounds: the day's hours, then the
    ' week's days.
    <Fact>
    Public Sub ClickOnABarShowsItsValue()
        Open(Of frmCombBpNp)(3)
        Click(main.btnAppIcon3)
        Dim np As frmGraphNP = main.GraphPanel1.Controls.OfType(Of frmGraphNP)().First()
        ' The bounds left by the combined view, which the x arithmetic in ClickGraph depends on.
        Assert.Equal(New Rectangle(162, 14, 510, 116), GraphFormTests.Field(np, "targetRect"))
        ' Exactly two boxes are expected: one for each bar click below.
        Dim boxes As List(Of String) = TestDialogs.CloseMessageBoxes(2)
        ' Bar 8 of 24 at y 40, clear of the date strip, is hour 8 with its 2000 steps.
        ClickGraph(np, 24, 8, 40)
        Click(np.btnRange2)
        ClickGraph(np, 7, today.DayOfWeek, 40)
        Assert.Equal(2, boxes.Count)
        Assert.Contains("8 AM - 9 AM" & vbCr & vbCr & "Steps: 2,000", boxes(0))
        Assert.Contains("Steps: 4,321", boxes(1))
        ' Clicking a bar outside the strip shows its value and leaves the week range in place.
        Assert.Equal(1, np.pgw.targetRange)
    End Sub

    ' The settings dialog opens on the saved start page (not the page last shown), keeps its
    ' fields in their limits, saves, and the graph takes the targets and week start at once and
    ' the start page at the next opening.
    <Fact>
    Public Sub SettingsAreCheckedSavedAndApplied()
        Dim db As New libDB
        db.openDB()
        ' The saved start page (period 3, type 2) differs from the last-shown one (period 0), so
        ' the radio buttons show which one the dialog opens on.
        db.execute("update PersonalConfNP set STRIDE = ?, PED_START_PERIOD = ?, PED_START_TYPE = ?, PED_LAST_PERIOD = ? where USER_ID = ?", 700, 3, 2, 0, user)
        db.closeDB()
        Dim np As frmGraphNP = Open(Of frmGraphNP)(2)
        Dim seen As String = "", typed As New KeyPressEventArgs("x"c)
        ' PerformClick on the menu returns only once the dialog closes, so the dialog is driven
        ' from this timer's ticks.
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               Dim dlg As frmNpConfig = Application.OpenForms.OfType(Of frmNpConfig)().FirstOrDefault()
                               If dlg Is Nothing Then Return
                               If Not dlg.Visible Then Return
                               ' Stopped on the first tick that finds the dialog shown, so the
                               ' steps run once.
                               t.Stop()
                               seen = dlg.radioRange4.Checked & " " & dlg.radioGraph3.Checked
                               GetType(Control).GetMethod("OnKeyPress", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(dlg.txtSteps, New Object() {typed})
                               dlg.txtSteps.Text = "150000"
                               ' Leaving the field clamps 150000 to 99999; the distance label
                               ' follows the steps: 99999 gives 110.48, 8000 gives 8.84.
                               GetType(Control).GetMethod("OnLeave", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(dlg.txtSteps, New Object() {EventArgs.Empty})
                               seen &= " " & dlg.txtSteps.Text & " " & dlg.lblDistance.Text
                               dlg.txtSteps.Text = "8000"
                               dlg.txtAerobicSteps.Text = "9000"
                               ' Leaving each field clamps aerobic steps 9000 to the 8000 steps
                               ' and fat 250 to 199.9.
                               dlg.txtBurnedFat.Text = "250"
                               For Each box As TextBox In {dlg.txtSteps, dlg.txtAerobicSteps, dlg.txtBurnedFat}
                                   GetType(Control).GetMethod("OnLeave", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(box, New Object() {EventArgs.Empty})
                               Next
                               seen &= " " & dlg.txtAerobicSteps.Text & " " & dlg.txtBurnedFat.Text & " " & dlg.lblDistance.Text
                               dlg.radioRange3.Checked = True
                               dlg.radioGraph2.Checked = True
                               ' Month start page, second graph, and the week starting on the
                               ' second choice; they are saved as start_range 2, start_graph 1 and
                               ' start_dayweek 1.
                               dlg.radioWeek2.Checked = True
                               dlg.btnOK.PerformClick()
                           End Sub
        t.Start()
        main.mnOpNp1.PerformClick()

        Assert.True(typed.Handled)
        Assert.Equal("True True 99999 110.48 8000 199.9 8.84", seen)
        Dim conf As New sNPUserConf
        conf.user_id = user
        GetUserConf(conf)
        ' Distance 8.84 and fat 199.9 are stored as 884 and 1999.
        Assert.Equal({8000, 8000, 884, 1999, 2, 1, 1}, {conf.target_walk, conf.target_swalk, conf.target_distance, conf.target_fatburn, conf.start_range, conf.start_graph, conf.start_dayweek})
        Assert.Equal(8000, CType(GraphFormTests.Field(np, "walkListData"), sWalkList).target_walk)
        ' The open graph takes the new target and week start without being reopened.
        Assert.Equal(1, np.pgw.start_dayweek)

        np = Open(Of frmGraphNP)(2)
        ' Only a new window opens on the saved start page and graph.
        Assert.Equal({2, 1}, {np.pgw.targetRange, np.pgw.targetGraph})
    End Sub

    ' The pedometer's page and graph, stored as the window closes, are its "last viewed" start; a
    ' session in the BP view, which never showed the pedometer, leaves them.
    <Fact>
    Public Sub LastViewedPageOutlivesASessionInTheBpView()
        Dim conf As New sNPUserConf
        conf.user_id = user
        Dim closeWindow As Action = Sub()
                                        main.Close()
                                        ' Closing the graph window leaves exactly one user list
                                        ' open, which is closed before the settings are reread.
                                        Application.OpenForms.OfType(Of frmUserManagement)().Single().Close()
                                        GetUserConf(conf)
                                    End Sub
        Dim np As frmGraphNP = Open(Of frmGraphNP)(2)
        Click(np.btnRange4)
        ' Year range (3) and fourth graph (3), which closing the window stores as the last-viewed
        ' page.
        Click(np.btnGraph4)
        closeWindow()
        Assert.Equal({3, 3}, {conf.last_range, conf.last_graph})
        Open(Of frmGraphBP)(1)
        closeWindow()
        ' The BP session never showed the pedometer, so the stored values stay 3 and 3.
        Assert.Equal({3, 3}, {conf.last_range, conf.last_graph})
    End Sub

    Private Shared Function CurDate(ByVal bi As frmCombBpNp) As Date
        ' The combined view's current date, read from its private BP work state.
        Return CType(GraphFormTests.Field(bi, "bppgw"), sBpPgWork).bpcurDate
    End Function

    <Fact>
    Public Sub CombinedViewRangeButtonsAndNavigation()
        Dim bi As frmCombBpNp = Open(Of frmCombBpNp)(3)
        Click(bi.btnRange2)
        ' Month range: the bar at today.Day - 1 holds today's reading 120 and its 4321 steps.
        Assert.Equal("0:120 ih0 steps4321", GraphFormTests.Combined(bi, today.Day - 1))
        Assert.Equal({0, 2, 0, 3}, {bi.btnRange1.ImageIndex, bi.btnRange2.ImageIndex, bi.btnPre.ImageIndex, bi.btnNext.ImageIndex})
        Click(bi.btnPre)
        Assert.Equal(today.AddMonths(-1).Month, CurDate(bi).Month)
        ' One month back, Next's image index changes from 3 to 0.
        Assert.Equal(0, bi.btnNext.ImageIndex)
        Click(bi.btnMost)
        Assert.Equal(today, CurDate(bi))

        Click(bi.btnRange3)
        bi.ComboBox1.SelectedItem = lastYear.Year
        ' Choosing last year in the year combo moves the view there: bar lastYear.Month - 1 holds
        ' the 150 reading and the 8000 steps.
        Assert.Equal("0:150 ih0 steps8000", GraphFormTests.Combined(bi, lastYear.Month - 1))
        Assert.Equal(lastYear.Year, CurDate(bi).Year)
        ' The month combo keeps today's month through the year change.
        Assert.Equal(today.Month, bi.ComboBox2.SelectedItem)
        Click(bi.btnNext)
        ' Next returns to this year, and the year combo follows.
        Assert.Equal({today.Year, today.Year}, {CurDate(bi).Year, bi.ComboBox1.SelectedItem})

        Click(bi.Label7)
        ' Label7 and Label8 change image index together when Label7 is clicked.
        Assert.Equal({1, 0}, {bi.Label7.ImageIndex, bi.Label8.ImageIndex})
        Assert.Equal(0, GraphFormTests.Field(bi, "BiGraphTimeZoneFlg"))
    End Sub

End Class
