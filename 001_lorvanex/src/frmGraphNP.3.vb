' Steps the graph form's current date backward or forward by the display range, and reloads and
' repaints the graph. The shared pgw object holds the range, current date, data start and end
' dates and the week start day, and every method here reads or writes it. Each move calls a Check
' function first, then changes the date, then calls RefreshGraph, and then updates the range
' message and the parent form's menu state. The bar paint handlers pass a fixed bar index to
' DispBar.
Imports System.IO.Ports

Partial Public Class frmGraphNP
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each group of three panels draws the bar whose zero-based index is one less than the panel's
    ''' last digit, so panels ending in 3 draw bar 2.
    ''' </summary>
    Private Sub graphBarBG3_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles grphBarBG23.Paint, grphBarBG33.Paint, grphBarBG13.Paint
        Me.DispBar(e.Graphics, 2)
    End Sub

    Private Sub graphBarBG4_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles grphBarBG34.Paint, grphBarBG24.Paint, grphBarBG14.Paint
        Me.DispBar(e.Graphics, 3)
    End Sub

    Private Sub graphBarBG5_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles grphBarBG25.Paint, grphBarBG35.Paint, grphBarBG15.Paint
        Me.DispBar(e.Graphics, 4)

    End Sub

    Private Sub graphBarBG6_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles grphBarBG26.Paint, grphBarBG36.Paint, grphBarBG16.Paint
        Me.DispBar(e.Graphics, 5)
    End Sub

    Public Sub MoveNextPoint()
        ' The move happens only when the check returns 1; otherwise nothing changes, including the
        ' menu state.
        If CheckNextPoint() = 1 Then
            AddNextPoint()
            setRangeMessage()
            CType(ParentForm, frmGraphMain).MenuPreNextEnableCheck()
        End If
    End Sub
    Public Sub MovePreviousPoint()
        If CheckPrevPoint() = 1 Then
            AddPrevPoint()
            setRangeMessage()
            CType(ParentForm, frmGraphMain).MenuPreNextEnableCheck()
        End If
    End Sub
    Public Sub MoveLastestPoint()
        If CheckNextPoint() = 1 Then
            ' Jumps straight to the data end date under the same guard as a single step, so it
            ' does nothing when the last period is already shown.
            pgw.curDate = pgw.dataEndDate
            RefreshGraph()
            setRangeMessage()
            CType(ParentForm, frmGraphMain).MenuPreNextEnableCheck()
        End If
    End Sub

    Private Sub AddNextPoint()
        ' DISP_TOTAL has no case, so curDate stays the same but the graph is still reloaded.
        ' AddMonths clamps to the month's last day: the 31st of January becomes the 28th or 29th
        ' of February and stays on that day afterwards.
        Select Case pgw.targetRange
            Case DispRangeDef.DISP_DAY
                pgw.curDate = pgw.curDate.AddDays(1)
            Case DispRangeDef.DISP_WEEK
                pgw.curDate = pgw.curDate.AddDays(7)
            Case DispRangeDef.DISP_MONTH
                pgw.curDate = pgw.curDate.AddMonths(1)
            Case DispRangeDef.DISP_YEAR
                pgw.curDate = pgw.curDate.AddYears(1)
        End Select
        RefreshGraph()
    End Sub
    Private Sub AddPrevPoint()
        Select Case pgw.targetRange
            Case DispRangeDef.DISP_DAY
                pgw.curDate = pgw.curDate.AddDays(-1)
            Case DispRangeDef.DISP_WEEK
                pgw.curDate = pgw.curDate.AddDays(-7)
            Case DispRangeDef.DISP_MONTH
                pgw.curDate = pgw.curDate.AddMonths(-1)
            Case DispRangeDef.DISP_YEAR
                pgw.curDate = pgw.curDate.AddYears(-1)
        End Select
        RefreshGraph()
    End Sub

    ''' <summary>
    ''' Returns 1 when a later period exists and 0 otherwise; unlisted ranges such as DISP_TOTAL
    ''' return 0.
    ''' </summary>
    Public Function CheckNextPoint()
        Dim next_date As DateTime, data_date As DateTime
        Dim next_ym As Integer, data_ym As Integer
        Dim check_ok As Integer = 0

        Select Case pgw.targetRange
            Case DispRangeDef.DISP_DAY
                ' Whole DateTime values are compared, so the time part counts too.
                If pgw.curDate < pgw.dataEndDate Then check_ok = 1
            Case DispRangeDef.DISP_WEEK
                ' Moves the date back to the latest day on or before it whose DayOfWeek equals
                ' start_dayweek. With start_dayweek 1, a Wednesday (3) moves 1-3 = -2 days and a
                ' Sunday (0) moves 1-0-7 = -6 days. dataEndDate is aligned in the same way.
                If pgw.start_dayweek > pgw.curDate.DayOfWeek Then
                    next_date = pgw.curDate.AddDays(pgw.start_dayweek - pgw.curDate.DayOfWeek - 7)
                Else
                    next_date = pgw.curDate.AddDays(pgw.start_dayweek - pgw.curDate.DayOfWeek)
                End If
                If pgw.start_dayweek > pgw.dataEndDate.DayOfWeek Then
                    data_date = pgw.dataEndDate.AddDays(pgw.start_dayweek - pgw.dataEndDate.DayOfWeek - 7)
                Else
                    data_date = pgw.dataEndDate.AddDays(pgw.start_dayweek - pgw.dataEndDate.DayOfWeek)
                End If
                If next_date < data_date Then check_ok = 1
            Case DispRangeDef.DISP_MONTH
                ' Year*100+Month orders months across years: December of year Y gives Y*100+12,
                ' which is below (Y+1)*100+1. Days are ignored.
                next_ym = CInt(pgw.curDate.Year) * 100 + CInt(pgw.curDate.Month)
                data_ym = CInt(pgw.dataEndDate.Year) * 100 + CInt(pgw.dataEndDate.Month)
                If next_ym < data_ym Then check_ok = 1
            Case DispRangeDef.DISP_YEAR
                If CInt(pgw.curDate.Year) < CInt(pgw.dataEndDate.Year) Then check_ok = 1
        End Select
        Return check_ok
    End Function
    ''' <summary>
    ''' Mirrors CheckNextPoint against dataStartDate; here next_date holds the start of the current
    ''' week.
    ''' </summary>
    Public Function CheckPrevPoint()
        Dim next_date As DateTime, data_date As DateTime
        Dim next_ym As Integer, data_ym As Integer
        Dim check_ok As Integer = 0

        Select Case pgw.targetRange
            Case DispRangeDef.DISP_DAY
                If pgw.curDate > pgw.dataStartDate Then check_ok = 1
            Case DispRangeDef.DISP_WEEK
                If pgw.start_dayweek > pgw.curDate.DayOfWeek Then
                    next_date = pgw.curDate.AddDays(pgw.start_dayweek - pgw.curDate.DayOfWeek - 7)
                Else
                    next_date = pgw.curDate.AddDays(pgw.start_dayweek - pgw.curDate.DayOfWeek)
                End If
                If pgw.start_dayweek > pgw.dataStartDate.DayOfWeek Then
                    data_date = pgw.dataStartDate.AddDays(pgw.start_dayweek - pgw.dataStartDate.DayOfWeek - 7)
                Else
                    data_date = pgw.dataStartDate.AddDays(pgw.start_dayweek - pgw.dataStartDate.DayOfWeek)
                End If
                If next_date > data_date Then check_ok = 1
            Case DispRangeDef.DISP_MONTH
                next_ym = CInt(pgw.curDate.Year) * 100 + CInt(pgw.curDate.Month)
                data_ym = CInt(pgw.dataStartDate.Year) * 100 + CInt(pgw.dataStartDate.Month)
                If next_ym > data_ym Then check_ok = 1
            Case DispRangeDef.DISP_YEAR
                If CInt(pgw.curDate.Year) > CInt(pgw.dataStartDate.Year) Then check_ok = 1
        End Select
        Return check_ok
    End Function

    Public Sub RefreshGraph()
        Dim save_r As Integer
        save_r = pgw.targetRange
        ' Only the lower bound is enforced; a date after dataEndDate is kept.
        If pgw.curDate < pgw.dataStartDate Then
            pgw.curDate = pgw.dataStartDate
        End If
        ' The range read on entry chooses the loader, the move buttons and the panel to repaint;
        ' the total view loads the best-five list instead of graph data.
        Select Case save_r
            Case DispRangeDef.DISP_DAY
                modNpDB.GetDayData(pgw, walkListData, grpData)
            Case DispRangeDef.DISP_WEEK
                modNpDB.GetWeekData(pgw, walkListData, grpData)
            Case DispRangeDef.DISP_MONTH
                modNpDB.GetMonthData(pgw, walkListData, grpData)
            Case DispRangeDef.DISP_YEAR
                modNpDB.GetYearData(pgw, walkListData, grpData)
            Case DispRangeDef.DISP_TOTAL
                modNpDB.GetTotalData(pgw, walkListData)
                modNpDB.GetBest5Data(pgw, walkBestListData)
        End Select
        setBtnMove(save_r)
        SetGraphData()
        panelGraph.Refresh()

        If save_r = DispRangeDef.DISP_DAY Then
            panelDaily.Refresh()
        ElseIf save_r = DispRangeDef.DISP_TOTAL Then
            panelTotal.Refresh()
        Else
            ' The week, month and year views share this panel.
            panelWeekly.Refresh()
        End If
    End Sub

    Public Sub MenuInit()
        ' メニューの初期設定
        CType(ParentForm, frmGraphMain).MenuControl(pgw.targetRange, 0)
    End Sub

    ''' <summary>
    ''' The configuration and the data date range are loaded before the display is set up, and
    ''' RefreshGraph runs last.
    ''' </summary>
    Public Sub InitDispAll()
        ConfigReadSet()
        modNpDB.GetDateRange(pgw)

        ' The count goes through a local variable and is stored back into pgw after the call.
        Dim npalldatacnt As Long = pgw.npalldatacnt
        modNpDB.NpGetAllDataCount(npalldatacnt)
        pgw.npalldatacnt = npalldatacnt

        setDispInit(pgw.targetRange)
        setRangeMessage()
        MenuInit()
        RefreshGraph()
    End Sub

End Class
