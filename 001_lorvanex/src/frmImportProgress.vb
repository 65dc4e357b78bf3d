' A progress dialog that runs a CSV import on a worker thread and uses a timer to poll a shared
' state value, proc, turning it into screen updates and a DialogResult. The caller sets the file
' name, an optional mode and the user id before showing the form. On load the timer starts, and
' the first tick launches StartCsvImport. Later ticks read counts from modImportData for the
' progress bar until the worker stores a result code, which the next tick turns into a
' DialogResult before closing the form. The public Confirm sets proc to 5, so a tick shows a
' Yes/No box on the UI thread, stores the answer for WaitResult and returns to polling.
Option Strict Off
Option Explicit On
Public Class frmImportProgress
	Inherits System.Windows.Forms.Form
#Region "元のコード"

    Dim err_flg As Integer          'エラーフラグ
    Dim proc As Integer             'Timer1_Tickイベント判断用
    Dim thread As System.Threading.Thread   'スレッド処理を行う
    Dim file_name As String         'CSVファイル名(full-path)
    Dim user_id As Integer          'ユーザーID
    ''' <summary>
    ''' Only picks the title prefix in form_Load: 0 and 1 choose a resource string, and any other
    ''' value leaves the title unchanged.
    ''' </summary>
    Dim imp_md As Integer = -1      'import mode for actual csv-import operation  
    ''' <summary>
    ''' Holds 0 (DialogResult.None) until a Confirm question is answered, then the Yes or No answer
    ''' that WaitResult returns.
    ''' </summary>
    Dim conf_result As System.Windows.Forms.DialogResult    'Form.Confirm() - answer
    Dim conf_mes As String                                  'メッセージ引数

	Public Sub New()
		MyBase.New()

		'この呼び出しは Windows フォーム デザイナで必要です。
		InitializeComponent()

	End Sub

#Region "フォームロード"

    Private Sub form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        If imp_md = 0 Then
            Me.Text = libLocalize.GetResourceString("CsvConfirmBtn1") & " " & Me.Text
        ElseIf imp_md = 1 Then
            Me.Text = libLocalize.GetResourceString("CsvConfirmBtn2") & " " & Me.Text
        End If
        imp_md = -1
        proc = 0
        Timer1.Enabled = True
        conf_result = 0

    End Sub

#End Region

