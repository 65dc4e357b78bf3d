Partial Public Class frmLoginPassword

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Holds the user passed in through SetUser. form_Load appends its user_name to the title and
    ''' btnOK_Click checks the typed text against its pass, so SetUser has to be called before the
    ''' form is shown.
    ''' </summary>
    Private sel_user_data As libDefine.sUserData

    Private Sub form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = Me.Text & sel_user_data.user_name
    End Sub
    ''' <summary>
    ''' Pressing Enter moves focus to the next control, and Shift+Enter moves it to the previous
    ''' one. Setting Handled stops the textbox from doing its own Enter processing.
    ''' </summary>
    Private Sub txt_KeyDownobject(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPassword.KeyDown
        If e.KeyCode = Keys.Enter Then
            Dim FORWARD_DIRECTION As Boolean = Not (e.Modifiers = Keys.Shift)
            Me.SelectNextControl(Me.ActiveControl, FORWARD_DIRECTION, True, True, True)
            e.Handled = True
        End If
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' An exact string match returns OK. A mismatch shows the localized error and returns
        ' Cancel. The form closes in both cases, so the caller gets a single attempt per showing.
        If txtPassword.Text = sel_user_data.pass Then
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Else
            Dim msg As Object
            Dim info As Object = libLocalize.GetResourceString("ErrorName_Error")
            msg = libLocalize.GetResourceString("Error_004")
            MessageBox.Show(CStr(msg), CStr(info), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        End If
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Public Sub SetUser(ByVal udata As libDefine.sUserData)
        sel_user_data = udata
    End Sub
End Class
