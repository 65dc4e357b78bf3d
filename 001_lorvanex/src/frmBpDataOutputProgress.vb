' Shows a progress dialog while a worker thread writes an output file, with a timer tick driving a
' small state machine through the field proc. The caller must first call SetOutputdataInfo (mode
' 0) or SetOutputUserList (other modes). Load then counts the records to write and starts Timer1
' only when the count is above zero. The first tick starts the thread, later ticks draw
' OutPutDataCnt against AllDataCnt as a percentage, and the thread's final proc value decides
' whether the form closes with OK or Abort.
Option Strict Off
Option Explicit On
Imports System.Threading

Public Class frmBpDataOutputProgress

#Region "propaty"
    Dim sel_user_data As sUserData

    Dim outputfilename As String
    Dim startdate As Date
    Dim enddate As Date
    ''' <summary>
    ''' Record total counted in Load and used as the percentage divisor; Timer1 only runs when it is
    ''' above zero, so the tick's division has a nonzero divisor.
    ''' </summary>
    Dim AllDataCnt As Long

    Dim per As Integer
    Dim err_flg As Integer
    ''' <summary>
    ''' Step of the state machine: 0 = thread not started, 1 = running, 2 = finished, 3 = closing
    ''' with OK, 9 = failed.
    ''' </summary>
    Dim proc As Integer
    Dim cnt As Long
    Dim mode As Integer
    Dim user_list As String
    Dim thread As Threading.Thread
#End Region

    Public Sub New()
        MyBase.New()

        'この呼び出しは、Windows フォーム デザイナの必要な呼び出しです。
        InitializeComponent()

        'InitializeComponent() 呼び出しの後で初期化を追加します。

    End Sub

    Public Sub SetOutputdataInfo(ByVal out_sel_user_data As sUserData, ByVal out_outputfilename As String, ByVal out_startdate As Date, ByVal out_enddate As Date)
        sel_user_data = out_sel_user_data
        outputfilename = out_outputfilename
        startdate = out_startdate
        enddate = out_enddate
        ' Mode 0 takes the BpGetOutputDataCnt/BpMakeFile path; any other mode goes through
        ' muGetDataCnt and muMakeBpCSV.
        mode = 0
    End Sub

    ''' <summary>ユーザー一覧一覧書き出し用データを設定する</summary>
    Public Sub SetOutputUserList(ByVal out_user_list As String, ByVal out_outputfilename As String, _
                                                        ByVal out_mode As Integer)
        user_list = out_user_list
        outputfilename = out_outputfilename
        mode = out_mode
        '書き出しのタイプ
        OutPutFormat = 1
    End Sub

    Private Sub frmBpDataOutputProgress_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim frmBuf As New frmBPCSVdataout

        '書き出するタイプにより、文字を変わる
        If OutPutFormat = 1 Then
            Me.Text = GetResourceString("BiSetCSVOutPutTitle1")
        Else
            Me.Text = GetResourceString("BiSetPDFOutPutTitle1")
        End If

        per = 0
        OutPutDataCnt = 0
        cnt = 0
        proc = 0
        '取得するファイルの形式により異なる
        If mode = 0 Then
            '血圧
            Call BpGetOutputDataCnt(sel_user_data, startdate, enddate, AllDataCnt)
        ElseIf mode = 1 Then
            '標準CUSVファイル出力あらかじめ必要なデータを取得
            AllDataCnt = muGetDataCnt(user_list, mode)
        Else
            AllDataCnt = muGetDataCnt(user_list, mode)
        End If


        If AllDataCnt > 0 Then
            '取得するデータがある場合、タイマを開始
            Timer1.Enabled = True
        Else
            '取得するデータがない場合、フォームを終了（画面に通知しない）
            DialogResult = Windows.Forms.DialogResult.Abort
            Me.Close()
        End If
    End Sub

#Region "Form Control"
    Private Sub form_Close(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        Try
            ' When Load closes the form before any tick, thread is still Nothing, so this line
            ' throws and the Catch below absorbs it.
            If thread.ThreadState = Threading.ThreadState.Running Then
                thread.Abort()
            End If
        Catch ex As Exception
            'スレッドがすでに停止していた場合は何もしない
        End Try

        ' Closing before step 3, such as by the user mid-run, reports Abort even if part of the
        ' file was written.
        If proc < 3 Then
            DialogResult = Windows.Forms.DialogResult.Abort
        End If

        'タイマーのイベントを終了
        Timer1.Enabled = False
    End Sub
#End Region

#Region "Data Output Function"
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Select Case proc
            Case 0
                'スレッドの設定
                thread = New Threading.Thread(AddressOf StartBpMakeFile)
                ' proc is 1 before the thread starts, so a thread that ends at once leaves its 2 or 9.
                proc = 1
                thread.Start()

            Case 1
                ' For example, 250 of 1000 records gives CInt(0.25 * 100) = 25, shown as "25%".
                per = CInt(OutPutDataCnt / AllDataCnt * 100)
                ProgressBar1.Value = per
                Label1.Text = per & "%"

            Case 2
                per = 100
                ProgressBar1.Value = per
                Label1.Text = per & "%"

                ' Moving to step 3 means the 100% display is drawn on this tick and the form
                ' closes on the next one.
                proc = 3

            ' Join waits for the worker to return before the form reports OK and closes.
            Case 3
                'fileのクローズとタイマーの終了
                thread.Join()
                Timer1.Enabled = False
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()

            Case 9
                'fileのクローズとタイマーの終了
                thread.Abort()
                Timer1.Enabled = False
                Me.DialogResult = Windows.Forms.DialogResult.Abort
                Me.Close()

        End Select

    End Sub

    Private Sub StartBpMakeFile()
        Dim db_err_flg As Integer

        ' Only mode 0 can change this flag, so the CSV modes always finish with proc 2.
        db_err_flg = 0
        '取得するファイルの形式により異なる
        If mode = 0 Then
            '血圧
            db_err_flg = BpMakeFile(sel_user_data, outputfilename, err_flg, startdate, enddate)
        ElseIf mode = 1 Then
            '標準CSVファイル出力
            Call muMakeBpCSV(outputfilename, user_list, mode)
        Else
            Call muMakeBpCSV(outputfilename, user_list, mode)
        End If

        'fileのクローズとタイマーの終了
        If db_err_flg = 0 Then
            ' proc is written here on the worker thread and read by Timer1_Tick on the UI thread.
            proc = 2
        Else
            proc = 9
        End If

    End Sub

#End Region

End Class