#Region "フォームクローズ"
    Private Sub form_Close(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Closed

        Timer1.Enabled = False

        ' thread is Nothing if the form closes before the first tick, so the empty Catch also
        ' absorbs that case.
        Try
            'スレッド終了
            thread.Abort()
        Catch ex As Exception
        End Try

        ' A proc of 0 or 1 means the worker stored no result, so the result becomes Cancel and the
        ' import is aborted. Higher codes keep the DialogResult that the tick already set.
        If proc < 2 Then

            Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
            'CSVインポート処理中止
            modImportData.ImportAbort()

        End If

    End Sub
#End Region
#Region "タイマー"
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Values with no Case here, such as 4, 6 or 7, make a tick do nothing.
        Select Case proc
            Case 0  'CSV読込み
                thread = New System.Threading.Thread(AddressOf StartCsvImport)
                ' proc is 1 before the thread starts, so a thread that ends at once leaves its result.
                proc = 1
                thread.Start()
            Case 1  'プログレスバー表示
                Dim data_cnt As Integer
                Dim data_step As Integer
                'プログレスバー表示
                data_cnt = modImportData.GetImportDataCnt()
                If data_cnt > 0 Then
                    ' The division is done in Double before CInt rounds, e.g. 1 of 3 rows gives
                    ' 33.33, so 33.
                    data_step = CInt(modImportData.GetCurImportDataCnt() / data_cnt * 100)
                    Dim im_md As Integer = modImportData.GetImportMode()
                    Dim im_st As String = ""
                    Select Case im_md
                        Case 0  ' Specialty
                            im_st = libLocalize.GetResourceString("ImportMes1")
                        Case 1  ' Prover
                            im_st = libLocalize.GetResourceString("ImportMes2")
                        Case 2  ' Prescriber
                            im_st = libLocalize.GetResourceString("ImportMes3")
                        Case 3  ' Relationship
                            im_st = libLocalize.GetResourceString("ImportMes4")
                    End Select
                    If im_st <> "" Then
                        Me.Text = im_st
                    End If
                    ' At 100% both Cancel and the whole form are disabled, so the user can no
                    ' longer cancel while the worker finishes.
                    If data_step = 100 Then
                        Me.btnCancel.Enabled = False
                        Me.Enabled = False
                    End If
                Else
                    data_step = 0
                End If
                ProgressBar1.Value = data_step
                Label1.Text = CStr(data_step) & "%"
            Case 2  'CSVインポート正常終了
                Me.DialogResult = System.Windows.Forms.DialogResult.OK
                Timer1.Enabled = False
                Me.Close()
            Case 3  'CSVデータ件数ゼロ
                Me.DialogResult = System.Windows.Forms.DialogResult.Ignore
                Timer1.Enabled = False
                Me.Close()
            Case 5  ' Execute Confirm 
                Dim mes As String
                Dim res As Object
                ' The timer stops while the modal box is open, so no tick re-enters. conf_result
                ' is stored before proc returns to 1 and polling resumes.
                Timer1.Enabled = False
                mes = libLocalize.GetResourceString("ErrorName_Confirm")
                res = MessageBox.Show(conf_mes, mes, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                conf_result = CInt(res)
                proc = 1
                Timer1.Enabled = True
            Case 8  'CSVファイル読込処理エラー
                Dim mes As Object
                mes = libLocalize.GetResourceString("Error_007")

                Timer1.Enabled = False
                Call libmsgbox.fncShowMessageBox(mes, 5)
                Me.DialogResult = System.Windows.Forms.DialogResult.Abort
                Me.Close()
            Case 9  'エラー
                Dim mes As Object
                mes = libLocalize.GetResourceString("Error_005")

                Timer1.Enabled = False
                Call libmsgbox.fncShowMessageBox(mes, 5)
                Me.DialogResult = System.Windows.Forms.DialogResult.Abort
                Me.Close()
        End Select
    End Sub
#End Region

#Region "CSVインポート処理"
    Private Sub StartCsvImport()
        Dim res As Integer
        Dim data_cnt As Integer

        Call modImportData.ImportSetParentForm(Me)

        ' data_cnt comes back from ImportCSV. A result of -1 maps to 8, any other nonzero result
        ' maps to 9, zero rows map to 3, and a successful import with rows maps to 2.
        res = CInt(modImportData.ImportCSV(user_id, file_name, data_cnt))

        If res = -1 Then
            'CSVファイル読込処理でnull発生
            proc = 8
        ElseIf res <> 0 Then
            'エラー
            proc = 9
        ElseIf data_cnt = 0 Then
            'CSVデータ件数がゼロ
            proc = 3
        Else
            'CSVインポート正常終了
            proc = 2
        End If

    End Sub
#End Region

#Region "CSVファイル名取得"
    ''' <summary>
    ''' Without a mode, imp_md is -1, so form_Load adds no title prefix.
    ''' </summary>
    Public Sub SetFileName(ByVal fname As String)
        file_name = fname
        imp_md = -1
    End Sub
    Public Sub SetFileName(ByVal fname As String, ByVal md As Integer)
        file_name = fname
        imp_md = md
    End Sub
#End Region

#Region "ユーザーID取得"
    Public Sub SetUserID(ByVal uid As Integer)
        user_id = uid
    End Sub
#End Region
#Region "CANCELボタン"
    ''' <summary>
    ''' Me.Close raises form_Close, which aborts again (the error is absorbed) and calls ImportAbort
    ''' while proc is below 2.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        'スレッド終了
        Timer1.Enabled = False

        Try
            thread.Abort()
        Catch ex As Exception
        End Try
        'CSVインポート処理中止
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
#End Region
#Region "Confirm"

    ''' <summary>
    ''' Resetting conf_result makes WaitResult report 0 until a tick shows the question and stores
    ''' the answer.
    ''' </summary>
    Public Sub Confirm(ByVal strMsg As String)
        Me.proc = 5
        Me.conf_mes = strMsg
        conf_result = 0
    End Sub
    Public Function WaitResult() As System.Windows.Forms.DialogResult

        WaitResult = conf_result

    End Function
#End Region

#End Region

End Class
