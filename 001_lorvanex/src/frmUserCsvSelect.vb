''' <summary>
''' Asks which data to output and stores the answer in the shared OutPutCsvType: loading resets it
''' to 0, and each button sets 1 or 2 and closes with OK. frmUserCsvOutput then uses 1 for its first
''' file-name title and any other value for the second.
''' </summary>
Public Class frmUserCsvSelect
    'フォームロード時
    Private Sub form_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'ラベル
        Me.lblMes.Text = GetResourceString("CsvConfirmMsg1") 'Which information did you output?
        Me.btnOutData1.Text = GetResourceString("CsvConfirmBtn1") '"Basic Property"
        Me.btnOutData2.Text = GetResourceString("CsvConfirmBtn2") '"Node Property"

        'データソースタイプ　初期化
        OutPutCsvType = 0

    End Sub


    Private Sub btnOutData1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOutData1.Click
        OutPutCsvType = 1

        ' OK tells the caller a choice was made; closing the window any other way leaves the type
        ' at 0.
        Me.DialogResult = DialogResult.OK
        Me.Close()

    End Sub

    Private Sub btnOutData2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOutData2.Click
        OutPutCsvType = 2
        Me.DialogResult = DialogResult.OK
        Me.Close()

    End Sub

End Class
