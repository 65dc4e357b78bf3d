''' <summary>
''' Lets the user set a new password for one user record and hands the updated record back to the
''' form that opened it. The owner calls SetUser first; it stores the record, shows the name, and
''' disables the current-password field when no password is set. Load then puts focus on the first
''' field that can be typed into. OK accepts the change only when the current password matches the
''' stored one and both new entries agree. It then writes the new password into the stored record
''' and passes the record to the owner's SetUser.
''' </summary>
Public Class frmUserPassword
    Dim sel_user_data As New libDefine.sUserData

    Private Sub frmUserManagement_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If sel_user_data.pass = "" Then
            txtNewPassword.Focus()
        Else
            txtCurPassword.Focus()
        End If
    End Sub

#Region " Functions "
    '''		<summary>ユーザー名入力チェック</summary>
    Private Sub UserNameCheck()
        If Me.txtUserName.Text = "" Then
            Me.btnOK.Enabled = False
        Else
            Me.btnOK.Enabled = True
        End If

    End Sub
#End Region

    Private Sub txtUserName_Changeed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtUserName.TextChanged
        UserNameCheck()
    End Sub

    Private Sub txt_KeyDownobject(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCurPassword.KeyDown, txtNewPassword.KeyDown, txtNewPassword2.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' True unless Shift is held, so Enter moves forward through the fields and Shift+Enter
            ' moves back.
            Dim shift As Boolean = Not (e.Modifiers = Keys.Shift)
            Me.SelectNextControl(Me.ActiveControl, shift, True, True, True)
            e.Handled = True
        End If
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' When no password is stored, SetUser disables the current-password field, so this check
        ' passes only while that field is empty.
        If Me.txtCurPassword.Text <> sel_user_data.pass Then
            Dim cap As String = libLocalize.GetResourceString("ErrorName_Error")
            Dim msg As String = libLocalize.GetResourceString("Error_004")
            MessageBox.Show(msg, cap, MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtCurPassword.Focus()
            Exit Sub
        End If

        If Me.txtNewPassword.Text <> Me.txtNewPassword2.Text Then
            Dim cap As String = libLocalize.GetResourceString("ErrorName_Error")
            Dim msg As String = libLocalize.GetResourceString("Error_003")
            MessageBox.Show(msg, cap, MessageBoxButtons.OK, MessageBoxIcon.Error)
            txtNewPassword.Focus()
            Exit Sub
        End If

        sel_user_data.pass = Me.txtNewPassword.Text

        ' Any owner not named frmUserEdit is cast to frmUserNew, so the dialog must be opened from
        ' one of these two forms.
        If CType(Me.Owner, Form).Name = "frmUserEdit" Then
            Dim frmEdit As frmUserEdit = CType(Me.Owner, frmUserEdit)
            frmEdit.SetUser(sel_user_data)
        Else
            Dim frmNew As frmUserNew = CType(Me.Owner, frmUserNew)
            frmNew.SetUser(sel_user_data)
        End If
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

#Region " Open User Data Form "
    '''	<summary>
    ''' ユーザー　データ編集フォームオープン
    '''	</summary>
    '''	<param name="udata">sUserData構造体</param>
    ''' <remarks></remarks>
    Public Sub SetUser(ByRef udata As libDefine.sUserData)
        sel_user_data = udata
        ' Each & is doubled, so "R&D" becomes "R&&D".
        Me.txtUserName.Text = udata.user_name.Replace("&", "&&")
        If udata.pass = "" Then
            Me.txtCurPassword.Enabled = False
            Me.lblCurPassword.Enabled = False
        End If
    End Sub
#End Region

End Class
