' Lets the user enter a new user's name and two memo fields, with labels taken from appConf, and
' then adds that user to the database. Characters that match DisWord1 (name) or DisWord2 (memos)
' are blocked at each keypress and removed again on each text change, so pasted text is filtered
' too. The OK and Password buttons are enabled only while the name is non-empty. OK checks for the
' name with SearchUser and calls AddUserInfo only when the name is not already there. The password
' is carried in sel_user_data.pass.
Imports lorvanex.libDefine
Imports System.Text.RegularExpressions

Public Class frmUserNew
    Inherits System.Windows.Forms.Form

    Dim Db As New libDB
    Dim sel_user_data As sUserData

#Region "基本設定"

    Private Sub frmUserManagement_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        sel_user_data.pass = ""

        '-- LabelにユーザーフィールドをCSV設定より呼び出し
        Me.lblUserName.Text = appConf.user_set_name1.Replace("&", "&&")
        Me.lblMemo1.Text = appConf.user_set_name2.Replace("&", "&&")
        Me.lblMemo2.Text = appConf.user_set_name3.Replace("&", "&&")
        ' Sets the initial button state, which disables both buttons when the name box starts
        ' empty.
        UserNameCheck()
    End Sub

#End Region

#Region "入力の制限"

    Private Sub UserNameCheck()
        'ユーザー名チェック
        If txtUserName.Text = "" Then
            btnOK.Enabled = False
            btnPassword.Enabled = False
        Else
            btnOK.Enabled = True
            btnPassword.Enabled = True
        End If
    End Sub
    Private Sub txtUserName_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtUserName.TextChanged
        If Regex.IsMatch(txtUserName.Text, DisWord1) Then
            ' Setting Text raises TextChanged again, but by then no match remains, so the handler
            ' recurses only once.
            txtUserName.Text = Regex.Replace(txtUserName.Text, DisWord1, "")
            ' Replacing Text resets the caret, so it is moved back to the end.
            txtUserName.SelectionStart = txtUserName.TextLength
        End If
        UserNameCheck()
    End Sub
    Private Sub txt_nameKeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtUserName.KeyPress
        If Regex.IsMatch(e.KeyChar, DisWord1) Then
            e.Handled = True
        End If
    End Sub

    Private Sub txt_MemoKeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtMemo2.KeyPress, txtMemo1.KeyPress
        If Regex.IsMatch(e.KeyChar, DisWord2) Then
            e.Handled = True
        End If
    End Sub
    Private Sub txt_MemoChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMemo2.TextChanged, txtMemo1.TextChanged
        ' The sender is used late-bound because one handler serves both memo boxes.
        If Regex.IsMatch(sender.Text, DisWord2) Then
            sender.Text = Regex.Replace(sender.Text, DisWord2, "")
            sender.SelectionStart = sender.TextLength
        End If
    End Sub

    Private Sub txt_KeyDownobject(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
    Handles txtUserName.KeyDown, txtMemo1.KeyDown, txtMemo2.KeyDown
        'OKボタン操作
        If e.KeyCode = Keys.Enter Then
            ' Enter moves focus forward, or backward when Shift alone is held, and wraps around at
            ' the ends.
            Me.SelectNextControl(Me.ActiveControl, CBool(e.Modifiers <> Keys.Shift), True, True, True)
            e.Handled = True
        End If
    End Sub
#End Region

#Region "フッターボタン"
    'OKボタンクリック
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        ' This local Db shadows the form-level field of the same name.
        Dim Db As libDB
        Dim udata As libDefine.sUserData
        Dim n As Integer

        udata.user_name = txtUserName.Text
        udata.pass = sel_user_data.pass
        udata.memo1 = txtMemo1.Text
        udata.memo2 = txtMemo2.Text
        udata.device = ""

        'オープン
        Db = New libDB
        Db.openDB()

        'ユーザーデータ追加
        n = SearchUser(Db, udata.user_name)
        ' SearchUser returns -1 when the name is not found, so any other value means a duplicate.
        ' The form stays open so the user can edit the name.
        If n <> -1 Then
            Dim msg As String = udata.user_name & " " & libLocalize.GetResourceString("CsvConfirmMsg2-1") + "    "
            Call libmsgbox.fncShowMessageBox(msg, 0)
            Db.closeDB()
            txtUserName.Focus()
        Else
            'データーベースに登録
            n = AddUserInfo(Db, udata)
            Db.closeDB()
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        End If

    End Sub

    'Cancel ボタンクリック
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

#End Region

#Region "パスワード設定"

    'パスワード設定
    Private Sub btnPassword_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPassword.Click
        Dim frmShowDialog As New frmUserPassword
        Dim result As System.Windows.Forms.DialogResult
        frmShowDialog.Owner = Me

        'ユーザー設定
        sel_user_data.user_name = txtUserName.Text
        sel_user_data.memo1 = txtMemo1.Text
        sel_user_data.memo2 = txtMemo2.Text

        'データをフォーム２へ
        frmShowDialog.SetUser(sel_user_data)

        result = frmShowDialog.ShowDialog()
        frmShowDialog.Dispose()
    End Sub

#End Region

#Region "パブリック関数"
    Public Sub SetUser(ByVal udata As libDefine.sUserData)
        sel_user_data = udata
        ' Setting the text raises the TextChanged handlers, which filter the text and refresh the
        ' button state.
        txtUserName.Text = udata.user_name
        txtMemo1.Text = udata.memo1
        txtMemo2.Text = udata.memo2
    End Sub
#End Region

End Class
