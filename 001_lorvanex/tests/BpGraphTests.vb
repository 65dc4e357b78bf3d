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
        BpDataTests.Device(Ymd(today), "07:00:00", 120, 80, 60, 0)
        BpDataTests.Device(Ymd(today), "12:00:00", 130, 85, 65, 0)
        BpDataTests.Device(Ymd(today), "21:00:00", 160, 90, 70, 0)
        BpDataTests.Device(Ymd(today.AddDays(-7)), "07:00:00", 140, 95, 75, 0)
        BpDataTests.Device(Ymd(today.AddYears(-1)), "07:00:00", 150, 95, 75, 0)
        Dim u As New libDefine.sUserData
        u.user_id = user : u.user_name = "bp" : u.memo1 = "" : u.memo2 = "" : u.view_graph = 1
        main = New frmGraphMain
        main.SetUser(u)
        main.Show()
        Application.DoEvents()
        bp = main.GraphPanel1.Controls.OfType(Of frmGraphBP)().First()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        main.Dispose()
    End Sub

    Private Shared Function Ymd(ByVal d As Date) As String
        Return d.ToString("yyyy/MM/dd", Globalization.CultureInfo.InvariantCulture)
    End Function

    ' A click on a button, icon or label, and the repaint that follows it.
    Private Shared Sub Click(ByVal c As Control)
        NewFormTests.ClickOn(c)
        Application.DoEvents()
    End Sub

    ' Clicks opener, whose dialog T is then driven by act and closed if act leaves it open (the
    ' dialog keeps the click waiting until it closes). What act throws is thrown here.
    Private Shared Sub Dialog(Of T As Form)(ByVal opener As Control, ByVal act As Action(Of T))
        Dim failure As Exception = Nothing
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   Dim f As T = Application.OpenForms.OfType(Of T)().FirstOrDefault()
                                   If f Is Nothing Then Return
                                   timer.Stop()
                                   Try
                                       act(f)
                                   Catch ex As Exception
                                       failure = ex
                                   End Try
                                   If f.Visible Then f.Close()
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

    ' Which of the morning, noon and evening colours the control paints ("MNE", "M--" ...).
    Private Shared Function Zones(ByVal c As Control) As String
        Dim colors() As Integer = {Color.MediumTurquoise.ToArgb(), Color.Orange.ToArgb(), Color.BlueViolet.ToArgb()}
        Dim seen As String = "---"
        Using b As New Bitmap(c.Width, c.Height)
            c.DrawToBitmap(b, New Rectangle(0, 0, c.Width, c.Height))
            For x As Integer = 0 To b.Width - 1
                For y As Integer = 0 To b.Height - 1
                    Dim i As Integer = Array.IndexOf(colors, b.GetPixel(x, y).ToArgb())
                    If i >= 0 Then Mid(seen, i + 1, 1) = "MNE"(i)
                Next
            Next
        End Using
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
        Dim seen As Action(Of frmBpListData) = Sub(f) listed = CType(f.bpDataList.DataSource, DataView).Count & " " & f.PanelList.Visible
        Dialog(Label("lblWX" & (today.DayOfWeek + 1)), seen)
        Assert.Equal("3 False", listed)
        Click(bp.btnRange3)
        Dialog(Label("lblYX" & today.Month), seen)
        Assert.Equal(If(today.AddDays(-7).Month = today.Month, 4, 3) & " True", listed)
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
End Class
