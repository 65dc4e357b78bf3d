''' <summary>
''' Waits until the library reports a connected device (libUtil.GetFirstDevice), then returns OK;
''' Cancel gives up. The caller reads the device with Occ_GetDeviceInfo right after.
''' </summary>
Public Class frmBpConnectWait

    Private sel_user_data As libDefine.sUserData

    Public Sub SetUser(ByVal udata As libDefine.sUserData)
        sel_user_data = udata
    End Sub

    Private Sub form_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblMes.Text = lblMes.Text & sel_user_data.user_name
        btnCancel.Text = GetResourceString("BiCancelTitle")
        Timer1.Enabled = True
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If GetFirstDevice() <> "" Then
            Timer1.Enabled = False
            Me.DialogResult = DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Sub form_Close(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        Timer1.Enabled = False
    End Sub

End Class
