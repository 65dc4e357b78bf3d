' Fills and drives the user list form: it builds a filtered, sorted query over PersonalInfo and
' loads each row into both the grid's dataTable1 and the in-memory UserList, in the same order, so
' row n in one matches entry n in the other. Alongside the grid's own highlight, it keeps a
' separate record of selected rows in selectrowid, selectcount and lastclickrowid, which plain,
' Ctrl and Shift clicks and the Home and End keys update. ReadConfDB copies column titles and sort
' settings into libDefine.appConf, which SetUserList then reads to build its ORDER BY, and
' ChkConfDB inserts a default configuration row when none exists. Enter and menu commands pass the
' selected user through a password check to the graph or mode form, or into CSV export and import,
' and an import reloads the list afterwards. A timer blinks the user count once the list passes
' 1000 users.
Option Strict Off
Option Explicit On

Imports System.IO

Partial Public Class frmUserManagement
	Inherits System.Windows.Forms.Form

    ' ---------------------------------------------------------------
    ' ユーザリスト一覧を表示
    '
    ' Function : SetUserList
    '
    ' Retrun   : ユーザ数
    '
    ' ---------------------------------------------------------------
    Private Function SetUserList() As Integer
        ' i counts the rows read and is also each row's index in dataTable1 and UserList, so both
        ' stores stay aligned. It is the return value, and stays 0 when the list is not filled.
        Dim i As Integer = 0
        Dim db_user_id As String
        Dim db_memo1 As String
        Dim db_memo2 As String
        Dim db_user_name As String
        Dim db_user_pass As String
        Dim db_firstview_graph As String
        Dim db_use_language As String
        ' setRow stays 0 unless a row's id equals sel_user_data.user_id, so the cursor falls back
        ' to the first row when that user is no longer listed.
        Dim setRow As Integer = 0

        ' Both stores are cleared together so the indexes rebuilt below start from 0 in each.
        UserList.Clear()
        dataTable1.Clear()

        ' VB's Or evaluates both sides. Because this method sets user_list_view_flg to 1 on its
        ' way out, every call after the first fills the list whatever user_list_view holds, unless
        ' other code clears the flag.
        If libDefine.appConf.user_list_view = 0 Or libDefine.appConf.user_list_view_flg = 1 Then

            ' Wrapping %, & and _ in brackets makes each match literally inside LIKE. This runs
            ' before quotes are doubled, so a typed ' still reaches the query as ''. The brackets
            ' go into local copies, so the search terms kept for the next reload stay as typed.
            Dim srch_name As String = Me.srch_name
            Dim srch_memo1 As String = Me.srch_memo1
            Dim srch_memo2 As String = Me.srch_memo2
            srch_name = srch_name.Replace("%", "[%]")
            srch_name = srch_name.Replace("&", "[&]")
            srch_name = srch_name.Replace("_", "[_]")
            srch_memo1 = srch_memo1.Replace("%", "[%]")
            srch_memo1 = srch_memo1.Replace("&", "[&]")
            srch_memo1 = srch_memo1.Replace("_", "[_]")
            srch_memo2 = srch_memo2.Replace("%", "[%]")
            srch_memo2 = srch_memo2.Replace("&", "[&]")
            srch_memo2 = srch_memo2.Replace("_", "[_]")


            Dim sql_query As String
            Dim sort1 As String
            Dim sort2 As String
            Dim sort1_ord As String
            Dim sort2_ord As String

            ' The fixed USER_ID <> 0 condition keeps id 0 out of the list and lets every filter be
            ' appended with a plain AND.
            sql_query = "select * from PersonalInfo Where USER_ID <> 0"

            ' The name filter matches from the start of Sei (term then %), while both memo filters
            ' match anywhere (% on both sides). A typed a_b becomes Sei Like 'a[_]b%'.
            If srch_name <> "" Then
                sql_query = sql_query & " AND Sei Like '" & srch_name.Replace("'", "''") & "%'"
            End If
            If srch_memo1 <> "" Then
                sql_query = sql_query & " AND Memo1 Like '%" & srch_memo1.Replace("'", "''") & "%'"
            End If
            If srch_memo2 <> "" Then
                sql_query = sql_query & " AND Memo2 Like '%" & srch_memo2.Replace("'", "''") & "%'"
            End If

            ' Settings 0 to 3 choose USER_ID, SEI, Memo1 or Memo2, and 4 to 7 choose the same
            ' columns in the same order, so 5 gives SEI and, further down, DESC.
            Select Case libDefine.appConf.user_sort1
                Case 0, 4
                    sort1 = "USER_ID"
                Case 1, 5
                    sort1 = "SEI"
                Case 2, 6
                    sort1 = "Memo1"
                Case 3, 7
                    sort1 = "Memo2"
            End Select

            Select Case libDefine.appConf.user_sort2
                Case 0, 4
                    sort2 = "USER_ID"
                Case 1, 5
                    sort2 = "SEI"
                Case 2, 6
                    sort2 = "Memo1"
                Case 3, 7
                    sort2 = "Memo2"
            End Select

            ' An order string left unassigned concatenates as empty, so ascending is the default.
            ' With user_sort1 = 0 and user_sort2 = 5 the clause becomes " order by USER_ID,SEI
            ' DESC".
            If libDefine.appConf.user_sort1 > 3 Then
                sort1_ord = " DESC"
            End If
            If libDefine.appConf.user_sort2 > 3 Then
                sort2_ord = " DESC"
            End If

            sql_query = sql_query & " order by " & sort1 & sort1_ord & "," & sort2 & sort2_ord

            Db.openDB()
            ' result is a handle that is passed back into Db.nextDB and Db.result. The loop below
            ' keeps reading until nextDB returns True.
            Dim result = Db.query(sql_query)

            ' The rows go in while the grid is unbound, and the cursor is set only on a row that
            ' exists: Mono's DataGrid would move its cursor onto a row it has no room for yet, fail,
            ' and never move the cursor again.
            gridUserList.SetDataBinding(Nothing, "")
            Do While Not Db.nextDB(result)
                db_user_id = Db.result(result, "USER_ID")
                db_user_name = Db.result(result, "SEI")
                db_memo1 = Db.result(result, "MEMO1")
                db_memo2 = Db.result(result, "MEMO2")
                db_user_pass = Db.result(result, "PASSWORD_CODE")
                db_firstview_graph = Db.result(result, "FIRST_VIEW_GRAPH")
                db_use_language = Db.result(result, "USE_LANGUAGE")

                ' user_id is parsed first because the grid row needs the numeric id, and
                ' Integer.Parse throws on a non-numeric USER_ID. The fifth value added, i, records
                ' the row's index into UserList.
                Dim user_data As libDefine.sUserData
                user_data.user_id = Integer.Parse(db_user_id)
                dataTable1.Rows.Add(user_data.user_id, db_user_name, db_memo1, db_memo2, i)

                user_data.user_name = db_user_name
                user_data.memo1 = db_memo1
                user_data.memo2 = db_memo2
                user_data.pass = db_user_pass
                ' The graph and language settings go through libUtil.StringToInt rather than
                ' Integer.Parse.
                user_data.view_graph = libUtil.StringToInt(db_firstview_graph)
                user_data.use_language = libUtil.StringToInt(db_use_language)

                UserList.Add(user_data)
                ' CDbl compares the ids as numbers, so a text id such as "007" still matches 7.
                If CDbl(db_user_id) = sel_user_data.user_id Then
                    setRow = i
                End If
                i = i + 1
            Loop
            gridUserList.SetDataBinding(dataTable1.DefaultView, "")

            ' With no rows the cursor is not set at all.
            If i > 0 Then
                gridUserList.CurrentRowIndex = setRow
            End If


            ' The selection record restarts as a single row on the cursor, the same state the
            ' plain-click branch of gridUserList_CurrentCellChanged produces.
            selectrowid(0) = gridUserList.CurrentCell.RowNumber
            selectcount = 1
            lastclickrowid = selectrowid(0)

            lblNumberUsers.Text = i
            ' selectrowid is enlarged only past 500 rows, to an upper bound of i + 1. That leaves
            ' room for a Shift range that covers every listed row.
            If i > 500 Then
                ReDim Preserve selectrowid(i + 1)
            End If
            lblNumberUsers.Visible = True

            ' Above 1000 users the count turns red and Timer1 starts blinking it. At 1000 or fewer
            ' it is white and the timer is stopped, so the label stays visible.
            If i > 1000 Then
                lblNumberUsers.ForeColor = Color.Red
                Timer1.Enabled = True
            Else
                lblNumberUsers.ForeColor = Color.White
                Timer1.Enabled = False
            End If

            Db.closeDB()
        End If
        libDefine.appConf.user_list_view_flg = 1

        Return i
    End Function

    ' ---------------------------------------------------------------
    ' ユーザデータ削除(SELECT)
    '
    ' Procedure : DeleteUserData
    '
    ' Parameter :　なし
    ' 
    ' ---------------------------------------------------------------
    Private Sub DeleteUserData()
        ' Deletion follows the grid's own highlight, not selectrowid. Each highlighted index i is
        ' mapped to its user through GetUserData(i), which works because grid rows and UserList
        ' share one order.
        Dim i As Integer
        Dim delQeury As String
        Dim delQeury2 As String
        Dim delQeury3 As String
        Dim delQeury4 As String
        Dim delQeury5 As String
        Dim delQeury6 As String
        Dim delQeury7 As String
        Dim delQeury8 As String
        Dim delQeury9 As String

        Try
            Db.openDB()

            For i = 0 To UserList.count - 1
                '選択されている行であった場合 
                If gridUserList.IsSelected(i) Then
                    Dim user_data As libDefine.sUserData

                    user_data = GetUserData(i)

                    ' Each user's rows are removed from nine tables keyed by USER_ID, with
                    ' PersonalInfo, the table the list reads, eighth in order. The id is numeric
                    ' and is concatenated without quotes.
                    delQeury = "delete from BPData where USER_ID = " & user_data.user_id
                    delQeury2 = "delete from CommentTbl where USER_ID = " & user_data.user_id
                    delQeury3 = "delete from DrugTbl where USER_ID = " & user_data.user_id
                    delQeury4 = "delete from MonthlyBPData where USER_ID = " & user_data.user_id
                    delQeury5 = "delete from NPData where USER_ID = " & user_data.user_id
                    delQeury6 = "delete from PersonalConfBP where USER_ID = " & user_data.user_id
                    delQeury7 = "delete from PersonalConfNP where USER_ID = " & user_data.user_id
                    delQeury8 = "delete from PersonalInfo where USER_ID = " & user_data.user_id
                    delQeury9 = "delete from WeeklyBPData where USER_ID = " & user_data.user_id

                    Db.execute(delQeury)
                    Db.execute(delQeury2)
                    Db.execute(delQeury3)
                    Db.execute(delQeury4)
                    Db.execute(delQeury5)
                    Db.execute(delQeury6)
                    Db.execute(delQeury7)
                    Db.execute(delQeury8)
                    Db.execute(delQeury9)
                End If
            Next
        Catch ex As Exception
            ' A failed delete is undone in every table and told, so no user is left half deleted.
            Db.rollBack()
            fncShowMessageBox(GetResourceString("UmAlert_UserDeleteError"), 5)
        Finally
            ' Finally closes the connection after success and after the rollback alike.
            Db.closeDB()
        End Try

    End Sub

    ' ---------------------------------------------------------------
    ' 画面設定情報チェック
    '
    ' Procedure : ChkConfDB
    '
    ' Parameter : 無し
    ' 
    ' ---------------------------------------------------------------
    Private Sub ChkConfDB()
        ' Checks that configuration row 1 exists by counting it. When the count is 0, it inserts a
        ' row with the localized UmTitle2 to UmTitle4 names, sort settings 0 then 1 (USER_ID
        ' ascending, then SEI ascending) and list view 0.
        Dim cnt As Integer
        Dim sql_qeury_in As String
        Dim db_config_id As String

        db_config_id = "1"

        ' A new local libDB is used here, hiding the form's Db for the rest of this method.
        Dim Db As New libDB

        Db.openDB()
        Dim result = Db.query("select count(CONFIG_ID) as cnt from ConfigTbl Where CONFIG_ID = " & db_config_id)
        ' A count query yields a single row, so this loop runs once. cnt keeps its default of 0
        ' only if no row comes back.
        Do While Not Db.nextDB(result)
            cnt = Integer.Parse(Db.result(result, "cnt"))
        Loop
        If cnt = 0 Then
            Dim set_name1 As String
            Dim set_name2 As String
            Dim set_name3 As String

            set_name1 = GetResourceString("UmTitle2")
            set_name2 = GetResourceString("UmTitle3")
            set_name3 = GetResourceString("UmTitle4")

            sql_qeury_in = "insert into ConfigTbl " & _
                        "(CONFIG_ID,USER_SET_NAME1,USER_SET_NAME2,USER_SET_NAME3,USER_SORT1,USER_SORT2,USER_LIST_VIEW) values " & _
                        "(" & db_config_id & "," & _
                        "'" & set_name1 & "'," & _
                        "'" & set_name2 & "'," & _
                        "'" & set_name3 & "'," & _
                        "0,1,0)"
            Db.execute(sql_qeury_in)
        End If

        Db.closeDB()

    End Sub
    ' ---------------------------------------------------------------
    ' 画面設定情報読込
    '
    ' Procedure : ReadConfDB
    '
    ' Parameter : 無し
    ' 
    ' ---------------------------------------------------------------
    Private Sub ReadConfDB()
        ' Copies configuration row 1 into libDefine.appConf. If that row is missing the loop never
        ' runs and appConf keeps its earlier values.
        Dim db_config_id As String
        db_config_id = "1"

        Db.openDB()
        Dim result = Db.query("select * from ConfigTbl Where CONFIG_ID = " & db_config_id)
        Do While Not Db.nextDB(result)
            libDefine.appConf.user_set_name1 = Db.result(result, "USER_SET_NAME1")
            libDefine.appConf.user_set_name2 = Db.result(result, "USER_SET_NAME2")
            libDefine.appConf.user_set_name3 = Db.result(result, "USER_SET_NAME3")
            libDefine.appConf.user_sort1 = Db.result(result, "USER_SORT1")
            libDefine.appConf.user_sort2 = Db.result(result, "USER_SORT2")
            libDefine.appConf.user_list_view = Db.result(result, "USER_LIST_VIEW")
        Loop
        Db.closeDB()

        ' Grid columns 1 to 3 take the configured names as headers, and column 0 keeps its own.
        ' Refresh redraws the grid with the new headers.
        gridUserList.TableStyles(0).GridColumnStyles(1).HeaderText = libDefine.appConf.user_set_name1
        gridUserList.TableStyles(0).GridColumnStyles(2).HeaderText = libDefine.appConf.user_set_name2
        gridUserList.TableStyles(0).GridColumnStyles(3).HeaderText = libDefine.appConf.user_set_name3
        gridUserList.Refresh()

        ' Doubling & makes each label show a literal ampersand instead of turning the next
        ' character into an underlined access key. A configured "A&B" displays as A&B.
        lblSearchUser.Text = libDefine.appConf.user_set_name1.Replace("&", "&&")
        lblSearchMemo1.Text = libDefine.appConf.user_set_name2.Replace("&", "&&")
        lblSearchMemo2.Text = libDefine.appConf.user_set_name3.Replace("&", "&&")


    End Sub


    ' ---------------------------------------------------------------
    ' グラフウィンドウを開く
    '
    ' Procedure : OpenGraphWindow
    '
    ' Parameter : 無し
    ' 
    ' ---------------------------------------------------------------
    Private Sub OpenGraphWindow()
        ' Both forms are created up front, but only one of them is handed to
        ' appMain.addFormProcess.
        Dim selectform As New frmGraphMain()    'グラフ画面
        Dim selAppForm As New frmAppSelect


        ' With an empty list nothing opens and this form stays open. Otherwise this form closes
        ' once the next form has been queued.
        If UserList.count <> 0 Then
            selectform.SetUser(GetSelectUserData())

            'Checkboxが失われるのでレベルを見てグラフかモード選択か決める
            If GetSelectUserData.view_graph = 0 Then
                selAppForm.SetUser(GetSelectUserData())
                appMain.addFormProcess(selAppForm)
            Else
                appMain.addFormProcess(selectform)
            End If

            selectform.Activate()

            Me.Close()
        End If

    End Sub

    '---------------------------------------
    '  メニューイベント
    '---------------------------------------

    Private Sub mnCsv_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnCsv.Click
        ' Menu handlers only forward to the procedures below.
        CreateCsvProc()
    End Sub


    Private Sub mnCsvImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnCsvImport.Click
        ImportCsvProc()
    End Sub

    ''' <summary>
    ''' End stops the whole application at once, without raising the usual form closing events.
    ''' </summary>
    Private Sub MenuItem7_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem7.Click
        End
    End Sub

    Private Sub MenuItem12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem12.Click

        Try
            ' The help file path is the startup folder joined with a backslash. Any failure to
            ' start it, such as a missing file, shows BiHelpFileError instead of throwing.
            System.Diagnostics.Process.Start(Application.StartupPath & "\" + libDefine.HelpFileName)
        Catch ex As Exception
            Dim msg As String = GetResourceString("BiHelpFileError")
            fncShowMessageBox(msg, 5)
        End Try

    End Sub

    Private Sub MenuItem14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem14.Click
        Dim frmVersion As New frmVersion

        ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here by
        ' hand, as the other dialogs in this file are.
        frmVersion.ShowDialog()
        frmVersion.Dispose()

    End Sub

    ' ---------------------------------------------------------------
    ' 選択されたユーザのパスワードを確認
    '
    ' Procedure : ConfirmPassword
    '
    ' Parameter : 無し
    ' 
    ' ---------------------------------------------------------------
    Private Function ConfirmPassword(ByVal udata As libDefine.sUserData)
        ' A user with an empty password passes without a prompt. Otherwise only an OK from the
        ' login dialog counts as confirmed, and any other result returns False.
        If udata.pass <> "" Then
            Dim selectform As New frmLoginPassword()   'パスワード入力画面
            Dim ret As DialogResult

            selectform.SetUser(udata)
            ret = selectform.ShowDialog()
            selectform.Dispose()

            If ret = DialogResult.OK Then
                Return True
            End If
            Return False
        End If

        Return True

    End Function

    ' ---------------------------------------------------------------
    ' Ctrl&Clickで選択
    '
    ' Function :  Ctrl_and_Click_Select
    '
    ' Return : 無し
    '
    ' 
    ' ---------------------------------------------------------------
    Private Sub Ctrl_and_Click_Select(ByVal rowid As Integer)
        ' Toggles rowid in the selection record. A row already present is removed by shifting
        ' later entries down one place, and an absent row is appended. With [2,5,7], rowid 5 gives
        ' [2,7] with the freed slot set to 0, while rowid 9 gives [2,5,7,9].
        Dim i As Integer
        Dim f As Boolean
        Dim d As Integer

        f = False

        ' The scan does not stop at the first match, so d ends at the last position holding rowid.
        For i = 0 To selectcount - 1
            If selectrowid(i) = rowid Then
                f = True
                d = i
            End If
        Next

        If f = True Then
            For i = d To selectcount - 1
                ' This guard stops the shift before it reads the slot past the last used entry.
                If i >= selectcount - 1 Then
                    Exit For
                End If
                selectrowid(i) = selectrowid(i + 1)
            Next
            selectrowid(selectcount - 1) = 0
            selectcount = selectcount - 1
        Else
            selectrowid(selectcount) = rowid
            selectcount = selectcount + 1
        End If

    End Sub
    ' ---------------------------------------------------------------
    ' Shift&Clickで選択
    '
    ' Function : Shift_and_Click_Select
    '
    ' Return : 無し
    '
    '
    ' ---------------------------------------------------------------
    Private Sub Shift_and_Click_Select(ByVal rowid As Integer)
        ' Replaces the record with the inclusive range between lastclickrowid and rowid, listed
        ' starting from lastclickrowid. Anchor 6 and click 3 give [6,5,4,3] with count 4, and
        ' anchor 3 and click 6 give [3,4,5,6].
        Dim i As Integer

        selectcount = 0

        If lastclickrowid <= rowid Then
            For i = 0 To rowid - lastclickrowid
                selectrowid(i) = lastclickrowid + i
                selectcount = selectcount + 1
            Next
        Else
            For i = 0 To lastclickrowid - rowid
                selectrowid(i) = lastclickrowid - i
                selectcount = selectcount + 1
            Next
        End If

    End Sub


    ' ---------------------------------------------------------------
    ' 行選択
    '
    ' function :　 gridUserList_CurrentCellChanged
    '
    ' 
    ' ---------------------------------------------------------------
    Private Sub gridUserList_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles gridUserList.CurrentCellChanged

        ' ModifierKeys is compared with =, so only Ctrl alone or Shift alone counts. Ctrl+Shift or
        ' any other mix falls through to the plain branch and records just the new row.
        If Control.ModifierKeys = Keys.Control Then

            Ctrl_and_Click_Select(gridUserList.CurrentCell.RowNumber)

            ' After a Ctrl click, the clicked row becomes the anchor for a following Shift click.
            lastclickrowid = gridUserList.CurrentCell.RowNumber

        ElseIf Control.ModifierKeys = Keys.Shift Then

            Shift_and_Click_Select(gridUserList.CurrentCell.RowNumber)

            ' After a Shift range, selectrowid(0) still holds the old anchor, so successive Shift
            ' clicks all extend from the same row.
            lastclickrowid = selectrowid(0)

        Else

            selectrowid(0) = gridUserList.CurrentCell.RowNumber
            selectcount = 1
            lastclickrowid = selectrowid(0)
        End If

    End Sub

    Private Sub gridUserList_CmdKeyEvent(ByRef keyData As Keys, ByRef Cancel As Boolean) Handles gridUserList.CmdKeyEvent
        ' Masking with KeyCode strips the modifiers, so Ctrl+Up still reaches Case Keys.Up.
        ' Setting Cancel to True keeps the grid from handling the key itself.
        Dim key As Keys = keyData And Keys.KeyCode

        Try

            Select Case key

                Case Keys.Enter

                    ' if nothing data is displayed : escape
                    If UserList.count <= 0 Then
                        Return
                    End If

                    'check the number of the higlight cells
                    Dim ChkSelNum As Integer
                    ChkSelNum = CheckSelectCount()

                    ' Enter opens a user only when exactly one row is selected and that user's
                    ' password is confirmed. Zero rows or several rows do nothing.
                    If ChkSelNum = 1 Then
                        If ConfirmPassword(GetSelectUserData()) = True Then
                            OpenGraphWindow()
                        End If
                    End If


                Case Keys.Tab

                    ' Tab and Delete are swallowed, so neither key moves focus out of the grid nor
                    ' acts on its rows.
                    Cancel = True

                Case Keys.Delete

                    Cancel = True

                Case Keys.Up
                    ' keyData And Keys.Control is nonzero only while Ctrl is held, and it converts
                    ' to True. Ctrl+Up and Ctrl+Down are blocked, while plain arrows reach the
                    ' grid.
                    If keyData And Keys.Control Then
                        Cancel = True
                    End If

                Case Keys.Down
                    If keyData And Keys.Control Then
                        Cancel = True
                    End If

                Case Keys.Left, Keys.Right

                    ' Currentcolが複数設定されてしまう対策
                    Cancel = True
                    Return

                Case Keys.Home
                    ' Home and End reset the record to one row, the first or the last, and use
                    ' OneLineSelect to move both the highlight and the cursor there.
                    selectrowid(0) = 0
                    selectcount = 1
                    lastclickrowid = selectrowid(0)
                    Call OneLineSelect(0)
                    Cancel = True

                Case Keys.End
                    selectrowid(0) = UserList.count - 1
                    selectcount = 1
                    lastclickrowid = selectrowid(0)
                    Call OneLineSelect(UserList.count - 1)
                    Cancel = True
                Case Else

            End Select

        Catch ex As Exception
            ' Any exception while handling a key cancels that key instead of letting the exception
            ' escape the event.
            Cancel = True
        End Try
    End Sub

    Private Sub OneLineSelect(ByVal row As Integer)
        Dim i As Integer

        ' Every listed row is visited, so exactly one row is left highlighted. The cursor then
        ' moves to column 0 of that row.
        For i = 0 To UserList.count - 1
            If i = row Then
                gridUserList.Select(i)
            Else
                gridUserList.UnSelect(i)
            End If
        Next

        gridUserList.CurrentCell = New DataGridCell(row, 0)

    End Sub


    ' ---------------------------------------------------------------
    ' タイマー(閉じる場合) 
    '
    ' function :　CloseTimer_Tick
    '
    ' 
    ' ---------------------------------------------------------------
    Private Sub CloseTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseTimer.Tick
        ' Closes the form on the tick of CloseTimer.
        Me.Close()
    End Sub

    ' ---------------------------------------------------------------
    ' CSV作成
    '
    ' Procedure : CreateCsvProc
    '
    ' ---------------------------------------------------------------
    Private Sub CreateCsvProc()
        Dim chkVal As Integer
        Dim i As Integer
        Dim msg As String
        Dim ret As Integer
        Dim user_data As libDefine.sUserData
        Dim chk_pass As Boolean

        ' Export needs at least one selected row. Each selected user who has a password must pass
        ' ConfirmPassword, and the first failed prompt stops the whole export.
        chkVal = CheckSelectCount()

        If chkVal > 0 Then

            '*****************************************************
            ' パスワードチェック
            '*****************************************************
            chk_pass = True
            For i = 0 To UserList.count - 1
                If gridUserList.IsSelected(i) Then

                    user_data = GetUserData(i)

                    If user_data.pass <> "" Then
                        If ConfirmPassword(user_data) = False Then
                            chk_pass = False
                            Exit For
                        End If
                    End If
                End If
            Next
            '*****************************************************

            If chk_pass = True Then
                Dim csvList As New frmUserCsvSelect()
                Dim userCsvOut As New frmUserCsvOutput()    '出力方向確認画面
                Dim csvPrg As New frmBpDataOutputProgress()   '出力進捗画面

                Dim ret_out_dir As DialogResult
                Dim ret_out_csvtype As DialogResult
                Dim output_user As String

                ' The CSV-type, output-location and progress dialogs run in turn, and each needs
                ' OK before the next opens. OutPutFileName and OutPutCsvType are read only after
                ' those dialogs have returned.
                ret_out_csvtype = csvList.ShowDialog()
                csvList.Dispose()
                If ret_out_csvtype = DialogResult.OK Then
                    ret_out_dir = userCsvOut.ShowDialog()
                    userCsvOut.Dispose()
                    If ret_out_dir = DialogResult.OK Then
                        ' A target with no file name part aborts with ExportAbort before any data
                        ' is gathered.
                        If System.IO.Path.GetFileNameWithoutExtension(OutPutFileName) = "" Then
                            msg = GetResourceString("ExportAbort")
                            fncShowMessageBox(msg, 0)
                            Exit Sub
                        End If

                        output_user = GetSelectUserList()

                        ' An empty user list string ends the export silently.
                        If output_user <> "" Then
                            If CheckReadOnly(OutPutFileName) = False Then
                                msg = GetResourceString("ExportAbort")
                                fncShowMessageBox(msg, 0)
                                Exit Sub
                            End If

                            csvPrg.SetOutputUserList(output_user, OutPutFileName, OutPutCsvType)
                            Me.Refresh()
                            ret = csvPrg.ShowDialog()
                            csvPrg.Dispose()

                            ' Only OK and Abort from the progress dialog produce a message, and
                            ' any other result ends quietly.
                            If ret = DialogResult.OK Then
                                msg = GetResourceString("BiCompletedMsg")
                                Dim msgBoxStyle As Integer = 0
                                fncShowMessageBox(msg, msgBoxStyle)
                            ElseIf ret = DialogResult.Abort Then
                                msg = GetResourceString("ExportAbort")
                                Dim msgBoxStyle As Integer = 0
                                fncShowMessageBox(msg, msgBoxStyle)
                            End If
                        End If

                    End If
                End If
            End If
        End If

    End Sub

    ' ---------------------------------------------------------------
    ' CSVインポート
    '
    ' Procedure : ImportCsvProc
    '
    ' ---------------------------------------------------------------
    Private Sub ImportCsvProc()
        Dim fdlg As New OpenFileDialog()
        Dim impPrg As frmImportProgress
        Dim FileName As String

        Dim msg As String
        Dim msgBoxStyle As Integer
        Dim ret As Integer
        Dim cur_row

        ' cur_row is saved because SetUserList moves the cursor to the remembered user's row.
        ' After the reload the cursor is put back on the saved row index instead.
        cur_row = gridUserList.CurrentCell.RowNumber

        Dim retStatus As Integer

        ' retStatus means: -1 no first file, 0 OK, -2 Ignore, 1 Cancel, 2 any other result. Only
        ' 0, 1 and 2 pick a message below.
        retStatus = -1

        ' Both file prompts appear before any import starts. Cancelling a prompt returns "", which
        ' skips that import.
        FileName = SelectCsvFile(0)
        Dim FileName2 = SelectCsvFile(1)

        If FileName <> "" Then
            impPrg = New frmImportProgress()
            ' Both imports go to the user on the cursor row, the one the list shows as selected.
            impPrg.SetUserID(GetSelectUserData().user_id)
            ' The second argument matches the mode given to SelectCsvFile, 0 for the first file
            ' and 1 for the second.
            impPrg.SetFileName(FileName, 0)

            ret = impPrg.ShowDialog()
            impPrg.Dispose()

            If ret = DialogResult.OK Then
                retStatus = 0
            ElseIf ret = DialogResult.Ignore Then
                retStatus = -2
            ElseIf ret = DialogResult.Cancel Then
                retStatus = 1
            Else
                retStatus = 2
            End If
        End If

        ' The second import runs only while retStatus is 0 or less: no first file, first import
        ' OK, or first import ignored. A first Cancel (1) skips it and shows ImportAbort.
        If FileName2 <> "" And retStatus <= 0 Then
            impPrg = New frmImportProgress()
            impPrg.SetUserID(GetSelectUserData().user_id)
            impPrg.SetFileName(FileName2, 1)

            ret = impPrg.ShowDialog()
            impPrg.Dispose()

            If ret = DialogResult.OK Then
                retStatus = 0
            ElseIf ret = DialogResult.Ignore Then
                retStatus = -2
            ElseIf ret = DialogResult.Cancel Then
                retStatus = 1
            Else
                retStatus = 2
            End If
        End If


        If retStatus = 0 Then
            msg = GetResourceString("ImportCompleted")
            msgBoxStyle = 0
        ElseIf retStatus = 1 Then
            msg = GetResourceString("ImportAbort")
            msgBoxStyle = 0
        ElseIf retStatus = 2 Then
            msg = GetResourceString("ImportAlert")
            msgBoxStyle = 6
        End If

        'ユーザ一覧の再表示
        SetUserList()
        gridUserList.CurrentRowIndex = cur_row

        IconInit()              '表示画面アイコン再設定

        ' msg stays Nothing when no branch set it, and VB compares Nothing equal to "", so no box
        ' appears for statuses -1 and -2.
        If msg <> "" Then
            fncShowMessageBox(msg, msgBoxStyle)
        End If

    End Sub

    ' ---------------------------------------------------------------
    ' Csvファイル選択
    '
    ' Function : SelectCsvFile
    '
    ' Retrun   : 選択されたファイル名　キャンセル時は""
    '
    ' 
    ' ---------------------------------------------------------------
    Private Function SelectCsvFile(ByVal md As Integer) As String
        ' Opens a file dialog on the Desktop with the second entry of OpenFileFilter preselected,
        ' since FilterIndex counts from 1. md 0 uses OpenFileTitle and any other value uses
        ' OpenFileTitle2. Returns the chosen path, or "" when cancelled.
        Dim fdlg As New OpenFileDialog()
        Dim cur_row
        Dim ret As DialogResult

        cur_row = gridUserList.CurrentCell.RowNumber

        ' 存在するファイル名を取得
        fdlg.FileName = ""
        fdlg.InitialDirectory = System.Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
        fdlg.Filter = GetResourceString("OpenFileFilter")
        fdlg.FilterIndex = 2
        If md = 0 Then
            ' ダイアログボックスのタイトル
            fdlg.Title = GetResourceString("OpenFileTitle")
        Else
            ' ダイアログボックスのタイトル
            fdlg.Title = GetResourceString("OpenFileTitle2")
        End If
        ' フォルダの復元
        fdlg.RestoreDirectory = True
        ' 存在しない場合は警告ダイアログの表示
        fdlg.CheckFileExists = True
        fdlg.CheckPathExists = True

        Dim Filename As String
        Filename = ""
        ret = fdlg.ShowDialog()

        If ret = DialogResult.OK Then
            Filename = fdlg.FileName
        End If

        Return Filename

    End Function

    ' ---------------------------------------------------------------
    ' タイマー処理
    '
    ' function : Timer1_Tick
    '
    ' 
    ' ---------------------------------------------------------------
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Xor 1 flips the low bit of BlinkSync on each tick. The label hides on 1 and shows on 0,
        ' so it blinks once every two ticks.
        BlinkSync = BlinkSync Xor 1

        If BlinkSync = 1 Then
            lblNumberUsers.Visible = False
        Else
            lblNumberUsers.Visible = True
        End If

    End Sub
End Class
