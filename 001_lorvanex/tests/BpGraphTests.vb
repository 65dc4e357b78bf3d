Imports System.Drawing
Imports System.Linq
Imports System.Windows.Forms

' The blood-pressure view of the graph window, driven through its buttons, labels and dialogs as a
' user drives them, for a user with readings this morning, at noon and this evening, one a week
' ago and one a year ago. The tests work in US formats (12-hour clock, M/d/yyyy).
Public Class BpGraphTests
    Implements IDisposable

    Private ReadOnly today As Date = Date.Today
    Private ReadOnly user As Integer
    Private ReadOnly main As frmGraphMain
    Private ReadOnly bp As frmGraphBP

    Public Sub New()
        TestPrinter.Ready()
        TestUsers.FreshDb()
        appConf.user_set_name1 = "Name" : appConf.user_set_name2 = "Memo 1" : appConf.user_set_name3 = "Memo 2"
        user = TestUsers.NewUser("bp")
        modBpDB.SetDBuser(user)
        BpDataTests.Device(GraphFormTests.Ymd(today), "07:00:00", 120, 80, 60, 0)
        BpDataTests.Device(GraphFormTests.Ymd(today), "12:00:00", 130, 85, 65, 0)
        BpDataTests.Device(GraphFormTests.Ymd(today), "21:00:00", 160, 90, 70, 0)
        BpDataTests.Device(GraphFormTests.Ymd(today.AddDays(-7)), "07:00:00", 140, 95, 75, 0)
        BpDataTests.Device(GraphFormTests.Ymd(today.AddYears(-1)), "07:00:00", 150, 95, 75, 0)
        main = GraphFormTests.Window(user, "bp", 1)
        bp = main.GraphPanel1.Controls.OfType(Of frmGraphBP)().First()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        main.Dispose()
    End Sub

    ' A click on a button, icon or label, and the repaint that follows it.
    Private Shared Sub Click(ByVal c As Control)
        Press(c, New Point(c.Width \ 2, c.Height \ 2))
        Application.DoEvents()
    End Sub

    ' The left button pressed and let go at p on c: MouseDown, Click and MouseUp, in WinForms' order.
    Private Shared Sub Press(ByVal c As Control, ByVal p As Point)
        Dim e As New MouseEventArgs(MouseButtons.Left, 1, p.X, p.Y, 0)
        Raise(c, "OnMouseDown", e)
        Raise(c, "OnClick", EventArgs.Empty)
        Raise(c, "OnMouseUp", e)
    End Sub

    ' A press in the middle of the grid's cell at row, col.
    Private Shared Sub PressCell(ByVal g As DataGrid, ByVal row As Integer, ByVal col As Integer)
        Dim cell As Rectangle = g.GetCellBounds(row, col)
        Press(g, New Point(cell.X + cell.Width \ 2, cell.Y + cell.Height \ 2))
    End Sub

    Private Shared Sub Raise(ByVal c As Control, ByVal handler As String, ByVal e As Object)
        GetType(Control).GetMethod(handler, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, New Object() {e})
    End Sub

    ' Clicks opener, whose dialog T is then driven by act and closed if act leaves it open (the
    ' dialog keeps the click waiting until it closes). What act throws is thrown here.
    Friend Shared Sub Dialog(Of T As Form)(ByVal opener As Control, ByVal act As Action(Of T))
        Dim failure As Exception = Nothing
        Dim dlg As T = Nothing
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   dlg = Application.OpenForms.OfType(Of T)().FirstOrDefault()
                                   If dlg Is Nothing Then Return
                                   timer.Stop()
                                   Try
                                       act(dlg)
                                   Catch ex As Exception
                                       failure = ex
                                   End Try
                                   If dlg.Visible Then dlg.Close()
                               End Sub
        timer.Start()
        Click(opener)
        timer.Dispose()
        If failure IsNot Nothing Then Throw New Exception("in " & GetType(T).Name, failure)
    End Sub

    Private Function Label(ByVal name As String) As Control
        Return bp.Controls.Find(name, True)(0)
    End Function

    Private Function Shown() As Date
        Dim pgw As New sBpPgWork
        bp.SetBpPgWork(pgw)
        Return pgw.bpcurDate
    End Function

    ' Which of the morning, noon and evening colours the control paints ("MNE", "M--" ...), in all
    ' its rows or in rows top to bottom.
    Friend Shared Function Zones(ByVal c As Control, Optional ByVal top As Integer = 0, Optional ByVal bottom As Integer = -1) As String
        Dim colors() As Integer = {Color.MediumTurquoise.ToArgb(), Color.Orange.ToArgb(), Color.BlueViolet.ToArgb()}
        Dim seen As String = "---"
        Dim b As New Bitmap(c.Width, c.Height)
        c.DrawToBitmap(b, New Rectangle(0, 0, c.Width, c.Height))
        If bottom < 0 Then bottom = b.Height - 1
        For x As Integer = 0 To b.Width - 1
            For y As Integer = top To bottom
                Dim i As Integer = Array.IndexOf(colors, b.GetPixel(x, y).ToArgb())
                If i >= 0 Then Mid(seen, i + 1, 1) = "MNE"(i)
            Next
        Next
        b.Dispose()
        Return seen
    End Function

    <Fact>
    Public Sub PreviousNextAndLatestMoveTheWeek()
        Click(bp.btnPre)
        Assert.Equal(today.AddDays(-7), Shown())
        Click(bp.btnNext)
        Assert.Equal(today, Shown())
        Click(bp.btnPre)
        Click(bp.btnPre)
        Assert.Equal(today.AddDays(-14), Shown())
        Click(bp.btnMost)
        Assert.Equal(today, Shown())
    End Sub

    ' Label1 all, Label2 morning, Label4 evening.
    <Fact>
    Public Sub TimeZoneButtonsDrawOnlyTheirReadings()
        Assert.Equal("MNE", Zones(bp.PictureBoxScale))
        Click(bp.Label2)
        Assert.Equal("M--", Zones(bp.PictureBoxScale))
        Click(bp.Label4)
        Assert.Equal("--E", Zones(bp.PictureBoxScale))
        Click(bp.Label1)
        Assert.Equal("MNE", Zones(bp.PictureBoxScale))
    End Sub

    ' A day of the week opens that day's readings; a month of the year opens the month's, with
    ' its statistics.
    <Fact>
    Public Sub DateLabelOpensTheListOfItsDayOrMonth()
        Dim listed As String = ""
        Dim seen As Action(Of frmBpListData) = Sub(f)
                                                   Dim v As DataView = f.bpDataList.DataSource
                                                   listed = v.Count & " " & f.PanelList.Visible & " " & v(v.Count - 1)(1)
                                               End Sub
        Dialog(Label("lblWX" & (today.DayOfWeek + 1)), seen)
        Assert.Equal("3 False 9:00 PM", listed)
        Click(bp.btnRange3)
        Dialog(Label("lblYX" & today.Month), seen)
        Assert.Equal(If(today.AddDays(-7).Month = today.Month, 4, 3) & " True 9:00 PM", listed)
    End Sub

    ' The comment saved from a day's list marks that day in the week, and its mark opens it again.
    <Fact>
    Public Sub CommentLabelOpensTheDaysComment()
        Dim col As Integer = today.DayOfWeek + 1
        Dialog(Of frmBpListData)(Label("lblWX" & col), Sub(f)
                                                           f.txtComment.Text = "Walked far"
                                                           NewFormTests.ClickOn(f.lblSave)
                                                       End Sub)
        Dim marks As String = String.Join("", Enumerable.Range(1, 7).Select(Function(i) If(Label("lbl_CMT_W" & i).Visible, "C", "-")))
        Assert.Equal(New String("-"c, col - 1) & "C" & New String("-"c, 7 - col), marks)
        Dim text As String = ""
        Dialog(Of frmBpListData)(Label("lbl_CMT_W" & col), Sub(f) text = f.txtComment.Text)
        Assert.Equal("Walked far", text)
    End Sub

    ' A value typed into a cell of the manual entry grid: the cursor goes to the cell and the value
    ' into its row, which runs the form's checks; the key press re-enables Save.
    Private Shared Sub Enter(ByVal f As frmBpEditData, ByVal row As Integer, ByVal col As Integer, ByVal value As Object)
        f.bpDataList.CurrentCell = New DataGridCell(row, col)
        CType(f.bpDataList.DataSource, DataView)(row)(col) = value
        f.bpDataList.PreProcessMessage(Message.Create(IntPtr.Zero, &H100, New IntPtr(CInt(Keys.Home)), IntPtr.Zero))
    End Sub

    ' A click on the AM/PM cell of the row, a click on the drop-down it shows, and a click on the
    ' line of the list that opens (Mono's list box, which the drop-down keeps in listbox_ctrl,
    ' takes the line under the mouse as the button comes up).
    Private Shared Sub Choose(ByVal f As frmBpEditData, ByVal row As Integer, ByVal line As Integer)
        PressCell(f.bpDataList, row, 2)
        Dim combo As ComboBox = f.bpDataList.Controls.OfType(Of ComboBox)().Single()
        Press(combo, New Point(combo.Width - 5, combo.Height \ 2))
        Assert.Equal({GetResourceString("BpStrAM"), GetResourceString("BpStrPM")}, combo.Items.Cast(Of Object)().Select(Function(i) combo.GetItemText(i)).ToArray())
        Dim list As Control = GetType(ComboBox).GetField("listbox_ctrl", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(combo)
        Assert.True(list.Visible)
        Raise(list, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 5, combo.ItemHeight * line + combo.ItemHeight \ 2 + 1, 0))
    End Sub

    ' Keys typed into the grid's cell being edited, as Mono hands them on: each key to the cell's
    ' box, and where the box does not take the key first, the key and then its character to the
    ' box's window (Tab is typed as vbTab).
    Private Shared Sub Type(ByVal f As frmBpEditData, ByVal text As String)
        For Each ch As Char In text
            Dim col As DataGridColumnStyle = f.bpDataList.TableStyles(0).GridColumnStyles(f.bpDataList.CurrentCell.ColumnNumber)
            Dim box As Control
            If TypeOf col Is DataGridComboBoxColumn Then
                box = f.bpDataList.Controls.OfType(Of ComboBox)().Single()
            Else
                box = CType(col, DataGridTextBoxColumn).TextBox
            End If
            Dim key As Integer = AscW(ch)
            If ch = "/"c Then key = Keys.OemQuestion
            If ch = ":"c Then key = Keys.OemSemicolon
            Dim down As Message = Message.Create(box.Handle, &H100, New IntPtr(key), IntPtr.Zero)
            If Not box.PreProcessMessage(down) Then
                Raise(box, "WndProc", down)
                Dim typed As Message = Message.Create(box.Handle, &H102, New IntPtr(AscW(ch)), IntPtr.Zero)
                If Not box.PreProcessMessage(typed) Then Raise(box, "WndProc", typed)
            End If
            Application.DoEvents()
        Next
    End Sub

    ' The row of the grid that holds the reading typed in by hand.
    Private Shared Function ManualRow(ByVal f As frmBpEditData) As Integer
        Dim v As DataView = f.bpDataList.DataSource
        Return Enumerable.Range(0, v.Count).First(Function(i) CInt(v(i)(8)) = 1 And CInt(v(i)(7)) <> 0)
    End Function

    ' The readings typed in by hand, as stored: "date time systolic/diastolic/pulse", split by ", ".
    Private Shared Function Stored() As String
        Dim db As New libDB
        Dim rs As Object
        Dim s As String = ""
        db.openDB()
        rs = db.query("SELECT * FROM BPData WHERE INPUT_TYPE = 1")
        While Not db.nextDB(rs)
            If s <> "" Then s &= ", "
            s &= GraphFormTests.Ymd(CDate(db.result(rs, "MEASURE_DATE"))) & " " & CDate(db.result(rs, "MEASURE_TIME")).ToString("HH:mm") & " " & db.result(rs, "MAXBP") & "/" & db.result(rs, "MINBP") & "/" & db.result(rs, "PULSE")
        End While
        db.closeDB()
        Return s
    End Function

    ' From the week view: a reading typed on the new-row line at 7:30 PM, then its systolic
    ' changed, then its date cleared; each saved with Save.
    <Fact>
    Public Sub ManualEntryAddsEditsAndDeletesAReading()
        Dim saved As New List(Of String)
        Dialog(Of frmBpEditData)(bp.Label9, Sub(f)
                                                Dim row As Integer = CType(f.bpDataList.DataSource, DataView).Count - 1
                                                Enter(f, row, 0, LocalDateFormat(GraphFormTests.Ymd(today), "YMD"))
                                                Enter(f, row, 1, "7:30")
                                                Choose(f, row, 1)
                                                Enter(f, row, 3, "125")
                                                Enter(f, row, 4, "82")
                                                Enter(f, row, 5, "66")
                                                NewFormTests.ClickOn(f.Label3)
                                                saved.Add(Stored())
                                                Enter(f, ManualRow(f), 3, "128")
                                                NewFormTests.ClickOn(f.Label3)
                                                saved.Add(Stored())
                                                Enter(f, ManualRow(f), 0, "")
                                                NewFormTests.ClickOn(f.Label3)
                                                saved.Add(Stored())
                                                NewFormTests.ClickOn(f.Label2)
                                            End Sub)
        Dim d As String = GraphFormTests.Ymd(today)
        Assert.Equal({d & " 19:30 125/82/66", d & " 19:30 128/82/66", ""}, saved.ToArray())
    End Sub

    ' In an empty week, two readings typed and saved; AM/PM of the second chosen with the mouse
    ' and saved at once; then the first deleted (its date cleared) and saved. The rows read again
    ' show no drop-down or box of old values over them.
    <Fact>
    Public Sub ManualEntryShowsTheStoredRowsAfterASave()
        Dim first As Date = today.AddDays(-14 - today.DayOfWeek)
        Dim stale As String = Nothing
        Click(bp.btnPre)
        Click(bp.btnPre)
        Dialog(Of frmBpEditData)(bp.Label9, Sub(f)
                                                Type(f, LocalDateFormat(GraphFormTests.Ymd(first), "YMD") & vbTab & "6:00" & vbTab & vbTab & "120" & vbTab & "80" & vbTab & "60")
                                                Click(f.Label3)
                                                Type(f, LocalDateFormat(GraphFormTests.Ymd(first.AddDays(1)), "YMD") & vbTab & "8:00" & vbTab & vbTab & "130" & vbTab & "85" & vbTab & "65")
                                                Click(f.Label3)
                                                Choose(f, 1, 1)
                                                Click(f.Label3)
                                                PressCell(f.bpDataList, 0, 0)
                                                Type(f, vbBack)
                                                Click(f.Label3)
                                                stale = UserManagementTests.StaleEdits(f.bpDataList)
                                                Click(f.Label2)
                                            End Sub)
        Assert.Equal(GraphFormTests.Ymd(first.AddDays(1)) & " 20:00 130/85/65", Stored())
        Assert.Equal("", stale)
    End Sub

    ' Two readings typed from the keyboard on the new-row line of the week's first day and of its
    ' third, each saved, then the first one's pulse changed and saved: each keeps its own date.
    <Fact>
    Public Sub ManualEntryKeepsTheDateOfEachReading()
        Dim first As Date = today.AddDays(-today.DayOfWeek)
        Dialog(Of frmBpEditData)(bp.Label9, Sub(f)
                                                Type(f, LocalDateFormat(GraphFormTests.Ymd(first), "YMD") & vbTab & "6:00" & vbTab & vbTab & "145" & vbTab & "95" & vbTab & "72")
                                                Click(f.Label3)
                                                Type(f, LocalDateFormat(GraphFormTests.Ymd(first.AddDays(2)), "YMD") & vbTab & "8:00" & vbTab & vbTab & "130" & vbTab & "85" & vbTab & "70")
                                                Click(f.Label3)
                                                PressCell(f.bpDataList, ManualRow(f), 5)
                                                Type(f, "75" & vbTab)
                                                Click(f.Label3)
                                                Click(f.Label2)
                                            End Sub)
        Assert.Equal(GraphFormTests.Ymd(first) & " 06:00 145/95/75, " & GraphFormTests.Ymd(first.AddDays(2)) & " 08:00 130/85/70", Stored())
    End Sub

    ' Refused with a message (the count of messages so far before the cell's value): a year before
    ' 2006 and an hour over 12 in 12-hour mode (the cell stays empty), a diastolic over the systolic
    ' (it takes the systolic). Clamped silently: a systolic over 300, and text, which becomes 40.
    <Fact>
    Public Sub ManualEntryChecksAndClampsTheValues()
        Dim results As New List(Of String)
        Dialog(Of frmBpEditData)(bp.Label9, Sub(f)
                                                Dim v As DataView = f.bpDataList.DataSource
                                                Dim row As Integer = v.Count - 1
                                                Dim boxes As List(Of String) = TestDialogs.CloseMessageBoxes(3)
                                                For Each e As Object() In {New Object() {0, "1/5/2005"}, New Object() {1, "13:00"}, New Object() {3, "350"}, _
                                                                           New Object() {3, "abc"}, New Object() {3, "120"}, New Object() {4, "130"}}
                                                    Enter(f, row, e(0), e(1))
                                                    Application.DoEvents()
                                                    results.Add(boxes.Count & ":" & v(row)(e(0)))
                                                Next
                                            End Sub)
        Assert.Equal({"1:", "2:", "2:300", "2:40", "2:120", "3:120"}, results.ToArray())
    End Sub

    ' In a week whose list scrolls (22 readings), a reading typed and saved: a click on a row of the
    ' rows read again makes it the current row.
    <Fact>
    Public Sub ManualEntryInAWeekThatScrollsAnswersAClickAfterASave()
        Dim first As Date = today.AddDays(-7 - today.AddDays(-7).DayOfWeek)
        For i As Integer = 0 To 20
            BpDataTests.Device(GraphFormTests.Ymd(first.AddDays(i \ 3)), (6 + i Mod 3 * 6).ToString("00") & ":00:00", 120 + i, 80, 60, 0)
        Next
        Dim target As Integer, clicked As Integer
        Click(bp.btnPre)
        Dialog(Of frmBpEditData)(bp.Label9, Sub(f)
                                                Type(f, LocalDateFormat(GraphFormTests.Ymd(first.AddDays(5)), "YMD") & vbTab & "9:05" & vbTab & vbTab & "127" & vbTab & "83" & vbTab & "64")
                                                Click(f.Label3)
                                                target = CType(f.bpDataList.DataSource, DataView).Count - 3
                                                PressCell(f.bpDataList, target, 3)
                                                clicked = f.bpDataList.CurrentCell.RowNumber
                                                Click(f.Label2)
                                            End Sub)
        Assert.Equal(target, clicked)
    End Sub

    ' Down in the empty new-row line, the grid's last row, is taken and leaves the cursor there.
    <Fact>
    Public Sub ManualEntryDownOnTheLastRowStays()
        Dim last As Integer, handled As Boolean
        Dim before, after As DataGridCell
        Dialog(Of frmBpEditData)(bp.Label9, Sub(f)
                                                last = CType(f.bpDataList.DataSource, DataView).Count - 1
                                                before = f.bpDataList.CurrentCell
                                                handled = f.bpDataList.PreProcessMessage(Message.Create(IntPtr.Zero, &H100, New IntPtr(CInt(Keys.Down)), IntPtr.Zero))
                                                after = f.bpDataList.CurrentCell
                                            End Sub)
        Assert.Equal(last, before.RowNumber)
        Assert.True(handled)
        Assert.Equal(before, after)
    End Sub

    ' The period dialog that opener opens, set to start at from (up to today) and confirmed.
    Private Shared Sub Search(ByVal opener As Control, ByVal from As Date)
        Dialog(Of frmBpDateSearch)(opener, Sub(f)
                                               f.cmbFromYear.SelectedItem = from.Year
                                               f.cmbFromMonth.SelectedItem = from.Month
                                               f.cmbFromDay.SelectedItem = from.Day
                                               f.btnOK.PerformClick()
                                           End Sub)
    End Sub

    ' The search button asks for a period (here from a week ago to today) and lists its readings;
    ' the row of the list's cursor is selected.
    <Fact>
    Public Sub DateSearchListsTheReadingsOfThePeriod()
        Dim from As Date = today.AddDays(-7)
        Search(bp.btnRange5, from)
        Assert.True(bp.PanelIchiran.Visible)
        Assert.Equal(4, CType(bp.bpDataList.DataSource, DataView).Count)
        Assert.Equal(GetResourceString("BpIchiran") & " " & LocalDateFormat(GraphFormTests.Ymd(from), "YMD") & " - " & LocalDateFormat(GraphFormTests.Ymd(today), "YMD"), bp.lblMessage.Text)
        Assert.Equal("9:00 PM", CType(bp.bpDataList.DataSource, DataView)(3)(1))
        bp.bpDataList.CurrentCell = New DataGridCell(2, 1)
        Assert.Equal({False, False, True, False}, Enumerable.Range(0, 4).Select(Function(i) bp.bpDataList.IsSelected(i)).ToArray())
    End Sub

    ' A second search from the bar above the list (today only) lists its rows from the top: a click on
    ' the second row highlights it, and Down, typed into the cell's box, highlights the third instead.
    <Fact>
    Public Sub ASecondDateSearchAnswersClicksAndKeys()
        Dim g As DataGridEx = bp.bpDataList
        Dim highlighted As Func(Of String) = Function() g.CurrentCell.RowNumber & " " & String.Join("", Enumerable.Range(0, 3).Select(Function(i) If(g.IsSelected(i), "X", "-")))
        Dim seen As New List(Of String)
        Dialog(Of frmBpDateSearch)(bp.btnRange5, Sub(f) f.btnOK.PerformClick())
        Search(bp.Label10, today)
        Assert.Equal(3, CType(g.DataSource, DataView).Count)
        PressCell(g, 1, 1)
        seen.Add(highlighted())
        Dim box As Control = g.Controls.OfType(Of DataGridTextBox)().First(Function(t) t.Visible)
        Dim down As Message = Message.Create(box.Handle, &H100, New IntPtr(CInt(Keys.Down)), IntPtr.Zero)
        If Not box.PreProcessMessage(down) Then Raise(box, "WndProc", down)
        seen.Add(highlighted())
        Assert.Equal({"1 -X-", "2 --X"}, seen.ToArray())
    End Sub

    ' The bar above a searched list opens the period dialog again; while it shows its disabled
    ' image (3) it does nothing.
    <Fact>
    Public Sub DateSearchBarOpensThePeriodDialog()
        Dim opened As Integer = 0
        Dialog(Of frmBpDateSearch)(bp.btnRange5, Sub(f) f.btnOK.PerformClick())
        Assert.True(bp.Label10.Visible)
        Dialog(Of frmBpDateSearch)(bp.Label10, Sub(f) opened += 1)
        bp.Label10.ImageIndex = 3
        Dialog(Of frmBpDateSearch)(bp.Label10, Sub(f) opened += 1)
        Assert.Equal(1, opened)
    End Sub

    ' A systolic target set in the settings widens the graph's scale to it (from 180 at the top).
    <Fact>
    Public Sub SettingsAreAppliedToTheGraph()
        Assert.Equal("180", bp.lblBPY1.Text)
        Dialog(Of frmBpConfig)(main.btnIcon3, Sub(f)
                                                  f.txtTargetSys.Text = "200"
                                                  f.btnOK.PerformClick()
                                              End Sub)
        Assert.Equal("205", bp.lblBPY1.Text)
    End Sub

    ' The sixth toolbar box opens the application panel, whose icons switch to the combined view,
    ' back to the BP view and to the pedometer; its first icon closes the window for the user list,
    ' and the window opens on the pedometer next time.
    <Fact>
    Public Sub ViewsSwitchAndReturnToTheUserList()
        Dim views As New List(Of String)
        Dim shown As Func(Of String) = Function() String.Join("", main.GraphPanel1.Controls.Cast(Of Form)().Select(Function(c) If(c.Visible, "1", "0")))
        For Each icon As Control In {main.btnAppIcon4, main.btnAppIcon2, main.btnAppIcon3}
            Click(main.btnIcon6)
            Assert.True(icon.Visible)
            Click(icon)
            views.Add(shown())
        Next
        Assert.Equal({"001", "100", "010"}, views.ToArray())
        Click(main.btnIcon6)
        Assert.True(main.btnAppIcon1.Visible)
        Click(main.btnAppIcon1)
        Dim list As Form = Application.OpenForms.OfType(Of frmUserManagement)().Single()
        list.Close()
        Dim db As New libDB
        db.openDB()
        Assert.Equal(1, db.get_count("SELECT * FROM PersonalInfo WHERE USER_ID = ? AND FIRST_VIEW_GRAPH = 2", user))
        db.closeDB()
    End Sub

    ' The morning/evening comparison of the week: each time of day's averages, the morning minus
    ' evening systolic and their mean, and a bar for each time of day.
    <Fact>
    Public Sub ComparisonShowsTheAveragesOfEachTimeOfDay()
        Click(bp.Label7)
        Dim table As String = String.Join(" ", {"M", "D", "E"}.Select(Function(z) bp.Controls.Find("lbl_ME_" & z & "_MAXBP", True)(0).Text & "/" & _
                                                                            bp.Controls.Find("lbl_ME_" & z & "_MINBP", True)(0).Text & "/" & bp.Controls.Find("lbl_ME_" & z & "_PULSE", True)(0).Text))
        Assert.Equal("120/80/60 130/85/65 160/90/70 -40 140", table & " " & bp.lbl_ME_GAP.Text & " " & bp.lbl_ME_AVG.Text)
        Assert.Equal("MNE", Zones(bp.PictureBox_MESa_Scale))
    End Sub

    ' The systolic frequency chart counts the readings of the chosen time of day, as the diastolic
    ' and pulse charts do: one evening reading in the 160-169 bar.
    <Fact>
    Public Sub SystolicFrequencyChartDrawsTheChosenTimeOfDay()
        Click(bp.Label8)
        Click(bp.Label4)
        Assert.Equal("--E", Zones(bp.PictureBoxMaxBPScale))
        Assert.Equal("10", bp.lbl_hb_MaxBPY2.Text)
    End Sub
End Class
