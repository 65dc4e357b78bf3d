' Shows one week of readings (date, time, AM/PM, maximum, minimum, pulse, arrhythmia) in an
' editable DataGrid and writes the changes back through modBpDB. Load builds a nine-column
' DataTable with matching column styles, and bpDataListSet fills it from modBpDB.BpGetWeekAllData.
' Every cell edit then passes through bpDataList_ColumnChanging, which reformats or rejects the
' value and records the outcome in last_err. Key and mouse handlers keep the cursor on rows whose
' column 8 is 1, using BpList as rebuilt by MakeEditBpList, and mark Label3 as clickable. Clicking
' Label3 commits the pending edit, validates with BpCheckInputValue, saves with BpSetInputValue,
' reloads, and sets data_changed_flg so that closing returns OK.
Option Strict Off
Option Explicit On
Public Class frmBpEditData

    Public Sub New()
        MyBase.New()

        'この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Holds the indices of grid rows whose column 8 equals 1, in grid order, as rebuilt by
    ''' MakeEditBpList. BpListCnt holds their count, and GetEditLine walks both to find the
    ''' neighbouring editable row.
    ''' </summary>
    Dim BpList As Object = New ArrayList
    Dim BpListCnt As Integer
    '''Add 98/08/06
    Dim dataSet1 As New DataSet("BpList")
    ''' <summary>
    ''' Has nine columns in this order, which every Item(row, n) call relies on: 0 date, 1 time, 2
    ''' AM/PM value, 3 maximum, 4 minimum, 5 pulse, 6 arrhythmia, 7 measure id, 8 input type.
    ''' </summary>
    Dim dataTable1 As DataTable
    ''' <summary>
    ''' Filled by modBpDB.BpGetWeekAllData. The upper bound is 12500, so it holds 12501 records, and
    ''' bpDataListSet reads only its first modBpDefine.BpReadRecCnt entries.
    ''' </summary>
    Dim bpgrpData(12500) As sBpDispGraph
    ''' <summary>
    ''' Records the cell at the end of each dataGrid_CurrentCellChanged call. beforecolumn decides
    ''' whether skipping a column moves the cursor forward or back.
    ''' </summary>
    Dim beforerow As Integer = 0
    Dim beforecolumn As Integer = 0
    ''' <summary>
    ''' Set to 1 when the latest ColumnChanging check rejected a date or time, and to 0 otherwise.
    ''' Label3_Click reads it right after forcing the pending edit to commit, and stops saving if it
    ''' is set.
    ''' </summary>
    Dim last_err As Integer = 0
    ''' <summary>
    ''' Holds the button of the last mouse-down on Label2 or Label3. Both click handlers return
    ''' without acting when it equals &amp;H200000.
    ''' </summary>
    Dim LastClick As Integer
    ''' <summary>
    ''' Set by DataGrid1_MouseDown, so bpDataList_Click reacts only when the press landed on a cell.
    ''' </summary>
    Dim dg_on_cell_flg As Boolean
    Dim cell_changing_flg As Boolean
    ''' <summary>
    ''' Item source of the AM/PM combo column. The display text comes from BpStrAM and BpStrPM, with
    ''' values 1 and 2, the same values bpDataListSet writes into column 2.
    ''' </summary>
    Dim comboSorce As New DataTable("ComboBox")
    Dim dgColumnStyle1 As New MyDataGridTextBoxColumn()
    Dim dgColumnStyle2 As New MyDataGridTextBoxColumn()
    Dim dgColumnStyle22 As New DataGridComboBoxColumn(comboSorce.DefaultView, "DisplayMember", "ValueMember")
    Dim dgColumnStyle3 As New MyDataGridTextBoxColumn()
    Dim dgColumnStyle4 As New MyDataGridTextBoxColumn()
    Dim dgColumnStyle5 As New MyDataGridTextBoxColumn()
    Dim dgColumnStyle52 As New MyDataGridBoolColumn()
    Dim dgColumnStyle6 As New MyDataGridTextBoxColumn()
    Dim dgColumnStyle7 As New MyDataGridTextBoxColumn()
    ''' <summary>
    ''' Set to 1 after a successful save. frm_Close turns it into DialogResult OK, and leaves Cancel
    ''' otherwise.
    ''' </summary>
    Dim data_changed_flg As Integer


    '//マウスが送られる直前の処理
    Private Sub btnRange_MouseDown2(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label2.MouseDown, Label3.MouseDown
        ' The button is stored before the &H200000 test, so a press with that value is still
        ' remembered for the click handlers while the image stays unchanged.
        LastClick = e.Button
        If e.Button = &H200000 Then
            Exit Sub
        End If

        ' A disabled label keeps its disabled image. Otherwise it shows the pressed image until
        ' MouseUp restores NORMAL.
        If sender.ImageIndex = libDefine.ICON_TYPE.DISABLE Then
        Else
            sender.ImageIndex = libDefine.ICON_TYPE.MOUSE_DOWN
        End If

    End Sub

    Private Sub btnRange_MouseUp2(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label2.MouseUp, Label3.MouseUp

        If sender.ImageIndex = libDefine.ICON_TYPE.DISABLE Then
        Else
            sender.ImageIndex = libDefine.ICON_TYPE.NORMAL
        End If

    End Sub


    '// 処理の流れ
    '//   1. BpEditList の MouseUp イベントをトラップ。
    '//   2. データ表示中だったら、表示データを EditBpList に転送。
    '//      編集用の処理へ。
    '//      グリッドからカーソルが動作できないようにスクロールを禁止する
    '//      必要がある。
    '//      実質的に ComboBox の様に動作させる必要あり(キーボード入力許可)
    '//      選択中の項目を REVERSE 表示
    '//      カーソル上で下部に選択項目名を表示必要あり
    '//      編集モード中の背景色を変更を行う必要あり
    '//
    '//   1. 変数をクリア。
    '//   2. DB から 初期表示の全データをロード
    '//   3. BpEditList にデータを表示する。
    '//
    Private Sub MakeEditBpList()
        ' Called at the start of every command key. Rows typed into the new-row line since the
        ' last call default to column 8 = 1, so they become reachable by GetEditLine.
        Dim lbp_i As Integer
        ' *** 表示する全データを取得
        BpList.Clear()
        BpListCnt = 0
        ' Rows whose column 8 is not 1 are left out, so Up and Down never stop on them.
        For lbp_i = 0 To bpDataList.BindingContext(bpDataList.DataSource, bpDataList.DataMember).Count - 1
            If bpDataList.Item(lbp_i, 8) = 1 Then
                BpList.Add(lbp_i)
                BpListCnt = BpListCnt + 1
            End If
        Next lbp_i

    End Sub

    Private Sub frmBpEditData_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Widths are in pixels. When GetTimeType is not 1, the date and time columns grow by 1.5
        ' times (68 becomes 102) and the AM/PM column gets width 0.
        Dim date_column_width As Integer = 68
        Dim bp_column_width As Integer = 90
        Dim pulse_column_width As Integer = 111
        Dim arth_column_width As Integer = 107

        '日付カラム
        Dim col As System.Data.DataColumn
        '時間カラム
        Dim col2 As System.Data.DataColumn
        '分倍期カラム
        Dim col2_2 As System.Data.DataColumn
        '種別カラム
        Dim col3 As System.Data.DataColumn
        '最大血圧カラム
        Dim col4 As System.Data.DataColumn
        '最小血圧カラム
        Dim col5 As System.Data.DataColumn
        '脈カラム
        Dim col52 As System.Data.DataColumn
        '不整脈カラム
        Dim col6 As System.Data.DataColumn
        Dim col7 As System.Data.DataColumn

        Dim tStyle As System.Windows.Forms.DataGridTableStyle

        Dim amstr, pmstr As String
        Label1.Text = libLocalize.GetResourceString("BpInputComment")
        Dim colTitle1 As String = libLocalize.GetResourceString("BpListColTitle1")
        Dim colTitle2 As String = libLocalize.GetResourceString("BpListColTitle2")
        Dim colTitle2_2 As String = libLocalize.GetResourceString("BpListColTitle2-2")
        Dim colTitle3 As String = libLocalize.GetResourceString("BpListColTitle3")
        Dim colTitle4 As String = libLocalize.GetResourceString("BpListColTitle4")
        Dim colTitle5 As String = libLocalize.GetResourceString("BpListColTitle5")
        Dim colTitle6 As String = libLocalize.GetResourceString("BpListColTitle52")
        Dim colTitle7 As String = libLocalize.GetResourceString("BpListColTitle6")
        Dim colTitle8 As String = libLocalize.GetResourceString("BpListColTitle7")

        amstr = libLocalize.GetResourceString("BpStrAM")
        pmstr = libLocalize.GetResourceString("BpStrPM")

        dataTable1 = dataSet1.Tables.Add("BpListTbl")
        '//テーブルからカラムを作成する
        col = dataTable1.Columns.Add(colTitle1)
        col2 = dataTable1.Columns.Add(colTitle2)
        ' Typed Integer so it holds the 1 or 2 that the combo column maps to the AM and PM text.
        col2_2 = dataTable1.Columns.Add(colTitle2_2, GetType(Integer))
        col3 = dataTable1.Columns.Add(colTitle3)
        col4 = dataTable1.Columns.Add(colTitle4)
        col5 = dataTable1.Columns.Add(colTitle5)
        ' Typed Boolean so the arrhythmia cell is shown through the bool column style as a check
        ' box.
        col52 = dataTable1.Columns.Add(colTitle6, GetType(Boolean))
        col6 = dataTable1.Columns.Add(colTitle7)
        col7 = dataTable1.Columns.Add(colTitle8)

        tStyle = new System.Windows.Forms.DataGridTableStyle
        tStyle.HeaderBackColor=System.Drawing.Color.Blue
        tStyle.HeaderForeColor=System.Drawing.Color.White
        tStyle.BackColor=System.Drawing.Color.LightGoldenrodYellow
        tStyle.AlternatingBackColor=System.Drawing.Color.LightGoldenrodYellow
        tStyle.MappingName = dataTable1.TableName
        tStyle.RowHeadersVisible = False
        ' Sorting is off, so row indices stay in load order, which BpList, GetEditLine and the
        ' Item(row, n) loops depend on.
        tStyle.AllowSorting = False
        bpDataList.TableStyles.Add(tStyle)

        'ComboBoxスタイルの設定
        comboSorce.Columns.Add("DisplayMember", gettype(string))
        comboSorce.Columns.Add("ValueMember", gettype(Integer))
        ' Value 1 is shown with the AM text and 2 with the PM text.
        comboSorce.Rows.Add(amstr, 1)
        comboSorce.Rows.Add(pmstr, 2)

        'それぞれのカラムスタイルとカラムを結び付け
        dgColumnStyle1.MappingName = col.ColumnName
        dgColumnStyle2.MappingName = col2.ColumnName
        dgColumnStyle22.MappingName = col2_2.ColumnName
        dgColumnStyle3.MappingName = col3.ColumnName
        dgColumnStyle4.MappingName = col4.ColumnName
        dgColumnStyle5.MappingName = col5.ColumnName
        dgColumnStyle52.MappingName = col52.ColumnName
        dgColumnStyle6.MappingName = col6.ColumnName
        dgColumnStyle7.MappingName = col7.ColumnName

        'カラムスタイルのHeaderTextを設定
        dgColumnStyle1.HeaderText = col.ColumnName
        dgColumnStyle2.HeaderText = col2.ColumnName
        ' The AM/PM header is set only when GetTimeType is 1, the only case where that column gets
        ' a visible width.
        If libLocalize.GetTimeType() = 1 then
            dgColumnStyle22.HeaderText = col2_2.ColumnName
        End If
        dgColumnStyle3.HeaderText = col3.ColumnName
        dgColumnStyle4.HeaderText = col4.ColumnName
        dgColumnStyle5.HeaderText = col5.ColumnName
        dgColumnStyle52.HeaderText = col52.ColumnName

        '各カラムの幅を設定
        if libLocalize.GetTimeType() = 1 then
            dgColumnStyle1.Width = date_column_width
            dgColumnStyle2.Width = date_column_width
            dgColumnStyle22.Width = date_column_width
        Else
            dgColumnStyle1.Width = date_column_width * 1.5
            dgColumnStyle2.Width = date_column_width * 1.5
            ' Width 0 hides the AM/PM column; dataGrid_CurrentCellChanged also steers the cursor
            ' past it when the time type is 0.
            dgColumnStyle22.Width = 0
        End If
        dgColumnStyle3.Width = bp_column_width
        dgColumnStyle4.Width = bp_column_width
        dgColumnStyle5.Width = pulse_column_width
        dgColumnStyle52.Width = arth_column_width
        ' Columns 7 and 8 get width 0 and are read-only. Measure id and input type can't be typed,
        ' yet dataGrid_CurrentCellChanged can still park the cursor on column 7.
        dgColumnStyle6.Width = 0
        dgColumnStyle7.Width = 0

        dgColumnStyle1.Alignment = HorizontalAlignment.Center
        dgColumnStyle2.Alignment = HorizontalAlignment.Center
        dgColumnStyle22.Alignment = HorizontalAlignment.Center
        dgColumnStyle3.Alignment = HorizontalAlignment.Center
        dgColumnStyle4.Alignment = HorizontalAlignment.Center
        dgColumnStyle5.Alignment = HorizontalAlignment.Center
        dgColumnStyle52.Alignment = HorizontalAlignment.Center
        dgColumnStyle6.Alignment = HorizontalAlignment.Center
        dgColumnStyle7.Alignment = HorizontalAlignment.Center

        'Default値を設定
        col.DefaultValue = ""
        col2.DefaultValue = ""
        col2_2.DefaultValue = 1
        col3.DefaultValue = ""
        col4.DefaultValue = ""
        col5.DefaultValue = ""
        col52.DefaultValue = 0
        col6.DefaultValue = 0
        col7.DefaultValue = 1
        ' With time type 0 the AM/PM column is also marked Hidden in the table, on top of its zero
        ' width.
        If libLocalize.GetTimeType() = 0 Then
            col2_2.ColumnMapping = MappingType.Hidden
        End If

        col6.ColumnMapping = MappingType.Hidden
        col7.ColumnMapping = MappingType.Hidden

        dgColumnStyle6.ReadOnly = True
        dgColumnStyle7.ReadOnly = True
        ' The arrhythmia cell may not hold a null, so it is always True or False.
        dgColumnStyle52.AllowNull = false


        'DataGridTableStyleにカラムスタイルを追加
        'DataGridTableStyle.MappingNameにはDataTable名を指定しなければならない
        tStyle.GridColumnStyles.Add(dgColumnStyle1)
        tStyle.GridColumnStyles.Add(dgColumnStyle2)
        tStyle.GridColumnStyles.Add(dgColumnStyle22)
        tStyle.GridColumnStyles.Add(dgColumnStyle3)
        tStyle.GridColumnStyles.Add(dgColumnStyle4)
        tStyle.GridColumnStyles.Add(dgColumnStyle5)
        tStyle.GridColumnStyles.Add(dgColumnStyle52)
        tStyle.GridColumnStyles.Add(dgColumnStyle6)
        tStyle.GridColumnStyles.Add(dgColumnStyle7)

        bpDataList.RowHeadersVisible = False
        bpDataList.ReadOnly = False
        ' Fills the table and places the cursor on the new-row line.
        bpDataListSet()

        ' Label3 starts at image 3 with the default cursor. Key presses, and mouse actions on
        ' columns 2 or 6, switch it to image 0 with a hand cursor.
        Label3.ImageIndex = 3
        Label3.Cursor = System.Windows.Forms.Cursors.Default

        ' From here on, every change to a cell of dataTable1 is checked by
        ' bpDataList_ColumnChanging before it is stored, and may be rewritten or reverted.
        AddHandler dataSet1.Tables(dataTable1.TableName).ColumnChanging, AddressOf _
            bpDataList_ColumnChanging
        last_err = 0
        data_changed_flg = 0
    End Sub

    Private Sub frm_Close(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        ' Closing after at least one successful save reports OK; otherwise it reports Cancel, even
        ' if cells were edited.
        If data_changed_flg = 0 Then
            DialogResult = DialogResult.Cancel
        Else
            DialogResult = DialogResult.OK
        End If
    End Sub

    Private Sub bpDataListSet()
        Dim lbpi As Integer

        '' SetDataBinding で更に表示項目を追加するので、あらかじめクリア
        bpDataList.SetDataBinding(dataTable1.DefaultView, "")
        '' 血圧入力登録リストの再作成時に表示状態をリセットする為、クリア
        dataTable1.Clear()
        ' The column styles' own clear/add lists are emptied here. They are refilled below with
        ' one add call per row index, from 0 to the row count minus one.
        dgColumnStyle1.clear()
        dgColumnStyle2.clear()
        dgColumnStyle22.clear()
        dgColumnStyle3.clear()
        dgColumnStyle4.clear()
        dgColumnStyle5.clear()
        dgColumnStyle52.clear()

        '///データを取得
        modBpDB.BpGetWeekAllData( _
            bpgrpData, _
            modBpDefine.BpReadRecCnt _
        )
        '// リスト作成
        For lbpi = 0 To modBpDefine.BpReadRecCnt-1
            Dim strMeasureDate As String
            Dim strMeasureTime As String
            Dim tmTime_i As Integer

            ' The stored date and time are first written in fixed "yyyy/MM/dd" and "HH:mm:ss"
            ' form, then handed to the local formatters with the "YMD" and "HM" patterns.
            strMeasureDate = libLocalize.LocalDateFormat(bpgrpData(lbpi).measure_date.ToString("yyyy/MM/dd"), "YMD")
            strMeasureTime = libLocalize.LocalTimeFormat (bpgrpData(lbpi).measure_time.ToString("HH:mm:ss"), "HM")
            ' Times before noon store 1 in the AM/PM column and the rest store 2. For example,
            ' 11:59:59 gives 1 and 12:00:00 gives 2.
            If bpgrpData(lbpi).measure_time < #12:00:00 PM# Then
                tmTime_i = 1
            Else
                tmTime_i = 2
            End If
            Dim bTmpArth As Boolean
            If bpgrpData(lbpi).arth_flg = 0 Then
                bTmpArth = False
            Else
                bTmpArth = True
            End If
            ' Values are given in column order: measure_id goes to column 7, and input_type to
            ' column 8, which later decides whether the row is editable.
            dataTable1.Rows.Add(New [Object]() {strMeasureDate, _
                                              strMeasureTime, _
                                              tmTime_i, _
                                              bpgrpData(lbpi).maxbp, _
                                              bpgrpData(lbpi).minbp, _
                                              bpgrpData(lbpi).pulse, _
                                              bTmpArth, _
                                              bpgrpData(lbpi).measure_id, _
                                              bpgrpData(lbpi).input_type})
        Next lbpi
        For lbpi = 0 To bpDataList.BindingContext(bpDataList.DataSource, bpDataList.DataMember).Count - 1
            dgColumnStyle1.add(lbpi)
            dgColumnStyle2.add(lbpi)
            dgColumnStyle22.add(lbpi)
            dgColumnStyle3.add(lbpi)
            dgColumnStyle4.add(lbpi)
            dgColumnStyle5.add(lbpi)
            dgColumnStyle52.add(lbpi)
        Next lbpi

        ''データの最終行にカーソルを移動
        bpDataList.CurrentCell = New DataGridCell(bpDataList.BindingContext(bpDataList.DataSource, bpDataList.DataMember).Count, 0)
        bpDataList.SetEditFlg(1)

        ''データの最終行に画面を移動
        bpDataList.SetTopRow(bpDataList.BindingContext(bpDataList.DataSource, bpDataList.DataMember).Count)
    End Sub


    Private Sub bpDataList_ColumnChanging(ByVal sender As Object, ByVal e As DataColumnChangeEventArgs)
        Dim tmpMeasureDate As Date
        Dim tmpMeasureTime As Date
        Dim nCulturInfo As System.Globalization.CultureInfo = libLocalize.GetCurCulture

        Dim dispdate As String
        Dim dsep As String
        Dim input_err_flg As Integer = 0
        Dim dchkstr() As String
        Dim dataKey_i As Integer
        Dim tmpstr As String
        Dim tmptimestr As String
        Dim inputnum As Integer
        Dim result As System.Windows.Forms.DialogResult
        Dim err_flg As Integer = 0
        dsep = libLocalize.GetDateSep()
        Dim tsep As String = libLocalize.GetTimeSep()
        Dim beforeval As String
        dim datastr As string
        dim timestr As string
        Dim afterval As String

        ' beforeval is the stored value, put back into ProposedValue to undo a rejected edit;
        ' afterval is the text just typed.
        beforeval = e.Row.Item(e.Column)
        afterval = e.ProposedValue
        If e.Column.ColumnName = dgColumnStyle1.MappingName Then
            ' 日付項目
            If Len(afterval) > 2 And afterval.IndexOf(dsep(0)) = -1 And afterval.IndexOf(dsep) = -1 Then
                datastr = BiDateReplace(afterval)
                e.ProposedValue = datastr
            ElseIf Len(afterval) = 2 Or Len(afterval) = 1 then
                input_err_flg = 1
            ElseIf afterval <> "" Then
                ' Separated input is split, and each part is turned into an integer padded to two
                ' digits before the parts are joined for BiDateReplace. 2024/3/5 gives 20240305,
                ' eight digits, and so 2024/03/05; more than three parts are rejected.
                dchkstr = Split(afterval, dsep)
                If dchkstr.length > 3 Then
                    input_err_flg = 1
                Else
                    tmpstr = ""
                    For dataKey_i = 0 To dchkstr.Length - 1
                        tmpstr = tmpstr & Format(libUtil.StringToInt(dchkstr(dataKey_i)), "00")
                    Next dataKey_i
                    datastr = BiDateReplace(tmpstr)
                    e.ProposedValue = datastr
                End If
            End If

            ' Any non-empty result must convert through ChangeDateFormat and fall in the years
            ' 2006 to 2030. A failure shows the check message, marks cell (current row, 0) with
            ' SetErrCell and restores the old value.
            If e.ProposedValue <> "" Then
                Try
                    tmpMeasureDate = libLocalize.ChangeDateFormat (e.ProposedValue)
                    If tmpmeasuredate.Year < 2006 or tmpmeasuredate.Year > 2030 Then
                        input_err_flg = 1
                    End If
                Catch ex As Exception
                    input_err_flg = 1
                End Try
                If input_err_flg Then
                    dispdate = libLocalize.GetResourceString("BpInputValueCheckError")
                    libMsgBox.subShowMessageBox(dispdate, _
                        1, result)
                    bpDataList.SetErrCell(bpDataList.CurrentCell.RowNumber,0)
                    e.ProposedValue=beforeval
                End If
            End If
        End If

        If e.Column.ColumnName = dgColumnStyle2.MappingName Then
            Dim tmpminutes As String
            ' 時間項目
            If Len(afterval) > 2 And afterval.IndexOf(tsep) = -1 Then
                tmpminutes = Microsoft.VisualBasic.Right(afterval, 2)
                tmpstr = Microsoft.VisualBasic.Mid(afterval, 1, Len(afterval) - 2)
                ''ひ孫に入力されている10進数が頭0である場合0を取り除く
                if libLocalize.GetTimeType() = 1 Then
                    if Len(tmpminutes)>1 And Mid(tmpminutes, 1, 1)="0" Then
                        tmpminutes = Mid(tmpminutes,2)
                    end if
                    if Len(tmpstr)>1 And Mid(tmpstr,1,1)="0" Then
                        tmpstr=Mid(tmpstr, 2)
                    end if
                end if

                ' The hour part must be numeric, and under time type 1 it may not exceed 12.
                If libUtil.CheckNumeric(tmpstr) = False Then
                    err_flg = 1
                Else
                    inputnum = libUtil.StringToInt(tmpstr)

                    If libLocalize.GetTimeType() = 1 Then
                        If inputnum > 12 Then
                            err_flg = 1
                        End If

                    End If
                End If
                If tmpminutes.length = 1 Then
                    tmpminutes = "0" + tmpminutes
                End If
                timestr = tmpstr + tsep + tmpminutes
                e.ProposedValue = timestr
            ElseIf Len(afterval) <= 2 And Len(afterval) > 0 Then
                If afterval.IndexOf(tsep) = -1 Then
                    timestr = afterval + tsep + "00"
                    If libUtil.CheckNumeric(afterval) = False Then
                        err_flg = 1
                    Else
                        inputnum = libUtil.StringToInt(afterval)

                        If libLocalize.GetTimeType() = 1 Then
                            If inputnum > 12 Then
                                err_flg = 1
                            End If
                        End If
                        e.ProposedValue = timestr
                    End If
                Else
                    timestr = afterval + "00"
                    e.ProposedValue = timestr
                End If
            Else
                ' Longer text containing the separator, and empty text, are only tested through
                ' LocalTimeFormat. An exception or an empty result sets err_flg.
                Try
                    tmptimestr = libLocalize.LocalTimeFormat(afterval, "HM")
                    If tmptimestr = "" Then
                        err_flg = 1
                    End If
                Catch ex As Exception
                    err_flg = 1
                End Try
            End If

            ' A non-empty value that passed so far is parsed with Date.Parse, limited to hours up
            ' to 12 under time type 1, and rewritten in the local HM format. A rejection marks
            ' cell (current row, 1) and restores the old text.
            If e.ProposedValue <> "" Then
                If err_flg = 0 Then

                    Try
                        tmpMeasureTime = Date.Parse(e.ProposedValue)
                        If libLocalize.GetTimeType() = 1 Then
                            If tmpMeasureTime.Hour > 12 Then
                                err_flg = 1
                            End If
                        End If
                        If err_flg = 0 Then
                            e.ProposedValue = libLocalize.LocalTimeFormat(e.ProposedValue, "HM")
                        End If
                    Catch ex As Exception
                        err_flg = 1
                    End Try
                End If
                If err_flg Then
                    dispdate = libLocalize.GetResourceString("BpInputValueCheckError")
                    libMsgBox.subShowMessageBox(dispdate, _
                            1, result)
                    bpDataList.SetErrCell(bpDataList.CurrentCell.RowNumber,1)
                    e.ProposedValue = beforeval
                End If
            End If
        End If

        ' The maximum is clamped to 40–300 and truncated to an integer. If the current row's
        ' minimum (column 4) is filled and larger, the message appears and the maximum takes the
        ' minimum's value; for example, 80 against 90 stores 90. Neither error flag is set here.
        If e.Column.ColumnName = dgColumnStyle3.MappingName Then
            If afterval <> "" Then
                e.ProposedValue = Decimal.ToInt32(NumberLimit(afterval, 40, 300))
                if bpDataList.item(bpDataList.CurrentCell.RowNumber, 4) <> "" Then
                    ' The partner value is read from the grid's current row through
                    ' bpDataList.item, not from e.Row.
                    if libUtil.StringToInt(e.ProposedValue) < libUtil.StringToInt(bpDataList.item(bpDataList.CurrentCell.RowNumber, 4)) Then
                        tmpstr = libLocalize.GetResourceString("BpInputValueCheckError")
                        libmsgbox.subShowMessageBox(tmpstr, _
                                1, result)
                        bpDataList.SetErrCell(bpDataList.CurrentCell.RowNumber, 3)
                        e.ProposedValue = bpDataList.item(bpDataList.CurrentCell.RowNumber, 4)
                    End If
                End If
            End If
        End If

        ' Mirrors the maximum check. If the new minimum exceeds the row's maximum (column 3), the
        ' minimum takes the maximum's value after the message.
        If e.Column.ColumnName = dgColumnStyle4.MappingName Then
            If afterval <> "" Then
                e.ProposedValue = Decimal.ToInt32(NumberLimit(afterval, 40, 300))
                if bpDataList.item(bpDataList.CurrentCell.RowNumber, 3) <> "" Then
                    if libUtil.StringToInt(e.ProposedValue) > libUtil.StringToInt(bpDataList.item(bpDataList.CurrentCell.RowNumber, 3)) Then
                        tmpstr = libLocalize.GetResourceString("BpInputValueCheckError")
                        libmsgbox.subShowMessageBox(tmpstr, _
                                1, result)
                        bpDataList.SetErrCell(bpDataList.CurrentCell.RowNumber, 4)
                        e.ProposedValue = bpDataList.item(bpDataList.CurrentCell.RowNumber, 3)
                    End If
                End If
            End If                
        End If

        ' The pulse is only clamped, with no partner check: 250 becomes 200, and non-numeric text
        ' becomes 40.
        If e.Column.ColumnName = dgColumnStyle5.MappingName Then
            If afterval <> "" Then
                e.ProposedValue = Decimal.ToInt32(NumberLimit(afterval, 40, 200))
            End if
        End If

        ' Only the date and time checks feed last_err; the clamps and the maximum/minimum
        ' corrections leave it at 0.
        If (input_err_flg <> 0) Or (err_flg <> 0) then
            last_err = 1
        Else
            last_err = 0
        End If
    End Sub

    ''' <summary>
    ''' Turns a run of 3 to 8 digits into a date string, with GetDateSep between the parts and the
    ''' order set by GetDateType: 2 gives month/day/year, 3 gives day/month/year, anything else
    ''' year/month/day. Lengths 3 and 4 carry no year and take BpWeekStartDate.Year. Lengths 5 and 6
    ''' hold a two-digit year to which 2000 is added, and 7 and 8 hold four digits.
    ''' </summary>
    Private Function BiDateReplace(ByVal datestr As String) As String
        Dim tmpstr As String
        Dim tmpmonth As String
        Dim rtstr As String
        Dim tmpdate As String
        Dim dateval As Integer
        Dim tmpyear As String
        Dim datelen As Integer
        datelen=Len(datestr)
        dateval=2000
        tmpstr = libLocalize.GetDateSep()
        tmpyear = BpWeekStartDate.Year

        ' For type 2, a single leading zero is dropped from month and day, and only the day is
        ' padded back to two digits. Both 0305 and 305 give month 3 and day 05.
        If libLocalize.GetDateType() = 2 Then
            Select case datelen
            Case 3
                tmpmonth=Mid(datestr, 1, 1)
                If Mid(datestr, 2, 1)="0" Then
                    tmpdate=Mid(datestr, 3, 1)
                Else
                    tmpdate=Mid(datestr, 2, 2)
                End If
            Case 4
                If Mid(datestr, 1, 1) = "0" Then
                    tmpmonth=Mid(datestr, 2, 1)
                Else
                    tmpmonth=Mid(datestr, 1, 2)
                End If
                If Mid(datestr, 3, 1)="0" Then
                    tmpdate=Mid(datestr, 4, 1)
                Else
                    tmpdate=Mid(datestr, 3, 2)
                End if
            Case 5
                tmpmonth=Mid(datestr, 1, 1)
                if Mid(datestr, 2, 1)="0" Then
                    tmpdate=Mid(datestr, 3, 1)
                Else
                    tmpdate=Mid(datestr, 2, 2)
                End If
                ' The year starts at the fourth character, so 30524 gives month 3, day 05 and year
                ' 2024.
                tmpyear = Mid(datestr, 4)
                tmpyear=Cstr(Cint(tmpyear) + dateval )
            Case 6
                If Mid(datestr, 1, 1)="0" Then
                    tmpmonth=Mid(datestr, 2, 1)
                Else
                    tmpmonth=Mid(datestr, 1, 2)
                End If
                If Mid(datestr, 3, 1)="0" Then
                    tmpdate=Mid(datestr, 4, 1)
                Else
                    tmpdate=Mid(datestr, 3, 2)
                End If
                tmpyear = Mid(datestr, 5)
                tmpyear=Cstr(Cint(tmpyear) + dateval )
            Case 7
                tmpmonth=Mid(datestr, 1, 1)
                If Mid(datestr, 2, 1)="0" Then
                    tmpdate=Mid(datestr, 3, 1)
                Else
                    tmpdate=Mid(datestr, 2, 2)
                End If
                tmpyear = Mid(datestr, 4)
            Case 8
                If Mid(datestr, 1, 1)="0" Then
                    tmpmonth=Mid(datestr, 2, 1)
                Else
                    tmpmonth=Mid(datestr, 1, 2)
                End If
                If Mid(datestr, 3, 1)="0" Then
                    tmpdate=Mid(datestr, 4, 1)
                Else
                    tmpdate=Mid(datestr, 3, 2)
                End If
                tmpyear=Mid(datestr, 5)
            End Select

            If tmpdate.Length = 1 Then tmpdate="0" + tmpdate

            rtstr = tmpmonth & tmpstr & tmpdate & tmpstr & tmpyear
        Else If libLocalize.GetDateType() = 3 Then
            Select case datelen
            Case 3
                tmpdate=Mid(datestr, 1, 2)
                tmpmonth="0" & Mid(datestr, 3)
            Case 4
                tmpdate=Mid(datestr, 1, 2)
                tmpmonth=Mid(datestr, 3)
            Case 5
                tmpdate=Mid(datestr, 1, 2)
                tmpmonth="0" & Mid(datestr, 3, 1)
                tmpyear=Mid(datestr, 4)
                tmpyear=Cstr(Cint(tmpyear) + dateval )
            Case 6
                tmpdate=Mid(datestr, 1, 2)
                tmpmonth=Mid(datestr, 3, 2)
                tmpyear=Mid(datestr, 5)
                tmpyear=Cstr(Cint(tmpyear) + dateval )
            Case 7
                tmpdate=Mid(datestr, 1, 2)
                tmpmonth="0" & Mid(datestr, 3, 1)
                tmpyear=Mid(datestr, 4)
            Case 8
                tmpdate=Mid(datestr, 1, 2)
                tmpmonth=Mid(datestr, 3, 2)
                tmpyear=Mid(datestr, 5)
            End Select

            If tmpdate.Length = 1 Then tmpdate="0" + tmpdate
            If tmpmonth.Length = 1 Then tmpmonth="0" + tmpmonth

            rtstr = tmpdate & tmpstr & tmpmonth & tmpstr & tmpyear
        Else
            Select Case datelen
            Case 3
                tmpmonth="0" & Mid(datestr, 1, 1)
                tmpdate=Mid(datestr, 2)
            Case 4
                tmpmonth=Mid(datestr, 1, 2)
                tmpdate=Mid(datestr, 3)
            Case 5
                tmpyear=Mid(datestr,1, 2)
                tmpmonth="0" & Mid(datestr, 3, 1)
                tmpdate=Mid(datestr, 4)
                tmpyear=Cstr(Cint(tmpyear) + dateval )
            Case 6
                tmpyear=Mid(datestr, 1, 2)
                tmpmonth=Mid(datestr, 3, 2)
                tmpdate=Mid(datestr, 5)
                tmpyear=Cstr(Cint(tmpyear) + dateval )
            Case 7
                tmpyear=Mid(datestr, 1, 4)
                tmpmonth="0" & Mid(datestr, 5, 1)
                tmpdate=Mid(datestr, 6)
            Case 8
                tmpyear=Mid(datestr, 1, 4)
                tmpmonth=Mid(datestr, 5, 2)
                tmpdate=Mid(datestr, 7)
            End Select

            If tmpdate.Length = 1 Then tmpdate="0" + tmpdate
            If tmpmonth.Length = 1 Then tmpmonth="0" + tmpmonth

            rtstr = tmpyear & tmpstr & tmpmonth & tmpstr & tmpdate
        End If

        Return rtstr
    End Function

    Private Sub Label2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label2.Click
        If LastClick = &H200000 Then
            Exit Sub
        End If
        ' Closing raises Closed, where frm_Close sets the dialog result from data_changed_flg.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Scans editable rows (column 8 = 1) in order and stops at the first row whose error key stays
    ''' above 0. That row goes to error_row, and the first failing field goes to input_error_flg.
    ''' </summary>
    Private Sub BpCheckInputValue(ByRef input_error_flg As Integer, ByRef error_row As Integer)
        Dim lbpi As Integer
        Dim strMeasureDate As String
        Dim strMeasureTime As String
        Dim strMaxBP As String
        Dim strMinBP As String
        Dim strPulse As String
        Dim strInputType As String
        Dim input_error_key As Integer

        For lbpi = 0 To bpDataList.BindingContext(bpDataList.DataSource, bpDataList.DataMember).Count - 1
            If bpDataList.Item(lbpi, 8) = 1 Then
                strMeasureDate = ""
                strMeasureTime = ""
                strMaxBP = ""
                strMinBP = ""
                strPulse = ""
                ' Each field adds its own digit to the key: date 1, time 10, maximum 100, minimum
                ' 1000, pulse 10000.
                input_error_key = 0

                strMeasureDate = CStr(bpDataList.Item(lbpi, 0))
                If libUtil.CheckDate2(strMeasureDate) = False Then
                    input_error_key = input_error_key + 1
                    error_row = lbpi
                End If
                strMeasureTime = CStr(bpDataList.Item(lbpi, 1))
                If IsDate(strMeasureTime) = False Then
                    input_error_key = input_error_key + 10
                    error_row = lbpi
                End If
                strMaxBP = CStr(bpDataList.Item(lbpi, 3))
                If IsNumeric(strMaxBP) = False Then
                    input_error_key = input_error_key + 100
                    error_row = lbpi
                Else
                    ' These ranges are wider than the grid's clamps: 1 to 65535 for the pressures
                    ' and 1 to 255 for pulse.
                    If BpMaxBPCheck(strMaxBP) = False Then
                        input_error_key = input_error_key + 100
                        error_row = lbpi
                    End If
                End If
                strMinBP = CStr(bpDataList.Item(lbpi, 4))
                If IsNumeric(strMinBP) = False Then
                    input_error_key = input_error_key + 1000
                    error_row = lbpi
                Else
                    If BpMinBPCheck(strMinBP) = False Then
                        input_error_key = input_error_key + 1000
                        error_row = lbpi
                    End If
                End If
                strPulse = CStr(bpDataList.Item(lbpi, 5))
                If IsNumeric(strPulse) = False Then
                    input_error_key = input_error_key + 10000
                    error_row = lbpi
                Else
                    If BpPulseCheck(strPulse) = False Then
                        input_error_key = input_error_key + 10000
                        error_row = lbpi
                    End If
                End If

                ' Column 7 holds the measure id. A stored row (id not "0") with an empty date is a
                ' deletion, and a new row with every field empty is ignored; both subtract 11111.
                ' With all five fields empty, 1+10+100+1000+10000-11111 gives 0, and a stored row
                ' with a cleared date can never rise above 0.
                strInputType = CStr(bpDataList.Item(lbpi, 7))
                If strInputType <> "0" Then
                    If strMeasureDate = "" Then
                        input_error_key = input_error_key - 11111
                    End If
                Else
                    If (strMeasureDate = "") And (strMeasureTime = "") And (strMaxBP = "") _
                        And (strMinBP = "") And (strPulse = "") Then
                        input_error_key = input_error_key - 11111
                    End If
                End If
                If input_error_key > 0 Then
                    Exit For
                End If
            End If
        Next lbpi

        ' The lowest failing digit wins, and its flag minus one is the grid column to focus. Key
        ' 1100 (maximum and minimum bad) gives 0 mod 10 and mod 100 but 100 mod 1000, so flag 4
        ' and column 3. Only the last row examined counts, and with no editable rows the key stays
        ' 0.
        If input_error_key Mod 10 > 0 Then
            input_error_flg = 1
        Else If input_error_key Mod 100 > 0 Then
            input_error_flg = 2
        Else If input_error_key Mod 1000 > 0 Then
            input_error_flg = 4
        Else If input_error_key Mod 10000 > 0 Then
            input_error_flg = 5
        Else If input_error_key Mod 100000 > 0 Then
            input_error_flg = 6
        Else
            input_error_flg = 0
        End If
    End Sub

    Private Sub BpSetInputValue()
        Dim lbpi As Integer
        Dim strMeasureDate As String
        Dim strMaxBP As String
        Dim strMinBP As String
        Dim strPulse As String
        Dim strArhyFlg As String
        Dim strMeasureId As String

        ' Id lists handed to modBpDB hold 101 entries each and are zeroed before every insert. A
        ' zero ends each list in BpCheckTargetMeasureid.
        Dim before_measure_id(100) As Long
        Dim after_measure_id(100) As Long

        Dim RegistrationTime As New DateTime
        Dim s As String = ""
        Dim inp As String = ""
        Dim i As Integer = 0
        Dim targetms As Long = 0
        Dim amstr As String = libLocalize.GetResourceString("BpStrAM")
        Dim pmstr As String = libLocalize.GetResourceString("BpStrPM")

        For lbpi = 0 To bpDataList.BindingContext(bpDataList.DataSource, bpDataList.DataMember).Count - 1
            If bpDataList.Item(lbpi, 8) = 1 Then
                strMeasureDate = ""
                inp = ""
                strMaxBP = ""
                strMinBP = ""
                strPulse = ""
                strArhyFlg = ""
                strMeasureId = ""

                strMeasureDate = CStr(bpDataList.Item(lbpi, 0))
                inp = CStr(bpDataList.Item(lbpi, 1))
                ' The grid gives the AM/PM column's display text (BpStrAM / BpStrPM), not its 1/2 value.
                s = CStr(bpDataList.Item(lbpi, 2))
                strMaxBP = CStr(bpDataList.Item(lbpi, 3))
                strMinBP = CStr(bpDataList.Item(lbpi, 4))
                strPulse = CStr(bpDataList.Item(lbpi, 5))
                ' The arrhythmia check box is passed on as the text 1 or 0.
                If bpDataList.Item(lbpi, 6) = true Then
                    strArhyFlg = CStr(1)
                Else
                    strArhyFlg = CStr(0)
                End If
                strMeasureId = CStr(bpDataList.Item(lbpi, 7))

                'データが削除されている場合
                If (strMeasureDate = "") And Not (strMeasureId = "0") Then
                    modBpDB.BpDeleteInputData(strMeasureId)
                    bpDataList.Item(lbpi, 0) = ""
                    bpDataList.Item(lbpi, 1) = ""
                    bpDataList.Item(lbpi, 3) = ""
                    bpDataList.Item(lbpi, 4) = ""
                    bpDataList.Item(lbpi, 5) = ""
                    bpDataList.Item(lbpi, 6) = false
                    bpDataList.Item(lbpi, 7) = 0
                Else
                    'まったく入力されていない場合
                    If (strMeasureDate = "") And _
                        (inp = "") And _
                        (strMaxBP = "") And _
                        (strMinBP = "") And _
                        (strPulse = "") And _
                        (CDbl(strMeasureId) = 0) Then
                    Else
                        ' Stored rows (id not 0) are updated in place by id; rows with id 0 are
                        ' inserted below.
                        If CDbl(strMeasureId) <> 0 Then
                            ' The time cell is converted to a DateTime and rewritten as HH:mm:ss
                            ' before the AM/PM correction.
                            RegistrationTime = bpDataList.Item(lbpi, 1)
                            inp = RegistrationTime.ToString("HH:mm:ss")

                            ' Under time type 1, the hour is corrected from the AM/PM text. AM
                            ' with 12:00:00–12:59:59 loses 12 hours (12:30 becomes 00:30), and PM
                            ' with a time up to 11:59:59 gains 12 (3:15 becomes 15:15); other
                            ' combinations pass unchanged.
                            If libLocalize.GetTimeType() = 1 Then
                                If (s = amstr) And (CDate(inp) >= #12:00:00 PM#) And (CDate(inp) <= #12:59:59 PM#) Then
                                    RegistrationTime = CDate(inp)
                                    inp = RegistrationTime.AddHours(-12)
                                Else if (s = pmstr) And (CDate(inp) <= #11:59:59 AM#) Then
                                    RegistrationTime = CDate(inp)
                                    inp = RegistrationTime.AddHours(12)
                                End if

                            End if
                            modBpDB.BpUpdateInputData( _
                                strMeasureDate, _
                                inp, _
                                strMaxBP, _
                                strMinBP, _
                                strPulse, _
                                strArhyFlg, _
                                strMeasureId _
                            )
                        Else
                            RegistrationTime = bpDataList.Item(lbpi, 1)
                            inp = RegistrationTime.ToString("HH:mm:ss")

                            If libLocalize.GetTimeType() = 1 Then
                                If (s = amstr) And (CDate(inp) >= #12:00:00 PM#) And (CDate(inp) <= #12:59:59 PM#) Then
                                    RegistrationTime = CDate(inp)
                                    inp = RegistrationTime.AddHours(-12)
                                Else if (s = pmstr) And (CDate(inp) <= #11:59:59 AM#) Then
                                    RegistrationTime = CDate(inp)
                                    inp = RegistrationTime.AddHours(12)
                                End if
                            End if

                            For i = 0 To 100
                                before_measure_id(i) = 0
                                after_measure_id(i) = 0
                            Next

                            ' Reading the id lists before and after the insert lets
                            ' BpCheckTargetMeasureid find the id the insert created. That id goes
                            ' into column 7, so the next save updates this row instead of
                            ' inserting it again.
                            modBpDB.BpGetBeforeInputMeasureid( _
                                strMeasureDate, _
                                inp, _
                                strMaxBP, _
                                strMinBP, _
                                strPulse, _
                                strArhyFlg, _
                                strMeasureId, _
                                before_measure_id _
                            )
                            modBpDB.BpInsertInputData( _
                                strMeasureDate, _
                                inp, _
                                strMaxBP, _
                                strMinBP, _
                                strPulse, _
                                strArhyFlg, _
                                strMeasureId _
                            )
                            modBpDB.BpGetAfterInputMeasureid( _
                                strMeasureDate, _
                                inp, _
                                strMaxBP, _
                                strMinBP, _
                                strPulse, _
                                strArhyFlg, _
                                strMeasureId, _
                                after_measure_id _
                            )
                            BpCheckTargetMeasureid(before_measure_id, after_measure_id, targetms)
                            bpDataList.Item(lbpi, 7) = targetms
                        End If
                    End If
                End If
            End If
        Next lbpi
    End Sub


    ''' <summary>
    ''' Accepts a StringToInt result from 1 to 65535; zero, negatives and larger values fail.
    ''' </summary>
    Private Function BpMaxBPCheck(ByVal strmaxbp As String) As Boolean
        Dim rt As Boolean
        Dim tmpnum As Long
        rt = False
        tmpnum = libUtil.StringToInt(strmaxbp)
        If tmpnum > 0 And tmpnum < 65536 Then
            rt = True
        End If
        BpMaxBPCheck = rt
    End Function

    Private Function BpMinBPCheck(ByVal strminbp As String) As Boolean
        Dim rt As Boolean
        Dim tmpnum As Long
        rt = False
        tmpnum = libUtil.StringToInt(strminbp)
        If tmpnum > 0 And tmpnum < 65536 Then
            rt = True
        End If
        BpMinBPCheck = rt
    End Function

    ''' <summary>
    ''' Accepts a pulse from 1 to 255.
    ''' </summary>
    Private Function BpPulseCheck(ByVal strpulse As String) As Boolean
        Dim rt As Boolean
        Dim tmpnum As Long
        rt = False
        tmpnum = libUtil.StringToInt(strpulse)
        If tmpnum > 0 And tmpnum < 256 Then
            rt = True
        End If
        BpPulseCheck = rt
    End Function

    Private Sub dataGrid_CurrentCellChanged( _
            ByVal o As Object, _
            ByVal e As System.EventArgs) Handles bpDataList.CurrentCellChanged
        Dim ew As Integer
        Dim dc As System.Windows.Forms.DataGridCell

        Try
            If cell_changing_flg Then
                Exit Sub
            End If

            ' An empty grid has no cell to redirect.
            ew = bpDataList.BindingContext(bpDataList.DataSource, bpDataList.DataMember).Count
            If ew = 0 Then
                Exit Sub
            End If
            dc = bpDataList.CurrentCell

            ' Under time type 0 the zero-width AM/PM column 2 is skipped: arriving from column 1
            ' the cursor goes on to column 3, and from elsewhere it goes back to column 1. The
            ' new-row line (row index equal to the count) is exempt.
            If libLocalize.GetTimeType() = 0 Then
                If dc.ColumnNumber = 2 And dc.RowNumber() <> bpDataList.BindingContext(bpDataList.DataSource, bpDataList.DataMember).Count Then
                    If beforecolumn = 1 Then
                        bpDataList.CurrentCell = New DataGridCell(dc.RowNumber(), 3)
                    Else
                        bpDataList.CurrentCell = New DataGridCell(dc.RowNumber(), 1)
                    End If
                End If
                ' A row whose column 8 is 0 is parked on the read-only column 7, so none of its
                ' visible cells can be edited.
                If bpDataList.Item(dc.RowNumber(), 8) = 0 Then
                    bpDataList.CurrentCell = New DataGridCell(dc.RowNumber(), 7)
                ElseIf dc.ColumnNumber > 6 And dc.RowNumber() <> bpDataList.BindingContext(bpDataList.DataSource, bpDataList.DataMember).Count Then
                    If beforecolumn = 6 Then
                        bpDataList.CurrentCell = New DataGridCell(dc.RowNumber() + 1, 0)
                    Else
                        bpDataList.CurrentCell = New DataGridCell(dc.RowNumber(), 6)
                    End If
                End If
            Else
                If bpDataList.Item(dc.RowNumber(), 8) = 0 Then
                    bpDataList.CurrentCell = New DataGridCell(dc.RowNumber(), 7)
                ElseIf dc.ColumnNumber > 6 And dc.RowNumber() <> bpDataList.BindingContext(bpDataList.DataSource, bpDataList.DataMember).Count Then
                    If beforecolumn = 6 Then
                        bpDataList.CurrentCell = New DataGridCell(dc.RowNumber() + 1, 0)
                    Else
                        bpDataList.CurrentCell = New DataGridCell(dc.RowNumber(), 6)
                    End If
                End If
            End If

            ' The final cell, after any redirect, becomes the reference for the next call. An
            ' exception ends the handler quietly and leaves beforerow and beforecolumn as they
            ' were.
            dc = bpDataList.CurrentCell

            beforerow = dc.RowNumber
            beforecolumn = dc.ColumnNumber

        Catch ex As Exception
        End Try
    End Sub

    Private Sub DataGrid1_CmdKeyEvent(ByRef keyData As System.Windows.Forms.Keys, ByRef Cancel As Boolean) Handles bpDataList.CmdKeyEvent
        ' BpList is rebuilt first, so GetEditLine sees rows added since the last key.
        MakeEditBpList()
        Dim col As Integer
        Dim maxcol As Integer
        Dim tmp As System.Windows.Forms.Keys
        Dim dg_cur As DataGridCell

        ' The low 16 bits give the key code. Tab (code 9) becomes Left when the &H10000 bit is set
        ' and Right otherwise, so it follows the same wrap rules as the arrows.
        tmp = keyData And &HFFFF&
        If tmp = 9 Then
            If (keyData And &H10000) <> 0 Then
                tmp = System.Windows.Forms.Keys.Left
            Else
                tmp = System.Windows.Forms.Keys.Right
            End If
        End If

        ' Up or Down with the &H10000 bit is swallowed, but still jumps to the end, where Label3
        ' is enabled.
        If ((tmp = System.Windows.Forms.Keys.Up) Or (tmp = System.Windows.Forms.Keys.Down)) _
                And ((keyData And &H10000) <> 0) Then
            Cancel = True
            GoTo GRID_KEY_END
        End If

        Dim stmp As DataGridCell
        stmp = bpDataList.CurrentCell
        ' In the date column, when "-" is the date separator, the minus key is left to the grid
        ' (Cancel stays False) and is typed as the separator. Label3 is enabled before returning.
        If stmp.ColumnNumber = 0 And libLocalize.GetDateSep = "-" And tmp = Keys.Subtract Then
            Label3.ImageIndex = 0
            Label3.Cursor = System.Windows.Forms.Cursors.Hand
            Exit Sub
        End If
        Select Case tmp
            ' Key codes 65 to 90 and Space are cancelled and retyped through SendKeys. The
            ' character sent is Chr of the low byte in its narrow form, so the grid receives a
            ' half-width character.
            Case 65 To 90, Keys.Space
                Dim Hankaku As String = strconv(Chr(keyData And &HFF&), VbStrConv.Narrow)
                Windows.Forms.SendKeys.Send(Hankaku)
                Cancel = True
            Case Keys.Subtract, Keys.OemMinus
                Windows.Forms.SendKeys.Send("-")
                Cancel = True
            ' Home, End, PageUp and PageDown are swallowed, so they never move the cursor.
            Case Keys.Home
                Cancel = True
            Case Keys.End
                Cancel = True
            Case Keys.PageUp, Keys.PageDown
                Cancel = True
            ' GetEditLine gives the previous editable row; at the first editable row it gives that
            ' same row, so the cursor stays. A row not in BpList returns -1, which leaves Up to
            ' the grid.
            Case Keys.Up
                Dim lret As Integer
                ' 前の行に移っていいか問い合わせをします
                lret = Me.GetEditLine(bpDataList.CurrentCell.RowNumber, -1)
                If lret >= 0 Then
                    bpDataList.CurrentCell = New DataGridCell(lret, bpDataList.CurrentCell.ColumnNumber)
                    Cancel = True
                End If
            ' Down moves to the next manual row. A result of 0 or -1, or the row after the last
            ' one, leaves the key to the grid.
            Case Keys.Down
                Dim lret As Integer
                ' 次の行に移っていいか問い合わせをします。
                lret = Me.GetEditLine(bpDataList.CurrentCell.RowNumber, 1)
                If lret = -1 Then
                    ' これはありえない
                Else
                    If lret = 0 Then
                        ' これは、最下行での下方向の矢印を表します。
                    ElseIf lret = bpDataList.BindingContext(bpDataList.DataSource, bpDataList.DataMember).Count Then
                        ' The grid moves only to a row it has: to the new-row line once the last row
                        ' is typed in; in the empty new row the cursor stays.
                    Else
                        bpDataList.CurrentCell = New DataGridCell(lret, bpDataList.CurrentCell.ColumnNumber)
                        Cancel = True
                    End If
                End If
            Case Keys.Left
                ' Left acts only when the whole cell text is selected (as on entering a cell) or
                ' the cell is empty. At column 0 it then wraps to column 6 of the same row. If the
                ' style isn't a DataGridTextBoxColumn, the cast throws and the key goes to the
                ' grid.
                col = bpDataList.CurrentCell.ColumnNumber
                Dim TextBoxColumn1 As System.Windows.Forms.DataGridTextBoxColumn
                Dim ts As System.Windows.Forms.DataGridTableStyle
                Try
                    ts = bpDataList.TableStyles(0)
                    TextBoxColumn1 = CType(ts.GridColumnStyles(col), DataGridTextBoxColumn)
                    ' #2 check value
                    If TextBoxColumn1.TextBox.TextLength = TextBoxColumn1.TextBox.SelectionLength Then
                        If col = 0 Then
                            dg_cur = bpDataList.CurrentCell
                            col = 6
                            bpDataList.CurrentCell = New DataGridCell(dg_cur.RowNumber, col)
                            Cancel = True
                        End If
                    End If
                Catch ex As Exception
                End Try
            Case Keys.Right
                ' At column 6, Right wraps to column 0 of the same row. This happens when the
                ' whole text is selected, and also when the cast throws; other columns leave Right
                ' to the grid.
                col = bpDataList.CurrentCell.ColumnNumber
                dg_cur = bpDataList.CurrentCell
                maxcol = 6
                Dim TextBoxColumn1 As System.Windows.Forms.DataGridTextBoxColumn
                Dim ts As System.Windows.Forms.DataGridTableStyle
                Try
                    ts = bpDataList.TableStyles(0)
                    TextBoxColumn1 = CType(ts.GridColumnStyles(col), DataGridTextBoxColumn)
                    ' #2 check value
                    ' must check col value
                    If TextBoxColumn1.TextBox.TextLength = TextBoxColumn1.TextBox.SelectionLength Then
                        If col = maxcol Then
                            bpDataList.CurrentCell = New DataGridCell(dg_cur.RowNumber, 0)
                            Cancel = True
                        End If
                    End If
                Catch ex As Exception
                    If col = maxcol Then
                        bpDataList.CurrentCell = New DataGridCell(dg_cur.RowNumber, 0)
                        Cancel = True
                    End If
                End Try
        End Select
GRID_KEY_END:
        ' Every key that gets this far, handled or not, enables Label3.
        Label3.ImageIndex = 0
        Label3.Cursor = System.Windows.Forms.Cursors.Hand
    End Sub


    ''' <summary>
    ''' Finds row in BpList and returns the editable row splus positions away. Before the first
    ''' entry it returns the first entry, past the last it returns the current row plus one, and a
    ''' row not in the list gives -1. With BpList 3, 4, 7: row 4 with +1 gives 7, row 3 with -1
    ''' gives 3, and row 7 with +1 gives 8 when the cursor is on row 7.
    ''' </summary>
    Private Function GetEditLine(ByVal row As Integer, ByVal splus As Integer) As Integer
        Dim lret As Integer
        Dim lret1 As Integer
        Dim dc_cur As DataGridCell
        Dim lbp_i As Integer
        For lbp_i = 0 To BpListCnt - 1
            If Integer.Parse(BpList(lbp_i)) = row Then
                If lbp_i + splus < 0 Then
                   lret1 = Integer.Parse(BpList(0))
                   lret = lret1
                   Return lret
                ElseIf lbp_i + splus > BpListCnt - 1 Then
                    dc_cur = bpDataList.CurrentCell
                    lret = dc_cur.RowNumber + 1
                    Return lret
                Else
                    lret1 = Integer.Parse(BpList(lbp_i + splus))
                    lret = lret1
                    Return lret
                End If
            End If
        Next lbp_i
        Return -1
    End Function

    Private Sub Label3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label3.Click
        Dim input_error_flg As Integer=0
        Dim error_row As Integer=0
        Dim result As System.Windows.Forms.DialogResult
        Dim err_msg As String
        Dim lp As Integer
        Dim cr As Integer
        Dim dc As DataGridCell

        If LastClick = &H200000 Then
            Exit Sub
        End If
        ' A disabled label ignores clicks; a successful save disables it until the next edit
        ' re-enables it.
        If sender.ImageIndex = libDefine.ICON_TYPE.DISABLE Then
            Exit Sub
        End If

        error_row = 0
        last_err = 0

        ' Moving the cursor to the last row's column 7 and back ends the cell edit in progress.
        ' ColumnChanging therefore runs for it and sets last_err before anything is saved. The hop
        ' is skipped in column 6, the check-box column that is toggled by clicking.
        If bpDataList.CurrentCell.ColumnNumber <> 6 Then
        dc = bpDataList.CurrentCell
        cr = dc.RowNumber()
        lp = dc.ColumnNumber()

        bpDataList.CurrentCell = New DataGridCell(bpDataList.BindingContext(bpDataList.DataSource, bpDataList.DataMember).Count - 1, 7)
        bpDataList.CurrentCell = New DataGridCell(cr, lp)
        End If

        ' A rejected value has already been reported and reverted, so saving stops here.
        If last_err Then
            last_err = 0
            Exit Sub
        End If
        BpCheckInputValue(input_error_flg, error_row)
        If input_error_flg > 0 Then
            err_msg = libLocalize.GetResourceString("BpInputValueCheckError")
            libMsgBox.subShowMessageBox(err_msg, _
                    1, result)

            ' input_error_flg minus one is the grid column of the first bad field; for example, 4
            ' puts the cursor on column 3 of error_row.
            bpDataList.CurrentCell=New DataGridCell(error_row, input_error_flg-1)
            Exit Sub
        End If

        ' Writes deletions, updates and inserts, then reloads from the database so the grid shows
        ' stored values and new ids.
        BpSetInputValue()
        If input_error_flg = 1 Then
            err_msg = libLocalize.GetResourceString("BpInputValueRegistError")
            libMsgBox.subShowMessageBox(err_msg, _
                    1, result)
            Exit Sub
        End If

        bpDataListSet()

        ' The label stays disabled until an edit re-enables it, and data_changed_flg makes the
        ' form close with OK.
        sender.imageindex = libDefine.ICON_TYPE.DISABLE
        sender.cursor = System.Windows.Forms.Cursors.Default
        data_changed_flg=1
    End Sub

    ''' <summary>
    ''' Both arrays are zero-terminated lists of up to 101 ids. Returns the first id in the after
    ''' list that is absent from the before list: before 5, 8 and after 5, 8, 12 give 12. If every
    ''' after id also appears before, target_measure_id is left unchanged.
    ''' </summary>
    Private Sub BpCheckTargetMeasureid(ByVal beforemeasureid() As Long, ByVal aftermeasureid() As Long, ByRef target_measure_id As Long)
        Dim i As Integer
        Dim j As Integer
        Dim target_flg As Integer

        For i = 0 To 100
            If aftermeasureid(i) = 0 Then
                Exit For
            End If

            target_flg = 0
            For j = 0 To 100
                If beforemeasureid(j) = 0 Then
                    Exit For
                End If
                If (aftermeasureid(i) <> 0) And (aftermeasureid(i) = beforemeasureid(j)) Then
                    target_flg = 1
                End If
            Next j
            If target_flg = 0 Then
                target_measure_id = aftermeasureid(i)
                Return
            End If
        Next i
    End Sub

    Private Sub bpDataList_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bpDataList.Click
        ' On mouse down, the cell is selected.
        ' After the mouse down event, the click event is followed.
        If dg_on_cell_flg Then
        Else
            Return
        End If
        Try
            ' Only columns 6 and 2 react: the cell is replaced with Not of itself, which flips the
            ' Boolean check box in column 6, and Label3 is enabled. Exceptions are ignored.
            If bpDataList.CurrentCell.ColumnNumber = 6 Or _
                        bpDataList.CurrentCell.ColumnNumber = 2 Then
                bpDataList.Item(sender.currentcell.rownumber, _
                                  sender.currentcell.columnnumber) = _
                                                    Not bpDataList.Item(sender.currentcell.rownumber, _
                                                  sender.currentcell.columnnumber)
                Label3.ImageIndex = 0
                Label3.Cursor = System.Windows.Forms.Cursors.Hand
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub DataGrid1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles bpDataList.MouseDown
        Dim hti As System.Windows.Forms.DataGrid.HitTestInfo

        ' Runs before Click and records whether the press hit a cell; a press on column 2 also
        ' enables Label3.
        hti = bpDataList.HitTest(e.X, e.Y)

        If hti.Type = DataGrid.HitTestType.Cell Then
            If hti.Column = 2 Then
                Label3.ImageIndex = 0
                Label3.Cursor = System.Windows.Forms.Cursors.Hand
            End If
            dg_on_cell_flg = True
        Else
            dg_on_cell_flg = False
        End If
    End Sub

    ''' <summary>
    ''' Returns a Decimal clamped to min..max, and non-numeric text gives min. With 40 and 300: 350
    ''' gives 300, 25 gives 40, and 120.7 stays 120.7 until the caller's Decimal.ToInt32 truncates
    ''' it to 120.
    ''' </summary>
    Private Function NumberLimit(ByVal num As String, ByVal min As Decimal, ByVal max As Decimal)
        Dim tmpnum As Decimal
        Dim rtn As Decimal=Decimal.Zero
        If Not IsNumeric(num) Then
            rtn = min
        Else
            tmpnum = Decimal.parse(num)
            If tmpnum < min Then
                rtn = min
            Else If tmpnum > max Then
                rtn = max
            Else
                rtn = tmpnum
            End If
        End If
        Return rtn
    End Function
End Class
