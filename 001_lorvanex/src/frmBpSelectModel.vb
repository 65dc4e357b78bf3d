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
        If BpModelInfo.bp_name = "" Then
            cmbModel.Text = device
        Else
            cmbModel.Text = BpModelInfo.bp_name
        End If
        Call modBpDB.BpGetSelectDialogViewFlg(flg)
        chkDialogView.Checked = (flg = 1)
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim flg As Integer = 0

        If chkDialogView.Checked Then
            flg = 1
        End If
        Call modBpDB.BpSetSelectModelDialogViewValue(flg)
        If cmbModel.Text <> BpModelInfo.bp_name Then
            Call modBpDB.GetBpModelInfo(cmbModel.Text, "", BpModelInfo)
        End If
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

End Class
