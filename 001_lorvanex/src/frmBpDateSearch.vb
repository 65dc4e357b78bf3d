'==========================================================
'   datasearch form
'==========================================================
Public Class frmBpDateSearch
    ''' <summary>
    ''' Filled by BpGetDateRange during Load; its bpdataStartDate and bpdataEndDate feed the range
    ''' label and the first year offered in both year lists.
    ''' </summary>
    Dim pgw As sBpPgWork

    Private Sub frmBpDateSearch_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dwTtlcount As Int64
        Dim i As Integer
        Dim cmbStrDay As String
        Dim stm As Integer
        Dim iStartYear As Integer
        Dim iEndYear As Integer
        Dim szStartDate As String
        Dim szEndDate As String

        iStartYear = 2007
        iEndYear = 2030
        dwTtlcount = 0

        ' When GetDateType returns 3, the month and day combos and their labels trade places, with
        ' the month shifted 15 left of the day's old spot, and their tab order is swapped too so
        ' keyboard order follows the new layout.
        If GetDateType() = 3 Then
            '  month selection is first group and day is second group
            stm = cmbFromMonth.Left
            cmbFromMonth.Left = cmbFromDay.Left - 15
            cmbFromDay.Left = stm
            stm = Label6.Left
            Label6.Left = Label7.Left - 15
            Label7.Left = stm

            stm = cmbToMonth.Left
            cmbToMonth.Left = cmbToDay.Left - 15
            cmbToDay.Left = stm
            stm = Label8.Left
            Label8.Left = Label5.Left - 15
            Label5.Left = stm

            stm = cmbFromMonth.TabIndex
            cmbFromMonth.TabIndex = cmbFromDay.TabIndex
            cmbFromDay.TabIndex = stm
            stm = cmbToMonth.TabIndex
            cmbToMonth.TabIndex = cmbToDay.TabIndex
            cmbToDay.TabIndex = stm
        End If

        '  localize

        Me.Text = GetResourceString("BpSearchTitle")
        lblFrom.Text = GetResourceString("BiFromTitle")
        lblTo.Text = GetResourceString("BiToTitle")
        Label1.Text = GetResourceString("BpDateSerchInfo")
        ' pgw must be filled here, before its dates are formatted below and before the start year
        ' is read from it.
        Call BpGetDateRange(pgw)
        Call BpGetAllDataCount(dwTtlcount)
        cmbStrDay = GetResourceString("BpDateSerchRange")

        szStartDate = LocalDateFormat(pgw.bpdataStartDate, "YMD")
        szEndDate = LocalDateFormat(pgw.bpdataEndDate, "YMD")

        Label2.Text = cmbStrDay & " " & szStartDate & " - " & szEndDate

        '  year section

        Label4.Text = GetResourceString("BpYearTitle")
        ' With no stored data, pgw's start date is not used and the year lists begin at 2007.
        If dwTtlcount = 0 Then
            iStartYear = 2007
        Else
            iStartYear = pgw.bpdataStartDate.Year
        End If

        ' Lowers the first year so the current visible start year is always in the list; for
        ' example, data starting 2012 with a visible start in 2010 gives years 2010 through 2030.
        If iStartYear > BpVisibleDataStartDate.Year Then
            iStartYear = BpVisibleDataStartDate.Year
        End If
        For i = iStartYear To iEndYear
            cmbFromYear.Items.Add(i)
        Next

        '  month section

        Label6.Text = GetResourceString("BpMonthTitle")
        For i = 1 To 12
            cmbFromMonth.Items.Add(i)
        Next
        ' Setting year and month raises the change handler, but the day combo is still blank at
        ' this point, so that handler returns early and the day list is built just below instead.
        cmbFromYear.Text = BpVisibleDataStartDate.Year
        cmbFromMonth.Text = BpVisibleDataStartDate.Month

        '  day section
        Label7.Text = GetResourceString("BpDayTitle")
        ' The day list is sized for the preselected month, e.g. February 2008 gives 29 entries.
        For i = 1 To System.DateTime.DaysInMonth(StringToInt(cmbFromYear.Text), StringToInt(cmbFromMonth.Text))
            cmbFromDay.Items.Add(i)
        Next
        cmbFromDay.Text = BpVisibleDataStartDate.Day

        ' Switched to DropDownList only after the initial Text values are set, so from now on the
        ' user can pick only listed values.
        cmbFromYear.DropDownStyle = ComboBoxStyle.DropDownList
        cmbFromMonth.DropDownStyle = ComboBoxStyle.DropDownList
        cmbFromDay.DropDownStyle = ComboBoxStyle.DropDownList

        '  year section

        Label9.Text = GetResourceString("BpYearTitle")
        ' The To year list uses the same range as the From list.
        For i = iStartYear To iEndYear
            cmbToYear.Items.Add(i)
        Next

        '  month section

        Label8.Text = GetResourceString("BpMonthTitle")
        For i = 1 To 12
            cmbToMonth.Items.Add(i)
        Next
        cmbToYear.Text = BpVisibleDataEndDate.Year
        cmbToMonth.Text = BpVisibleDataEndDate.Month

        '  day section
        Label5.Text = GetResourceString("BpDayTitle")
        For i = 1 To System.DateTime.DaysInMonth(StringToInt(cmbToYear.Text), StringToInt(cmbToMonth.Text))
            cmbToDay.Items.Add(i)
        Next
        cmbToDay.Text = BpVisibleDataEndDate.Day

        cmbToYear.DropDownStyle = ComboBoxStyle.DropDownList
        cmbToMonth.DropDownStyle = ComboBoxStyle.DropDownList
        cmbToDay.DropDownStyle = ComboBoxStyle.DropDownList

        btnOK.Text = GetResourceString("BiOkTitle")
        btnCancel.Text = GetResourceString("BiCancelTitle")
    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel

        Me.Close()
    End Sub

    ''' <summary>
    ''' Handles both year and month changes by rebuilding the day list for the new month and
    ''' clamping the chosen day, e.g. day 31 with a change to February 2009 becomes 28.
    ''' </summary>
    Private Sub cmbFromMonth_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbFromYear.SelectedValueChanged, cmbFromMonth.SelectedValueChanged
        Dim strDay As Integer
        Dim daysInAMonth As Integer
        Dim i As Integer

        If cmbFromDay.Text = "" Then
            Exit Sub
        End If

        ' Read before Items.Clear, which can drop the current selection.
        strDay = StringToInt(cmbFromDay.Text)

        cmbFromDay.Items.Clear()
        For i = 1 To System.DateTime.DaysInMonth(StringToInt(cmbFromYear.Text), StringToInt(cmbFromMonth.Text))
            cmbFromDay.Items.Add(i)
        Next
        daysInAMonth = System.DateTime.DaysInMonth(StringToInt(cmbFromYear.Text), StringToInt(cmbFromMonth.Text))
        If strDay > daysInAMonth Then
            cmbFromDay.Text = daysInAMonth
        Else
            cmbFromDay.Text = strDay
        End If
    End Sub

    Private Sub cmbToMonth_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbToYear.SelectedValueChanged, cmbToMonth.SelectedValueChanged
        Dim strDay As Integer
        Dim daysInAMonth As Integer
        Dim i As Integer

        If cmbToDay.Text = "" Then
            Exit Sub
        End If

        strDay = StringToInt(cmbToDay.Text)

        ' Same rebuild and clamp as the From handler, with the month length taken before the list
        ' is cleared.
        daysInAMonth = System.DateTime.DaysInMonth(StringToInt(cmbToYear.Text), StringToInt(cmbToMonth.Text))
        cmbToDay.Items.Clear()
        For i = 1 To System.DateTime.DaysInMonth(StringToInt(cmbToYear.Text), StringToInt(cmbToMonth.Text))
            cmbToDay.Items.Add(i)
        Next
        If strDay > daysInAMonth Then
            cmbToDay.Text = daysInAMonth
        Else
            cmbToDay.Text = strDay
        End If
    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim fromDt As System.DateTime
        Dim toDt As System.DateTime

        ' The three combo values are joined as year/month/day and parsed with CDate. Each day list
        ' holds only valid days for its month, so the text forms a real date.
        fromDt = CDate(cmbFromYear.Text & "/" & cmbFromMonth.Text & "/" & cmbFromDay.Text)
        toDt = CDate(cmbToYear.Text & "/" & cmbToMonth.Text & "/" & cmbToDay.Text)

        ' Orders the pair so the visible start is never after the visible end whichever way the
        ' user picked them; equal dates take the Else branch with the same result.
        If fromDt < toDt Then
            BpVisibleDataStartDate = fromDt
            BpVisibleDataEndDate = toDt
        Else
            BpVisibleDataStartDate = toDt
            BpVisibleDataEndDate = fromDt
        End If

        ' OK tells the caller the shared visible range was updated, while Cancel closes without
        ' touching it.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
End Class
