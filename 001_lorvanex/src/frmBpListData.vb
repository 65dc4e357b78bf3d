Option Strict Off
Option Explicit On

''' <summary>
''' The readings of one day, or of one month (modBpDefine.BpSerchRangeFlg = 2), for the day or
''' month in modBpDefine.BpSerchDate, with that day's or month's comment; a month also shows its
''' statistics per time of day (PanelList). lblSave stores the comment. The caller sets both
''' values and the user (modBpDB.BpGetUserConf) before showing it; the result is OK when a
''' comment was saved.
''' </summary>
Partial Public Class frmBpListData
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer

    Friend WithEvents lblListName As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents bpDataList As lorvanex.DataGridEx
    Friend WithEvents lblMeAlert As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtComment As System.Windows.Forms.RichTextBox
    Friend WithEvents btnClose As System.Windows.Forms.ImageList
    Friend WithEvents lbl_List_DIA_M_Avg As System.Windows.Forms.Label
    Friend WithEvents lbl_List_DIA_D_Avg As System.Windows.Forms.Label
    Friend WithEvents lbl_List_DIA_E_Avg As System.Windows.Forms.Label
    Friend WithEvents lbl_List_DIA_A_Avg As System.Windows.Forms.Label
    Friend WithEvents lbl_List_DIA_M_Dev As System.Windows.Forms.Label
    Friend WithEvents lbl_List_DIA_D_Dev As System.Windows.Forms.Label
    Friend WithEvents lbl_List_DIA_E_Dev As System.Windows.Forms.Label
    Friend WithEvents lbl_List_DIA_A_Dev As System.Windows.Forms.Label
    Friend WithEvents lbl_List_DIA_D_Min As System.Windows.Forms.Label
    Friend WithEvents lbl_List_DIA_E_Min As System.Windows.Forms.Label
    Friend WithEvents lbl_List_DIA_A_Min As System.Windows.Forms.Label
    Friend WithEvents lbl_List_PLS_M_Avg As System.Windows.Forms.Label
    Friend WithEvents lbl_List_PLS_D_Avg As System.Windows.Forms.Label
    Friend WithEvents lbl_List_PLS_E_Avg As System.Windows.Forms.Label
    Friend WithEvents lbl_List_PLS_A_Avg As System.Windows.Forms.Label
    Friend WithEvents lbl_List_PLS_M_Dev As System.Windows.Forms.Label
    Friend WithEvents lbl_List_PLS_D_Dev As System.Windows.Forms.Label
    Friend WithEvents lbl_List_PLS_E_Dev As System.Windows.Forms.Label
    Friend WithEvents lbl_List_PLS_A_Dev As System.Windows.Forms.Label

    ''' <summary>
    ''' The grid binds to this table's DefaultView; its six columns are created at load, each named
    ''' by its resource title, which is also the grid column's MappingName.
    ''' </summary>
    Dim dataSet1 As New DataSet("BpList")
    Dim dataTable1 As DataTable
    ''' <summary>
    ''' BpGetIchiranData fills this array and returns the count of valid entries in cnt; only
    ''' entries 0 to cnt - 1 are read.
    ''' </summary>
    Dim bpgrpData(12500) As sBpDispGraph
    ''' <summary>
    ''' 1 while a comment row exists for the day or month, so lblSave updates or deletes it.
    ''' </summary>
    Dim comment_flg As Integer
    ''' <summary>
    ''' Set by any insert, update or delete in lblSave_Click and read on Closed to pick the dialog
    ''' result.
    ''' </summary>
    Dim comment_saved As Boolean
    ''' <summary>
    ''' Button of the last press on lblSave or Label2; the click handlers check it so that a
    ''' right-button click neither saves nor closes.
    ''' </summary>
    Dim LastClick As Integer

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Releases the designer-created components before the base form disposes itself.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private Sub frmBpListData_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim tStyle As New DataGridTableStyle
        Dim col As DataColumn
        Dim i As Integer
        Dim cnt As Integer
        Dim txt As String = ""
        Dim arth As String
        Dim avg As sBpAveList

        ' A month range shows only year and month in the title ("YM"); a day range shows the full
        ' date ("YMDd").
        If modBpDefine.BpSerchRangeFlg = 2 Then
            lblListName.Text = GetResourceString("BpIchiran") & " " & LocalDateFormat(modBpDefine.BpSerchDate.ToString("yyyy/MM/dd"), "YM")
        Else
            lblListName.Text = GetResourceString("BpIchiran") & " " & LocalDateFormat(modBpDefine.BpSerchDate.ToString("yyyy/MM/dd"), "YMDd")
        End If
        Label1.Text = GetResourceString("BiOutPutFileCommentTitle")

        ' Columns: date, time, systolic, diastolic, pulse, irregular heartbeat, sharing the width.
        dataTable1 = dataSet1.Tables.Add("BpListTbl")
        For Each key As String In New String() {"BpListColTitle1", "BpListColTitle2", "BpListColTitle3", "BpListColTitle4", "BpListColTitle5", "BpListColTitle8"}
            col = dataTable1.Columns.Add(GetResourceString(key))
            Dim cs As New DataGridTextBoxColumn
            cs.MappingName = col.ColumnName
            cs.HeaderText = col.ColumnName
            cs.Alignment = HorizontalAlignment.Center
            ' Integer division over six columns, e.g. a client width of 604 gives each column 100.
            cs.Width = (bpDataList.ClientSize.Width - 4) \ 6
            tStyle.GridColumnStyles.Add(cs)
        Next
        tStyle.MappingName = dataTable1.TableName
        tStyle.RowHeadersVisible = False
        tStyle.AllowSorting = False
        ' Read-only is set on the style and on the grid itself; in DataGridEx the grid's ReadOnly
        ' also means an emptied list is bound again only once a row is back.
        tStyle.ReadOnly = True
        bpDataList.TableStyles.Add(tStyle)
        bpDataList.ReadOnly = True

        ' With cnt = 0 the loop is skipped and the grid binds to an empty table.
        Call modBpDB.BpGetIchiranData(bpgrpData, cnt)
        For i = 0 To cnt - 1
            ' Only 0 reads as no irregular heartbeat; any other flag value shows the "yes" text.
            If bpgrpData(i).arth_flg = 0 Then
                arth = GetResourceString("BpListArthNo")
            Else
                arth = GetResourceString("BpListArthYes")
            End If
            ' Date and time go in as already formatted text, so the grid shows them in the local
            ' format and never reformats them.
            dataTable1.Rows.Add(New Object() {LocalDateFormat(bpgrpData(i).measure_date.ToString("yyyy/MM/dd"), "YMD"), _
                                              LocalTimeFormat(bpgrpData(i).measure_time.ToString("HH:mm:ss"), "HMT"), _
                                              bpgrpData(i).maxbp, bpgrpData(i).minbp, bpgrpData(i).pulse, _
                                              arth})
        Next
        ' With AllowNew off the view offers no new-row line, so the list cannot gain rows from the
        ' grid.
        dataTable1.DefaultView.AllowNew = False
        ' Binding comes after the rows are in, so the grid reads the full list at once.
        bpDataList.SetDataBinding(dataTable1.DefaultView, "")

        ' The comment text and comment_flg come back together; comment_flg decides which store
        ' lblSave_Click performs later.
        Call modBpDB.BpGetIchiranComment(txt, comment_flg)
        txtComment.Text = txt
        ' A fresh form counts as unsaved until lblSave stores something.
        comment_saved = False

        If modBpDefine.BpSerchRangeFlg = 2 Then
            ' A month also shows its statistics: the panel takes the place under the list and the
            ' comment moves below it.
            Call modBpDB.BpGetMonthlyAvgList(avg)
            lbl_List_SYS_Title.Text = GetResourceString("BpListColTitle3")
            lbl_List_DIA_Title.Text = GetResourceString("BpListColTitle4")
            lbl_List_PLS_Title.Text = GetResourceString("BpListColTitle5")
            lbl_List_M_Title.Text = GetResourceString("BpMEZone1")
            lbl_List_D_Title.Text = GetResourceString("BpMEZone2")
            lbl_List_E_Title.Text = GetResourceString("BpMEZone3")
            SetAveRow("M", avg.wake_bpmax_cnt, avg.wake_bpmax_high, avg.wake_bpmax_low, avg.wake_bpmax_avg, avg.wake_bpmax_dev, _
                      avg.wake_bpmin_high, avg.wake_bpmin_low, avg.wake_bpmin_avg, avg.wake_bpmin_dev, avg.wake_pulse_avg, avg.wake_pulse_dev)
            SetAveRow("D", avg.usual_bpmax_cnt, avg.usual_bpmax_high, avg.usual_bpmax_low, avg.usual_bpmax_avg, avg.usual_bpmax_dev, _
                      avg.usual_bpmin_high, avg.usual_bpmin_low, avg.usual_bpmin_avg, avg.usual_bpmin_dev, avg.usual_pulse_avg, avg.usual_pulse_dev)
            SetAveRow("E", avg.sleep_bpmax_cnt, avg.sleep_bpmax_high, avg.sleep_bpmax_low, avg.sleep_bpmax_avg, avg.sleep_bpmax_dev, _
                      avg.sleep_bpmin_high, avg.sleep_bpmin_low, avg.sleep_bpmin_avg, avg.sleep_bpmin_dev, avg.sleep_pulse_avg, avg.sleep_pulse_dev)
            SetAveRow("A", avg.total_bpmax_cnt, avg.total_bpmax_high, avg.total_bpmax_low, avg.total_bpmax_avg, avg.total_bpmax_dev, _
                      avg.total_bpmin_high, avg.total_bpmin_low, avg.total_bpmin_avg, avg.total_bpmin_dev, avg.total_pulse_avg, avg.total_pulse_dev)
            ' Every control below the list moves down by the panel height plus 4, and the form
            ' grows by that amount, e.g. a panel 120 high moves each control and grows the form by
            ' 124.
            PanelList.Top = Label1.Top
            For Each c As Control In New Control() {PictureBox4, Label1, lblMeAlert, txtComment, lblSave, Label2}
                c.Top = c.Top + PanelList.Height + 4
            Next
            Me.ClientSize = New System.Drawing.Size(Me.ClientSize.Width, Me.ClientSize.Height + PanelList.Height + 4)
        Else
            ' A day range hides the panel and keeps the designer layout.
            PanelList.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' One row of the month statistics (row M, D, E or A); a time of day without readings stays
    ''' empty.
    ''' </summary>
    Private Sub SetAveRow(ByVal row As String, ByVal cnt As Integer, ByVal sys_high As Integer, ByVal sys_low As Integer, _
                          ByVal sys_avg As Integer, ByVal sys_dev As Integer, ByVal dia_high As Integer, ByVal dia_low As Integer, _
                          ByVal dia_avg As Integer, ByVal dia_dev As Integer, ByVal pls_avg As Integer, ByVal pls_dev As Integer)
        ' Each "?" is replaced by the row letter, so "SYS_?_Max" for row "M" names the label
        ' lbl_List_SYS_M_Max.
        Dim names() As String = {"SYS_?_Max", "SYS_?_Min", "SYS_?_Avg", "SYS_?_Dev", "DIA_?_Max", "DIA_?_Min", "DIA_?_Avg", "DIA_?_Dev", "PLS_?_Avg", "PLS_?_Dev"}
        Dim values() As Integer = {sys_high, sys_low, sys_avg, sys_dev, dia_high, dia_low, dia_avg, dia_dev, pls_avg, pls_dev}
        Dim i As Integer

        For i = 0 To names.Length - 1
            ' A count of 0 leaves all ten labels of the row with their designer text.
            If cnt <> 0 Then
                ' The lookup is by control name among PanelList's direct children; a missing name
                ' yields Nothing and setting Text then throws.
                PanelList.Controls("lbl_List_" & names(i).Replace("?", row)).Text = CStr(values(i))
            End If
        Next
    End Sub

    ''' <summary>
    ''' Stores the comment: a new text is inserted, a changed one updated, an emptied one deleted.
    ''' </summary>
    Private Sub lblSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblSave.Click
        ' A right-button click stores nothing.
        If LastClick = MouseButtons.Right Then
            Exit Sub
        End If
        ' With no stored comment, an empty box has nothing to insert, so the form stays unsaved.
        If comment_flg = 0 Then
            If txtComment.Text = "" Then
                Exit Sub
            End If
            Call modBpDB.BpInsertComment(txtComment.Text)
            ' The row now exists, so a later click updates or deletes it instead of inserting it
            ' again.
            comment_flg = 1
        ElseIf txtComment.Text = "" Then
            ' Emptying the box removes the stored row, and the flag goes back to 0 so a later text
            ' is inserted anew.
            Call modBpDB.BpDeleteComment()
            comment_flg = 0
        Else
            Call modBpDB.BpUpdateComment(txtComment.Text)
        End If
        ' Each of the three stores counts as a save for the dialog result.
        comment_saved = True
    End Sub

    Private Sub Label2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label2.Click
        ' A right-button click leaves the form open.
        If LastClick = MouseButtons.Right Then
            Exit Sub
        End If
        Me.Close()
    End Sub

    ''' <summary>
    ''' Handles both image labels; sender is late-bound, so ImageIndex is set on whichever label was
    ''' pressed.
    ''' </summary>
    Private Sub btn_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblSave.MouseDown, Label2.MouseDown
        LastClick = e.Button
        ' A right press keeps the normal image, matching the click handlers ignoring it.
        If e.Button <> MouseButtons.Right Then
            sender.ImageIndex = libDefine.ICON_TYPE.MOUSE_DOWN
        End If
    End Sub

    Private Sub btn_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblSave.MouseUp, Label2.MouseUp
        ' Any button's release restores the normal image, including after a right press.
        sender.ImageIndex = libDefine.ICON_TYPE.NORMAL
    End Sub

    Private Sub frm_Close(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        ' Every way of closing passes here, so the result depends only on whether something was
        ' stored, not on which control closed the form.
        If comment_saved Then
            Me.DialogResult = DialogResult.OK
        Else
            Me.DialogResult = DialogResult.Cancel
        End If
    End Sub

End Class
