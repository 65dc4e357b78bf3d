''' <summary>
''' Chooses the monitor model the next download talks to (libDefine.BpModelInfo) and whether this
''' window shows before each download (PersonalConfBP.BP_TYPE_DIALOG_VIEW). The settings page of
''' frmBpConfig holds the same choice for the stored settings.
''' </summary>
Public Class frmBpSelectModel

    Private Sub form_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim flg As Integer = 0
        Dim device As String = GetFirstDevice()

        btnCancel.Text = GetResourceString("BiCancelTitle")
        If BpModelInfo.bp_name <> "" Then
            cmbModel.Items.Add(BpModelInfo.bp_name)
        End If
        If device <> "" And device <> BpModelInfo.bp_name Then
            cmbModel.Items.Add(device)
        End If
        cmbModel.Text = IIf(BpModelInfo.bp_name = "", device, BpModelInfo.bp_name)
        Call modBpDB.BpGetSelectDialogViewFlg(flg)
        chkDialogView.Checked = (flg = 1)
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Call modBpDB.BpSetSelectModelDialogViewValue(IIf(chkDialogView.Checked, 1, 0))
        If cmbModel.Text <> BpModelInfo.bp_name Then
            Call modBpDB.GetBpModelInfo(cmbModel.Text, "", BpModelInfo)
        End If
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

End Class
