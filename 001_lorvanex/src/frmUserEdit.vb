' A dialog for editing one user's name, two memo fields and password. The caller loads a record
' with SetUser before showing the form. Key presses and text changes filter the fields through the
' DisWord1 and DisWord2 patterns. OK checks the name is unique with SearchUser, writes an UPDATE
' on PersonalInfo and closes with DialogResult.OK.
Imports System.Text.RegularExpressions

Public Class frmUserEdit
    Inherits System.Windows.Forms.Form

    Dim Db As New libDB

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub frm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '///////////////  画面設定取得  ////////////////
        lblUserName.Text = appConf.user_set_name1.Replace("&", "&&")
        lblMemo1.Text = appConf.user_set_name2.Replace("&", "&&")
        lblMemo2.Text = appConf.user_set_name3.Replace("&", "&&")

    End Sub
    Private Sub UserNameCheck()
        ' An empty name disables both OK and Password, so neither the update nor the password
        ' dialog can run with a blank name.
        If txtUserName.Text = "" Then
            btnOK.Enabled = False
            btnPassword.Enabled = False
        Else
            btnOK.Enabled = True
            btnPassword.Enabled = True
        End If

    End Sub

    Private Sub txtUserName_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtUserName.TextChanged
        '禁止文字削除
        If Regex.IsMatch(txtUserName.Text, DisWord1) Then
            ' Assigning Text raises TextChanged again, but the cleaned text no longer matches, so
            ' the recursion stops after one pass. The caret is put back at the end because
            ' replacing the text resets it.
            txtUserName.Text = Regex.Replace(txtUserName.Text, DisWord1, "")
            txtUserName.SelectionStart = txtUserName.TextLength
        End If
        Call UserNameCheck()

    End Sub
    Private Sub txt_nameKeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtUserName.KeyPress
        '禁止文字判定
        If Regex.IsMatch(e.KeyChar, DisWord1) Then e.Handled = True

    End Sub
    Private Sub txt_MemoKeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtMemo1.KeyPress, txtMemo2.KeyPress
        '禁止文字判定
        If Regex.IsMatch(e.KeyChar, DisWord2) Then e.Handled = True

    End Sub
    Private Sub txt_MemoChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMemo1.TextChanged, txtMemo2.TextChanged
        '禁止文字削除
        If Regex.IsMatch(sender.Text, DisWord2) Then
            ' sender is used late-bound here, so this one handler serves both memo boxes.
            sender.Text = Regex.Replace(sender.Text, DisWord2, "")
            sender.SelectionStart = sender.TextLength
        End If

    End Sub
    Private Sub txt_KeyDownobject(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtUserName.KeyDown, txtMemo1.KeyDown, txtMemo2.KeyDown
        'Enterでフォーカス移動する(Shift+Enterで前へ)
        If e.KeyCode = Keys.Enter Then
            ' Moves forward unless exactly Shift is held, and wraps past the last control.
            Me.SelectNextControl(Me.ActiveControl, Not (e.Modifiers = Keys.Shift), True, True, True) : e.Handled = True
        End If

    End Sub

    ''' <summary>
    ''' Holds the record given to SetUser. user_id selects the row to update and pass supplies the
    ''' stored password.
    ''' </summary>
    Dim sel_user_data As lorvanex.libDefine.sUserData
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        '///ユーザー重複チェック
        Db.openDB()
        Dim rc As Integer = SearchUser(Db, txtUserName.Text)
        Db.closeDB()
        ' -1 means no user has this name. When editing user 5, a match on 5 is the same user and
        ' passes, while a match on 7 shows the duplicate message.
        If (rc <> -1) And (rc <> sel_user_data.user_id) Then
            Dim str As String = txtUserName.Text + " " + GetResourceString("CsvConfirmMsg2-1") + "    "
            Call fncShowMessageBox(str, 0)
            txtUserName.Focus()
            Exit Sub
        End If

        '///ユーザー情報更新
        UpdateUserInfo()

        DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()

    End Sub

    Private Sub btnPassword_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPassword.Click
        Dim frm As New frmUserPassword
        frm.Owner = Me
        ' The current edits are copied into the record so the password form receives them.
        sel_user_data.user_name = txtUserName.Text
        sel_user_data.memo1 = txtMemo1.Text
        sel_user_data.memo2 = txtMemo2.Text
        frm.SetUser(sel_user_data)

        Dim rc As DialogResult = frm.ShowDialog()
        frm.Dispose()

    End Sub

    Sub UpdateUserInfo()
        '///更新処理
        Dim strSQL As String
        Dim user_name As String = txtUserName.Text
        Dim password As String = sel_user_data.pass
        Dim memo1 As String = txtMemo1.Text
        Dim memo2 As String = txtMemo2.Text

        '文字列置換("'"->"''")
        user_name = user_name.Replace("'", "''")
        password = password.Replace("'", "''")
        memo1 = memo1.Replace("'", "''")
        memo2 = memo2.Replace("'", "''")

        ' Quotes were doubled above, so O'Neil goes into the literal as O''Neil. user_id is
        ' appended unquoted as a number.
        strSQL = "update PersonalInfo SET " _
         + "SEI = '" + user_name + "',Memo1 = '" + memo1 + "',Memo2 = '" + memo2 _
         + "',PASSWORD_CODE = '" + password _
         + "' Where USER_ID = " + CStr(sel_user_data.user_id)

        Db.openDB()
        Db.execute(strSQL)
        Db.closeDB()

    End Sub
    ''' <summary>
    ''' Setting the text boxes raises their TextChanged handlers, so forbidden characters in loaded
    ''' data are removed and the buttons' state follows the name.
    ''' </summary>
    Sub SetUser(ByVal udata As lorvanex.libDefine.sUserData)
        sel_user_data = udata
        txtUserName.Text = udata.user_name
        txtMemo1.Text = udata.memo1
        txtMemo2.Text = udata.memo2

    End Sub

    Public Function GetUser() As lorvanex.libDefine.sUserData
    End Function

End Class
