' Runs the user-management window. It builds a read-only grid over a DataTable whose hidden Line
' column points each grid row back to its entry in UserList, and fills it through SetUserList
' using the srch_* filter strings. The stored selection (selectrowid and selectcount) is reapplied
' on every grid paint, and the paint handler also enables or disables open, edit and CSV by how
' many rows are selected. The icon buttons share hover and press handlers that swap ImageIndex,
' and btnIcon1, 4, 5, 6 and 7 act only when LastClick holds the left button. Open, edit and delete
' pass ConfirmPassword first, and after a successful add, edit, delete or options dialog the list
' is reloaded and IconInit runs again.
Partial Public Class frmUserManagement
    Inherits System.Windows.Forms.Form

#Region "Form関連処理"
    '-----------------------------------------------------------
    'フォーム　ロード処理
    '-----------------------------------------------------------
    Private Sub frmUserManagement_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim ColNo As DataColumn
        Dim ColName As DataColumn
        Dim ColMemo1 As DataColumn
        Dim ColMemo2 As DataColumn
        Dim ColLine As DataColumn
        Dim TextColumn1 As DataGridTextBoxColumn
        Dim TextColumn2 As DataGridTextBoxColumn
        Dim TextColumn3 As DataGridTextBoxColumn
        Dim TextColumn4 As DataGridTextBoxColumn
        Dim TextColumn5 As DataGridTextBoxColumn
        Dim tableStyle As DataGridTableStyle

        ' The search filters start empty, so the first SetUserList below lists every user.
        ErrNo = 0
        srch_name = ""
        srch_memo1 = ""
        srch_memo2 = ""
        ' selectrowid gets 501 slots (0 to 500), but only the first selectcount entries count as
        ' the stored selection.
        ReDim selectrowid(500)

        ' Language serial 3 takes the AppTitle2 title; every other language uses AppTitle.
        If libLocalize.GetLanguageSerial = 3 Then
            Me.Text = libLocalize.GetResourceString("AppTitle2")
        Else
            Me.Text = libLocalize.GetResourceString("AppTitle")
        End If


        Try
            'コンフィグチェック
            Call ChkConfDB()
            libDefine.appConf.user_list_view_flg = 0

            'ユーザーリスト
            lblNumberUsers.Parent = pboxTop

            'ユーザーリストTBL1
            dataTable1 = dataSet1.Tables.Add("UserListTbl")
            ' "No" is typed Int32 so the view sorts it numerically; the other columns take the
            ' DataColumn default type of String.
            ColNo = dataTable1.Columns.Add("No", GetType(System.Int32))
            ColName = dataTable1.Columns.Add("UserName")
            ColMemo1 = dataTable1.Columns.Add("Memo1")
            ColMemo2 = dataTable1.Columns.Add("Memo2")
            ' Line holds each row's index into UserList. GetUserData reads it back as grid column
            ' 4, so it must stay the fifth column.
            ColLine = dataTable1.Columns.Add("Line")

            ' The style applies only to the table whose name equals MappingName. Its row height
            ' gheight is also the unit that the double-click hit test uses.
            tableStyle = New DataGridTableStyle()
            tableStyle.MappingName = dataTable1.TableName
            tableStyle.RowHeadersVisible = False
            tableStyle.PreferredRowHeight = gheight
            tableStyle.SelectionBackColor = Color.FromArgb(118, 221, 204)
            tableStyle.SelectionForeColor = Color.Black
            gridUserList.TableStyles.Add(tableStyle)


            TextColumn1 = New DataGridTextBoxColumn()
            TextColumn2 = New DataGridTextBoxColumn()
            TextColumn3 = New DataGridTextBoxColumn()
            TextColumn4 = New DataGridTextBoxColumn()
            TextColumn5 = New DataGridTextBoxColumn()

            'カラム定義
            TextColumn1.MappingName = ColNo.ColumnName
            TextColumn2.MappingName = ColName.ColumnName
            TextColumn3.MappingName = ColMemo1.ColumnName
            TextColumn4.MappingName = ColMemo2.ColumnName

            'Sorting
            TextColumn5.MappingName = ColLine.ColumnName

            ' Column 5 (Line) gets width 0 below: it stays in the grid, so Item(row, 4) can read
            ' it, but shows nothing.
            TextColumn1.Width = 93		'75*1.25
            TextColumn2.Width = 134
            TextColumn3.Width = 138
            TextColumn4.Width = 138

            'Sorting
            TextColumn5.Width = 0

            TextColumn1.HeaderText = libLocalize.GetResourceString("UmTitle1")
            TextColumn2.HeaderText = libLocalize.GetResourceString("UmTitle2")
            TextColumn3.HeaderText = libLocalize.GetResourceString("UmTitle3")
            TextColumn4.HeaderText = libLocalize.GetResourceString("UmTitle4")

            'Sorting
            ColLine.ColumnMapping = System.Data.MappingType.Hidden

            'リスト最左の選択行マーク部を消す。
            TextColumn1.ReadOnly = True
            TextColumn2.ReadOnly = True
            TextColumn3.ReadOnly = True
            TextColumn4.ReadOnly = True

            'Sorting
            TextColumn5.ReadOnly = True

            ' Column styles are added in table order, which makes grid column index 4 the Line
            ' column.
            tableStyle.GridColumnStyles.Add(TextColumn1)
            tableStyle.GridColumnStyles.Add(TextColumn2)
            tableStyle.GridColumnStyles.Add(TextColumn3)
            tableStyle.GridColumnStyles.Add(TextColumn4)

            'Sorting
            tableStyle.GridColumnStyles.Add(TextColumn5)

            'バインドすれば、デフォルトビューができる。
            '     デフォルトビュー(View)の設定
            dataTable1.DefaultView.AllowNew = False
            ' With these off, rows can't be added, deleted or edited through the view, even though
            ' gridUserList.ReadOnly is set to False below.
            dataTable1.DefaultView.AllowDelete = False
            dataTable1.DefaultView.AllowEdit = False

            gridUserList.RowHeadersVisible = False
            gridUserList.ReadOnly = False
            ' Binding to DefaultView lets the grid sort through the view. Sorting reorders the
            ' rows, which is why the Line index is needed to find each row's user.
            gridUserList.SetDataBinding(dataTable1.DefaultView, "")
            gridUserList.SetOnCursor(1)

            ' ReadConfDB runs before SetUserList, the same order OpenOptionForm uses after the
            ' settings change.
            ReadConfDB()
            Me.Refresh()

            Call SetUserList()

            ' IconInit must follow SetUserList, since it looks up the current row of the freshly
            ' filled grid.
            Call IconInit()

            ' The current row is seeded as the stored selection so the first Paint selects it;
            ' with no users nothing is seeded.
            If UserList.count > 0 Then
                selectrowid(0) = gridUserList.CurrentRowIndex
                selectcount = 1
                lastclickrowid = selectrowid(0)
            End If

            ' Setting TopMost on and then off brings the window in front once without keeping it
            ' on top.
            Me.TopMost = True
            Me.Activate()
            Me.Focus()
            Me.WindowState = FormWindowState.Normal
            Me.TopMost = False

            BlinkSync = 0

        Catch ex As Exception

            'データファイルのアクセスでエラー（コンフィグファイル、ルートワードファイル、RWファインデックスファイルアクセスエラー）
            Me.Enabled = False
            Me.Visible = False
            ' タイマーをONにしてタイマーイベントを有効にする。
            CloseTimer.Enabled = True
        End Try


    End Sub

    ''' <summary>
    ''' Handles the form's Closed event and switches Timer1 off so its timer events stop once the
    ''' form is gone.
    ''' </summary>
    Private Sub frmGraphMain_Close(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Closed
        ' タイマーオフでイベント無効
        Timer1.Enabled = False

    End Sub


    'ユーザ情報をセット
    Public Sub SetUser(ByVal udata As libDefine.sUserData)
        sel_user_data = udata
    End Sub

    ''' <summary>
    ''' GetUserData returns user_id -1 when UserList is empty, so the per-user icons and menus turn
    ''' off for an empty list. btnIcon3 and btnIcon6 stay at index 0 either way, so adding users and
    ''' opening options still work. Paint later overrides btnIcon1 and btnIcon4 by selection count.
    ''' </summary>
    Private Sub IconInit()
        Dim selonedata As libDefine.sUserData
        selonedata = GetSelectUserData()

        btnIcon3.ImageIndex = 0
        btnIcon6.ImageIndex = 0

        If selonedata.user_id = -1 Then
            btnIcon1.ImageIndex = 3
            btnIcon4.ImageIndex = 3
            btnIcon5.ImageIndex = 3
            btnIcon7.ImageIndex = 3
            btnIcon1.Cursor = Cursors.Default
            btnIcon4.Cursor = Cursors.Default
            btnIcon5.Cursor = Cursors.Default
            btnIcon7.Cursor = Cursors.Default
            mnEdit.Enabled = False
            mnDelete.Enabled = False
            mnCsvImport.Enabled = False
        Else
            btnIcon1.ImageIndex = 0
            btnIcon4.ImageIndex = 0
            btnIcon5.ImageIndex = 0
            btnIcon7.ImageIndex = 0
            btnIcon1.Cursor = Cursors.Hand
            btnIcon4.Cursor = Cursors.Hand
            btnIcon5.Cursor = Cursors.Hand
            btnIcon7.Cursor = Cursors.Hand
            mnEdit.Enabled = True
            mnDelete.Enabled = True
            mnCsvImport.Enabled = True
        End If
    End Sub

#End Region

#Region "Icon関連処理"

    '----------------------------------------------------
    'アイコン用プロシージャー
    '----------------------------------------------------
    Private Sub btnIcon_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                                                          Handles btnIcon1.MouseHover, btnIcon3.MouseHover, btnIcon4.MouseHover, _
                                                          btnIcon5.MouseHover, btnIcon6.MouseHover, btnIcon7.MouseHover

        ' Hovering shows the over image unless the icon is disabled or already pressed, so a held
        ' button keeps its pressed image.
        If sender.ImageIndex <> libDefine.ICON_TYPE.DISABLE Then
            If sender.ImageIndex <> libDefine.ICON_TYPE.MOUSE_DOWN Then
                sender.ImageIndex = libDefine.ICON_TYPE.MOUSE_OVER
            End If

        End If

    End Sub

    Private Sub btnIcon_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                                                          Handles btnIcon1.MouseLeave, btnIcon3.MouseLeave, btnIcon4.MouseLeave, _
                                                          btnIcon5.MouseLeave, btnIcon6.MouseLeave, btnIcon7.MouseLeave

        ' Leaving resets to NORMAL from any state except disabled, including from the pressed
        ' image.
        If sender.ImageIndex <> libDefine.ICON_TYPE.DISABLE Then

            sender.ImageIndex = libDefine.ICON_TYPE.NORMAL

        End If

    End Sub


    Private Sub btnIcon_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
                                                          Handles btnIcon1.MouseDown, btnIcon3.MouseDown, btnIcon4.MouseDown, _
                                                          btnIcon5.MouseDown, btnIcon6.MouseDown, btnIcon7.MouseDown

        ' LastClick is recorded before the right-button exit, because the click handlers read it
        ' to ignore right-clicks.
        LastClick = e.Button
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            Exit Sub
        End If

        If sender.ImageIndex <> libDefine.ICON_TYPE.DISABLE Then
            sender.ImageIndex = libDefine.ICON_TYPE.MOUSE_DOWN
        End If

    End Sub

    Private Sub btnIcon_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
                                                          Handles btnIcon1.MouseUp, btnIcon3.MouseUp, btnIcon4.MouseUp, _
                                                          btnIcon5.MouseUp, btnIcon6.MouseUp, btnIcon7.MouseUp

        ' On release, a pressed image turns into the hover image, since the pointer is still over
        ' the icon; a NORMAL image stays NORMAL.
        If sender.ImageIndex <> libDefine.ICON_TYPE.DISABLE Then
            If sender.ImageIndex <> libDefine.ICON_TYPE.NORMAL Then
                sender.ImageIndex = libDefine.ICON_TYPE.MOUSE_OVER
            End If
        End If

    End Sub

    'スタートキーが押されたら、フォーカスを移動する。複数行テキスト以外
    Private Sub txt_KeyDownobject(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
                                                             Handles txtMemo2.KeyDown, _
                                                             txtMemo1.KeyDown, _
                                                             txtUserName.KeyDown
        Dim back As Boolean

        If e.KeyCode <> Keys.Enter Then
            Exit Sub
        End If

        ' Only Shift on its own counts as going back; Shift together with Ctrl or Alt moves
        ' forward.
        If e.Modifiers = Keys.Shift Then
            back = True
        Else
            back = False
        End If

        ' The arguments limit the move to tab-stop controls, include nested containers and wrap
        ' past the last control. Handled keeps the Enter key from reaching the text box.
        Me.SelectNextControl(Me.ActiveControl, Not back, True, True, True)
        e.Handled = True

    End Sub

    Private Sub TextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) _
                                                             Handles txtMemo2.KeyPress, _
                                                             txtMemo1.KeyPress, _
                                                             txtUserName.KeyPress
        ' The '[' key is swallowed in these three boxes, so it can't be typed into the name or
        ' memo search fields.
        If e.KeyChar = "["c Then
            e.Handled = True
        End If
    End Sub

    'ユーザー一覧にenterキーを送った時の処理にも使う
    Private Sub btnIcon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                                                          Handles btnIcon1.Click
        Dim selonedata As libDefine.sUserData

        ' LastClick comes from the most recent MouseDown on an icon or on the grid, so the click
        ' acts only if that press was the left button.
        If LastClick <> MouseButtons.Left Then
            Exit Sub
        End If

        If sender.ImageIndex = libDefine.ICON_TYPE.DISABLE Then
            Exit Sub
        End If

        selonedata = GetSelectUserData()

        ' The password is checked for the current row's user; if the check fails, no graph opens.
        If ConfirmPassword(selonedata) <> True Then
            Exit Sub
        End If

        'ユーザー毎の結節相関図を開く
        Call OpenGraphWindow()

    End Sub

    Private Sub btnIcon3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                                                            Handles btnIcon3.Click, mnAdd.Click
        Dim frm As frmUserNew
        Dim ret As Object
        Dim cnt As Integer

        ' A sender with non-empty Text, such as a captioned menu item, skips the LastClick test.
        If (sender.Text = "") And (LastClick <> MouseButtons.Left) Then
            Exit Sub
        End If


        'ユーザー登録
        frm = New frmUserNew()
        ret = frm.ShowDialog()
        frm.Dispose()

        If ret = System.Windows.Forms.DialogResult.OK Then
            ' SetUserList's return is taken as the row count. For example, a return of 5 moves the
            ' cursor to row 4, the last row.
            cnt = SetUserList()
            If cnt > 0 Then
                gridUserList.CurrentRowIndex = cnt - 1
            End If
            Call IconInit()
        End If
    End Sub

    Private Sub btnIcon4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                                                            Handles btnIcon4.Click
        If LastClick <> MouseButtons.Left Then
            Exit Sub
        End If

        If sender.ImageIndex = libDefine.ICON_TYPE.DISABLE Then
            Exit Sub
        End If

        Call EditUser()
    End Sub

    Private Sub mnEditUser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnEdit.Click
        ' Paint turns mnEdit off unless exactly one row is selected, and IconInit turns it off for
        ' an empty list; this guard honours that.
        If sender.Enabled <> True Then
            Exit Sub
        End If

        Call EditUser()
    End Sub

    Private Sub btnIcon5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                                                            Handles btnIcon5.Click
        If LastClick <> MouseButtons.Left Then
            Exit Sub
        End If

        If sender.ImageIndex = libDefine.ICON_TYPE.DISABLE Then
            Exit Sub
        End If

        ' The stored selection is reset to row 0 only after a confirmed delete, and the next Paint
        ' applies it.
        If DeleteUser() = True Then
            selectrowid(0) = 0
            selectcount = 1
            lastclickrowid = selectrowid(0)
        End If

    End Sub

    Private Sub mnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnDelete.Click
        If sender.Enabled <> True Then
            Exit Sub
        End If

        If DeleteUser() = True Then
            selectrowid(0) = 0
            selectcount = 1
            lastclickrowid = selectrowid(0)
        End If
    End Sub

    Private Sub btnIcon6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                                                            Handles btnIcon6.Click
        If LastClick <> MouseButtons.Left Then
            Exit Sub
        End If

        ' Tab 0, as listed in the OpenOptionForm header.
        Call OpenOptionForm(0)
    End Sub

    Private Sub MenuItem5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem5.Click
        Call OpenOptionForm(0)
    End Sub

    Private Sub MenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem6.Click
        ' Tab 1, as listed in the OpenOptionForm header.
        Call OpenOptionForm(1)
    End Sub

    Private Sub btnIcon7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                                                            Handles btnIcon7.Click
        If LastClick <> MouseButtons.Left Then
            Exit Sub
        End If

        If sender.ImageIndex = libDefine.ICON_TYPE.DISABLE Then
            Exit Sub
        End If

        Call CreateCsvProc()

    End Sub

    '検索ボタンClick
    Private Sub btnStartSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStartSearch.Click
        ' The criteria are copied when the button is clicked. Later reloads, such as the one after
        ' the options dialog, reuse them until they are cleared.
        srch_name = txtUserName.Text
        srch_memo1 = txtMemo1.Text
        srch_memo2 = txtMemo2.Text

        Call SetUserList()
        Call IconInit()
    End Sub

    'クリアボタン
    Private Sub btnClearConditions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearConditions.Click
        ' Clear resets the boxes and the filters but does not reload, so the grid keeps the last
        ' results until Search or Display List is pressed.
        txtUserName.Text = ""
        txtMemo1.Text = ""
        txtMemo2.Text = ""

        srch_name = ""
        srch_memo1 = ""
        srch_memo2 = ""

    End Sub

    '一覧表示ボタン
    Private Sub btnDisplayList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDisplayList.Click
        txtUserName.Text = ""
        txtMemo1.Text = ""
        txtMemo2.Text = ""

        srch_name = ""
        srch_memo1 = ""
        srch_memo2 = ""

        Call SetUserList()
        Call IconInit()
    End Sub

    '----------------------------------------------------
    '設定
    '----------------------------------------------------
    'Parameters
    '	tab : 設定画面のタブ選択番号
    '	    =0:ワード表示数   =1:リスト表示対象   =2:Blink設定  =3:カウント設定
    '----------------------------------------------------
    Private Sub OpenOptionForm(ByVal tab As Integer)
        Dim frm As frmUserOption
        Dim ret As Object

        'アイコン設定画面
        frm = New frmUserOption()
        ' SetTab is called before ShowDialog so the dialog opens on the requested tab.
        frm.SetTab(tab)
        ret = frm.ShowDialog()
        frm.Dispose()

        'DB内容の表示設定内容を再表示する。
        If ret = System.Windows.Forms.DialogResult.OK Then
            ' Only OK triggers the reload; Cancel leaves the config and the list as they were.
            Call ReadConfDB()
            Call SetUserList()
            Call IconInit()
        End If

    End Sub

    Private Sub gridUserList_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles gridUserList.Paint
        Dim r As Integer
        Dim cnt As Integer

        ' The stored selection is applied again on every paint, so the grid shows these rows, and
        ' only these, as selected.
        If UserList.count <> 0 Then
            ' Array.IndexOf searches only the first selectcount entries of selectrowid. With
            ' selectcount at 0 it finds nothing, so every row is unselected.
            For r = 0 To UserList.count - 1
                If Array.IndexOf(selectrowid, r, 0, selectcount) < 0 Then
                    gridUserList.UnSelect(r)
                End If
            Next
            For r = 0 To selectcount - 1
                gridUserList.Select(selectrowid(r))
            Next
        End If

        ' The count is read back from the grid after the stored selection has been applied.
        cnt = CheckSelectCount()

        ' Open and edit need exactly one row, while the CSV menu works for one or more. For
        ' example, with 3 rows selected, icons 1 and 4 get index 3 and mnEdit turns off, but mnCsv
        ' stays on.
        If cnt = 1 Then
            btnIcon1.ImageIndex = 0
            btnIcon4.ImageIndex = 0
            btnIcon1.Cursor = Cursors.Hand
            btnIcon4.Cursor = Cursors.Hand
            mnEdit.Enabled = True
            mnCsv.Enabled = True
        ElseIf cnt > 1 Then
            btnIcon1.ImageIndex = 3
            btnIcon4.ImageIndex = 3
            btnIcon1.Cursor = Cursors.Default
            btnIcon4.Cursor = Cursors.Default
            mnEdit.Enabled = False
            mnCsv.Enabled = True
        Else
            btnIcon1.ImageIndex = 3
            btnIcon4.ImageIndex = 3
            btnIcon1.Cursor = Cursors.Default
            btnIcon4.Cursor = Cursors.Default
            mnEdit.Enabled = False
            mnCsv.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Builds a comma-separated list of user_id values for the selected rows, in grid order. For
    ''' example, rows 0 and 2 holding ids 12 and 40 give "12,40". The result is "" when nothing is
    ''' selected or the list is empty.
    ''' </summary>
    Private Function GetSelectUserList() As String
        Dim cnt As Integer
        Dim i As Integer
        Dim list As String
        Dim selonedata As libDefine.sUserData

        cnt = 0
        list = ""

        If UserList.count <> 0 Then
            For i = 0 To UserList.count - 1
                If gridUserList.IsSelected(i) = True Then
                    selonedata = GetUserData(i)
                    If cnt = 0 Then
                        ' The first id goes in without a leading comma; the & operator turns each
                        ' numeric id into text.
                        list = selonedata.user_id
                    Else
                        list = list & "," & selonedata.user_id
                    End If
                    cnt += 1
                End If
            Next
        End If

        Return (list)
    End Function

    ''' <summary>
    ''' Counts the grid's selected rows among the UserList.count rows and returns 0 for an empty
    ''' list.
    ''' </summary>
    Private Function CheckSelectCount() As Integer
        Dim i As Integer
        Dim cnt As Integer

        cnt = 0

        If UserList.count <> 0 Then
            For i = 0 To UserList.count - 1
                If gridUserList.IsSelected(i) = True Then
                    cnt += 1
                End If
            Next
        End If

        Return (cnt)
    End Function

    Private Sub gridUserList_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles gridUserList.MouseDown
        ' LastClick is shared with the icons. mposy feeds the double-click row test.
        LastClick = e.Button
        '右クリックのメニュー用にマウスの場所を取得しておく
        mposx = e.X
        mposy = e.Y
    End Sub

    Private Sub gridUserList_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles gridUserList.DoubleClick
        Dim selonedata As libDefine.sUserData

        If LastClick = MouseButtons.Right Then
            Exit Sub
        End If

        If UserList.count > 0 Then
            ' For example, with gheight 20 and 3 users, y must be above 20 and at most 81. A
            ' double-click on the header or on the blank area below the last row opens nothing,
            ' and exactly one row must be selected.
            If (CheckSelectCount() = 1) And (mposy > gheight) And (mposy <= ((UserList.count + 1) * gheight + 1)) Then
                selonedata = GetSelectUserData()
                If ConfirmPassword(selonedata) = True Then
                    'ユーザー毎の結節相関図を開く
                    Call OpenGraphWindow()
                End If
            End If
        End If

    End Sub

    'ユーザーを編集する
    Private Sub EditUser()
        Dim frm As frmUserEdit
        Dim ret As Object
        Dim scrn_rowNo As Object
        Dim selonedata As libDefine.sUserData

        'フォーム再表示後にカーソル位置を例の行にして見せるため保存する。
        scrn_rowNo = gridUserList.CurrentCell.RowNumber
        selonedata = GetSelectUserData()

        If selonedata.user_id <> -1 Then
            ' GetSelectUserData reads the same current row again, so the password is checked for
            ' selonedata's user.
            If ConfirmPassword(GetSelectUserData()) = True Then
                'ユーザー編集
                frm = New frmUserEdit()
                frm.SetUser(selonedata)
                ret = frm.ShowDialog()
                frm.Dispose()

                If ret = System.Windows.Forms.DialogResult.OK Then
                    Call SetUserList()
                    gridUserList.CurrentRowIndex = scrn_rowNo
                End If
            End If
        End If

        ' IconInit runs even when the edit is skipped, refused or cancelled.
        Call IconInit()
    End Sub

    Private Function DeleteUser() As Boolean
        Dim ok As Boolean
        Dim i As Integer
        Dim ret As Object
        Dim message As Object
        Dim title As Object
        Dim selonedata As libDefine.sUserData
        Dim cnt As Integer

        ' The count comes from the grid selection and is shown in the confirmation message.
        cnt = CheckSelectCount()

        message = libLocalize.GetResourceString("UmAlert_UserDelete1") & cnt & libLocalize.GetResourceString("UmAlert_UserDelete2") & vbCr & libLocalize.GetResourceString("UmAlert_UserDelete3")
        title = libLocalize.GetResourceString("ErrorName_Confirm")

        ' Button2 makes No the default button, so pressing Enter declines the delete.
        ret = MessageBox.Show(message, title, System.Windows.Forms.MessageBoxButtons.YesNo, System.Windows.Forms.MessageBoxIcon.Question, System.Windows.Forms.MessageBoxDefaultButton.Button2)

        ok = True
        If ret = System.Windows.Forms.DialogResult.Yes Then

            ' With several rows, only users with a non-empty pass are prompted. The first refusal
            ' ends the loop before anything is deleted.
            If cnt > 1 Then
                For i = 0 To UserList.count - 1
                    If gridUserList.IsSelected(i) = True Then
                        selonedata = GetUserData(i)
                        If selonedata.pass <> "" Then
                            If ConfirmPassword(selonedata) = False Then
                                ok = False
                                Exit For
                            End If
                        End If
                    End If
                Next
                If ok = True Then
                    ' DeleteUserData runs only after every password check has passed.
                    DeleteUserData()
                    Call SetUserList()
                    Call IconInit()
                Else
                    Return (False)
                End If

            Else
                ' With a single row, ConfirmPassword is called whether or not the user has a
                ' password.
                ' The password is checked for the highlighted row, the one DeleteUserData removes.
                Dim selrow As Integer = gridUserList.CurrentRowIndex
                ' selrow keeps CurrentRowIndex when no row is selected; otherwise it becomes the
                ' last selected row.
                For i = 0 To UserList.count - 1
                    If gridUserList.IsSelected(i) Then selrow = i
                Next
                If ConfirmPassword(GetUserData(selrow)) = True Then
                    DeleteUserData()
                    Call SetUserList()
                    Call IconInit()
                Else
                    Return (False)
                End If
            End If

        Else
            ' Answering No returns False, so the caller leaves the stored selection untouched.
            Return (False)
        End If

        ' True is returned only after a delete. A No answer or a failed password check gives False,
        ' so callers reset the selection to row 0 only after a delete.
        Return (True)
    End Function

#End Region

#Region "User情報"

    Private Function GetSelectUserData() As libDefine.sUserData
        ' Uses the grid's current (cursor) row, which can differ from the rows in the stored
        ' selection.
        Return (GetUserData(gridUserList.CurrentRowIndex))
    End Function

    Private Function GetUserData(ByVal no As Integer) As libDefine.sUserData
        Dim sno As Integer

        If UserList.count = 0 Then
            ' A user_id of -1 marks "no user"; every other field keeps its default value.
            GetUserData.user_id = -1
            Return (GetUserData)
        End If

        sno = gridUserList.Item(no, 4)
        Return (UserList.Item(sno))

    End Function

#End Region

End Class
