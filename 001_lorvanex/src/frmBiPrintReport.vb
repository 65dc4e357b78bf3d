' A dialog lets the user pick a start and an end date, then prints a report for that range.
' Callers hand in the user data, printer settings and work structures through the setters before
' the form loads, because Load reads them to find the stored data range and fill the year, month
' and day boxes. The year and month handlers rebuild the day lists so they always match the chosen
' month. The output button builds the two dates, counts the data and prints through
' PrintDocument1, whose page handler hands each page to modBpDB.BpPrintReport.
Option Strict Off
Option Explicit On

Public Class frmBiPrintReport
    Inherits System.Windows.Forms.Form

    Private sel_user_data As libDefine.sUserData
    Private sel_user_conf As sNPUserConf

    ''' <summary>
    ''' Work structures whose start and end dates set the default selections. After Load, only bppgw
    ''' is read to fill the boxes.
    ''' </summary>
    Private bppgw As modBpDefine.sBpPgWork
    Private pgw As sPgWork
    ''' <summary>
    ''' Set by the output button and read by the PrintPage handler, so they must be filled before
    ''' Print is called.
    ''' </summary>
    Private startdate As Date
    Private enddate As Date
    Private printerSetting As System.Drawing.Printing.PrinterSettings

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Public Sub SetUser(ByVal udata As libDefine.sUserData)
        sel_user_data = udata
    End Sub
    ''' <summary>
    ''' The stored reference is given to both the print dialog and PrintDocument1.
    ''' </summary>
    Public Sub SetPrinter(ByRef pnt As System.Drawing.Printing.PrinterSettings)
        printerSetting = pnt

    End Sub

    Public Sub SetBpPgWork(ByVal pgwork As modBpDefine.sBpPgWork)
        bppgw = pgwork
    End Sub

    Public Sub SetNpPgWork(ByVal pgwork As sPgWork)
        pgw = pgwork
    End Sub


    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        Close()
    End Sub
    Private Sub frmBiPrintReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i, firstyear, lastyear As Integer
        Dim lastday As Integer
        Dim AllDataCount As Long
        Dim AllNpDataCount As Long
        Const firstyear_base As Integer = 2007

        firstyear = 2007
        lastyear = 2030

        AllDataCount = 0
        AllNpDataCount = 0

        Me.Text = libLocalize.GetResourceString("BiSetReportTitle")
        lblFrom.Text = libLocalize.GetResourceString("BiFromTitle")
        lblTo.Text = libLocalize.GetResourceString("BiToTitle")

        lblReportTitle.Text = libLocalize.GetResourceString("BiSetReportOutPutTitle")
        btnReportOutput.Text = libLocalize.GetResourceString("BiSetReportOutPutBtnTitle")

        ' Mode 1 reads only the Bp range, mode 2 only the Np range, and any other value reads both
        ' and merges them.
        If sel_user_data.view_graph = 1 Then
            modBpDB.BpGetDateRange(bppgw)
            modBpDB.BpGetAllDataCount(AllDataCount)
        ElseIf sel_user_data.view_graph = 2 Then
            modNpDB.GetDateRange(pgw)
            modNpDB.NpGetAllDataCount(AllNpDataCount)
            ' In mode 2 the Np range is copied into bppgw, because the rest of Load reads dates
            ' only from bppgw.
            bppgw.bpdataStartDate = pgw.dataStartDate
            bppgw.bpdataEndDate = pgw.dataEndDate
            modBpDB.BpGetUserConf(sel_user_data)
        Else
            modBpDB.BpGetDateRange(bppgw)
            modBpDB.BpGetAllDataCount(AllDataCount)

            modNpDB.GetDateRange(pgw)
            modNpDB.NpGetAllDataCount(AllNpDataCount)
            DataRangeSynchro(bppgw, pgw)
        End If

        lblFromDay.Text = libLocalize.GetResourceString("BpDayTitle")
        lblToDay.Text = libLocalize.GetResourceString("BpDayTitle")
        lblFromMonth.Text = libLocalize.GetResourceString("BpMonthTitle")
        lblToMonth.Text = libLocalize.GetResourceString("BpMonthTitle")
        lblFromYear.Text = libLocalize.GetResourceString("BpYearTitle")
        lblToYear.Text = libLocalize.GetResourceString("BpYearTitle")

        btnCancel.Text = libLocalize.GetResourceString("BiCancelTitle")

        ' With no data of either kind the year list starts at 2007; otherwise it starts at the
        ' year the data begins.
        If AllDataCount = 0 And AllNpDataCount = 0 Then
            firstyear = firstyear_base
        Else
            firstyear = bppgw.bpdataStartDate.Year
        End If

        ' Keeps the data start year inside the list. For example, no data but a start date in 2005
        ' gives a list that begins at 2005.
        If firstyear > bppgw.bpdataStartDate.Year Then
            firstyear = bppgw.bpdataStartDate.Year
        End If

        For i = firstyear To lastyear
            cmbFromYear.Items.Add(i)
        Next

        For i = 1 To 12
            cmbFromMonth.Items.Add(i)
        Next

        ' Once the year and month are set, the day list below is sized to that month. For example,
        ' February 2008 gives 29 entries.
        cmbFromYear.Text = CStr(firstyear)
        cmbFromMonth.Text = CStr(bppgw.bpdataStartDate.Month)

        lastday = System.DateTime.DaysInMonth(libUtil.StringToInt(cmbFromYear.Text), libUtil.StringToInt(cmbFromMonth.Text))

        For i = 1 To lastday
            cmbFromDay.Items.Add(i)
        Next
        cmbFromDay.Text = CStr(bppgw.bpdataStartDate.Day)


        cmbFromYear.DropDownStyle = ComboBoxStyle.DropDownList
        cmbFromMonth.DropDownStyle = ComboBoxStyle.DropDownList
        cmbFromDay.DropDownStyle = ComboBoxStyle.DropDownList


        For i = firstyear To lastyear
            cmbToYear.Items.Add(i)
        Next

        For i = 1 To 12
            cmbToMonth.Items.Add(i)
        Next

        ' The To boxes default to the data end date, while their year list uses the same range as
        ' the From boxes.
        cmbToYear.Text = CStr(bppgw.bpdataEndDate.Year)
        cmbToMonth.Text = CStr(bppgw.bpdataEndDate.Month)

        lastday = System.DateTime.DaysInMonth(libUtil.StringToInt(cmbToYear.Text), libUtil.StringToInt(cmbToMonth.Text))

        For i = 1 To lastday
            cmbToDay.Items.Add(i)
        Next
        cmbToDay.Text = CStr(bppgw.bpdataEndDate.Day)

        cmbToYear.DropDownStyle = ComboBoxStyle.DropDownList
        cmbToMonth.DropDownStyle = ComboBoxStyle.DropDownList
        cmbToDay.DropDownStyle = ComboBoxStyle.DropDownList

    End Sub


    ''' <summary>
    ''' One handler serves both the year and month boxes. It does nothing while no day is selected,
    ''' as happens before Load fills the day box.
    ''' </summary>
    Private Sub cmbFromMonth_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbFromYear.SelectedValueChanged, cmbFromMonth.SelectedValueChanged
        Dim i, beforeday, lastday As Integer
        If cmbFromDay.Text = "" Then
            Return
        End If
        beforeday = libUtil.StringToInt(cmbFromDay.Text)

        cmbFromDay.Items.Clear()

        For i = 1 To System.DateTime.DaysInMonth(libUtil.StringToInt(cmbFromYear.Text), libUtil.StringToInt(cmbFromMonth.Text))
            cmbFromDay.Items.Add(i)
        Next
        lastday = System.DateTime.DaysInMonth(libUtil.StringToInt(cmbFromYear.Text), libUtil.StringToInt(cmbFromMonth.Text))

        ' Clamps the previous day to the new month's length. For example, day 31 followed by a
        ' switch to April gives day 30.
        If beforeday > lastday Then
            cmbFromDay.Text = CStr(lastday)
        Else
            cmbFromDay.Text = CStr(beforeday)
        End If

    End Sub

    Private Sub cmbToMonth_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbToYear.SelectedValueChanged, cmbToMonth.SelectedValueChanged
        Dim i, beforeday As Integer
        Dim lastday As Integer
        If cmbToDay.Text = "" Then
            Return
        End If
        beforeday = libUtil.StringToInt(cmbToDay.Text)
        lastday = System.DateTime.DaysInMonth(libUtil.StringToInt(cmbToYear.Text), libUtil.StringToInt(cmbToMonth.Text))


        cmbToDay.Items.Clear()


        For i = 1 To System.DateTime.DaysInMonth(libUtil.StringToInt(cmbToYear.Text), libUtil.StringToInt(cmbToMonth.Text))
            cmbToDay.Items.Add(i)
        Next

        If beforeday > lastday Then
            cmbToDay.Text = CStr(lastday)
        Else
            cmbToDay.Text = CStr(beforeday)
        End If

    End Sub

    ''' <summary>
    ''' Widens both ranges to their union: the later end date and the earlier start date win. Each
    ''' step also copies curDate from the winning side. For example, Bp 2010/1/1–2012/6/30 and Np
    ''' 2009/5/1–2011/12/31 both become 2009/5/1–2012/6/30.
    ''' </summary>
    Private Sub DataRangeSynchro(ByRef bppgw As modBpDefine.sBpPgWork, ByRef pgw As sPgWork)
        If (DateTime.Compare(bppgw.bpdataEndDate, pgw.dataEndDate) >= 0) Then
            pgw.dataEndDate = bppgw.bpdataEndDate
            pgw.curDate = bppgw.bpcurDate
        Else
            bppgw.bpdataEndDate = pgw.dataEndDate
            bppgw.bpcurDate = pgw.curDate
        End If
        If (DateTime.Compare(bppgw.bpdataStartDate, pgw.dataStartDate) <= 0) Then
            pgw.dataStartDate = bppgw.bpdataStartDate
            pgw.curDate = bppgw.bpcurDate
        Else
            bppgw.bpdataStartDate = pgw.dataStartDate
            bppgw.bpcurDate = pgw.curDate
        End If

    End Sub

    Private Sub PrintDocument1_PrintPage1(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' The Static counter keeps its value between PrintPage calls on this form and is passed to
        ' BpPrintReport as the page number.
        Static page As Integer = 1

        modBpDB.BpPrintReport(sel_user_data, startdate, enddate, e, page)

        page = page + 1
    End Sub

    Private Sub btnReportOutput_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReportOutput.Click
        Dim pd As New System.Windows.Forms.PrintDialog
        Dim errorstr As String
        Dim tempdate As System.DateTime
        Dim ex As Exception

        '「開始」を入れかえ
        startdate = CDate(cmbFromYear.Text & "/" & cmbFromMonth.Text & "/" & cmbFromDay.Text)
        '「終了」を入れかえ
        enddate = CDate(cmbToYear.Text & "/" & cmbToMonth.Text & "/" & cmbToDay.Text)

        ' Swapping reversed dates lets the user pick them in either order without an error.
        If (DateTime.Compare(startdate, enddate) > 0) Then '開始の方が大きい場合
            tempdate = enddate
            enddate = startdate
            startdate = tempdate
        End If
        ' The count is written into the shared libDefine.AllDataCnt. The print dialog opens only
        ' when this count is positive.
        modBpDB.BpGetOutputDataCnt2(sel_user_data, startdate, enddate, libDefine.AllDataCnt)

        If libDefine.AllDataCnt > 0 Then
            pd.PrinterSettings = printerSetting

            If pd.ShowDialog() = DialogResult.OK Then

                Try
                    PrintDocument1.PrinterSettings = printerSetting
                    PrintDocument1.Print()
                Catch ex
                    errorstr = libLocalize.GetResourceString("Error_006")
                    libmsgbox.fncShowMessageBox(errorstr, 5)

                End Try

            End If
        End If
        ' The dialog is disposed and the form closes in every case: after printing, after a
        ' cancelled dialog, or when there is no data.
        pd.Dispose()
        Close()
    End Sub

End Class
