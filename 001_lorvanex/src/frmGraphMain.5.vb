' Menu click handlers for the main graph form. Each handler passes the user's choice to the child
' form objects (MDIChild, MDIChild1 to MDIChild3) or opens a modal dialog. Graph handlers pass a
' fixed pair of values to MDIChild.changeGraph. Navigation handlers branch on
' sel_user_data.view_graph to pick which set of move methods to call. The CSV import handler runs
' a progress dialog, then reloads only the views that the DispAlready counters mark as shown.
' Printing and page setup call SetFormHaltFlg(True) before their dialogs and SetFormHaltFlg(False)
' after them.
Option Strict Off
Option Explicit On

Imports libDefine  '定数・変数定義クラスの利用宣言
Imports libLocalize
Imports libmsgbox
Imports libMasterTable
Imports libCsv
Partial Public Class frmGraphMain
    Inherits System.Windows.Forms.Form

    'ユーザマスタ情報
#Region "Bpメニュー"
    'グラフ表示　年　平均
    Private Sub mnBPGrpY1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnBPGrpY1.Click
        'イベントを渡す
        MDIChild.changeGraph(BpGraphRange.YEAR, BpGraphType.HENDO)
    End Sub

    'グラフ表示　年　前回比
    Private Sub mnBPGrpY2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnBPGrpY2.Click
        'イベントを渡す
        MDIChild.changeGraph(BpGraphRange.YEAR, BpGraphType.MEHIKAKU)
    End Sub

    'グラフ表示　年　頻度
    Private Sub mnBPGrpY3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnBPGrpY3.Click
        'イベントを渡す
        MDIChild.changeGraph(BpGraphRange.YEAR, BpGraphType.HINDO)
    End Sub

    'グラフ表示　Week　1weekAvg
    Private Sub mnBPGrpY4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnBPGrpY4.Click
        'イベントを渡す
        MDIChild.changeGraph(BpGraphRange.YEAR, BpGraphType.WEEKAVG)
    End Sub
#End Region

#Region "Npメニュー"
    '日別体重
    Private Sub mnNPDay_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnNPDay.Click
        ' This item calls the same changeGraph used with the enum values above, but with plain
        ' integer pairs. The first argument groups the items: 0 for this item, 1 for the W items,
        ' 2 for M, 3 for Y and 4 for the total item. The second argument picks the item within its
        ' group.
        MDIChild.changeGraph(0, 0)
    End Sub

    Private Sub mnNPGrpW1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnNPGrpW1.Click
        ' Items W1 to W5 all pass 1 as the first argument and 0 to 4 in order as the second, so W3
        ' sends (1, 2).
        MDIChild.changeGraph(1, 0)
    End Sub

    Private Sub mnNPGrpW2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnNPGrpW2.Click
        MDIChild.changeGraph(1, 1)
    End Sub

    Private Sub mnNPGrpW3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnNPGrpW3.Click
        MDIChild.changeGraph(1, 2)
    End Sub

    Private Sub mnNPGrpW4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnNPGrpW4.Click
        MDIChild.changeGraph(1, 3)
    End Sub

    Private Sub mnNPGrpW5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnNPGrpW5.Click
        MDIChild.changeGraph(1, 4)
    End Sub

    Private Sub mnNPGrpM1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnNPGrpM1.Click
        ' Items M1 to M5 follow the same pattern with first argument 2.
        MDIChild.changeGraph(2, 0)
    End Sub

    Private Sub mnNPGrpM2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnNPGrpM2.Click
        MDIChild.changeGraph(2, 1)
    End Sub

    Private Sub mnNPGrpM3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnNPGrpM3.Click
        MDIChild.changeGraph(2, 2)
    End Sub

    Private Sub mnNPGrpM4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnNPGrpM4.Click
        MDIChild.changeGraph(2, 3)
    End Sub

    Private Sub mnNPGrpM5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnNPGrpM5.Click
        MDIChild.changeGraph(2, 4)
    End Sub

    Private Sub mnNPGrpY1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnNPGrpY1.Click
        ' Items Y1 to Y5 follow the same pattern with first argument 3.
        MDIChild.changeGraph(3, 0)
    End Sub

    Private Sub mnNPGrpY2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnNPGrpY2.Click
        MDIChild.changeGraph(3, 1)
    End Sub

    Private Sub mnNPGrpY3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnNPGrpY3.Click
        MDIChild.changeGraph(3, 2)
    End Sub

    Private Sub mnNPGrpY4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnNPGrpY4.Click
        MDIChild.changeGraph(3, 3)
    End Sub

    Private Sub mnNPGrpY5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnNPGrpY5.Click
        MDIChild.changeGraph(3, 4)
    End Sub

    Private Sub mnNPTotal_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnNPTotal.Click
        ' The total item is the only one with first argument 4, and it always sends 0 as the
        ' second.
        MDIChild.changeGraph(4, 0)
    End Sub
#End Region

#Region "ビジレメニュー"
    Private Sub mnBPNPWeek_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnBPNPWeek.Click
        ' The three period items share the HENDO type and vary only the range, so they switch the
        ' period while keeping the graph type.
        MDIChild.changeGraph(BpGraphRange.WEEK, BpGraphType.HENDO)
    End Sub

    Private Sub mnBPNPMonth_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnBPNPMonth.Click
        MDIChild.changeGraph(BpGraphRange.MONTH, BpGraphType.HENDO)
    End Sub

    Private Sub mnBPNPYear_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnBPNPYear.Click
        MDIChild.changeGraph(BpGraphRange.YEAR, BpGraphType.HENDO)
    End Sub

    Private Sub mnBPDataList_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnBPDataList.Click
        MDIChild.Ichiran_View()
    End Sub
#End Region

#Region "前後へ"
    Private Sub mnPreD_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnPreD.Click
        ' Only the Np case moves the graph here. When view_graph is Bp or Bi, or any value outside
        ' the three cases, the click does nothing.
        Select Case sel_user_data.view_graph
            Case BpNp.Bp
            Case BpNp.Np
                MDIChild.MovePreviousPoint()
            Case BpNp.Bi
        End Select
    End Sub
    Private Sub mnNextD_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnNextD.Click
        Select Case sel_user_data.view_graph
            Case BpNp.Bp
            Case BpNp.Np
                MDIChild.MoveNextPoint()
            Case BpNp.Bi
        End Select
    End Sub

    ''' <summary>
    ''' The week, month, year and total pairs below all share this same dispatch. No period is
    ''' passed to the move methods, so the step is decided by MDIChild for the current graph, not by
    ''' which menu item was clicked.
    ''' </summary>
    Private Sub mnPreW_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnPreW.Click
        Select Case sel_user_data.view_graph
            Case BpNp.Bp
                MDIChild.BpMovePreviousPoint()
            Case BpNp.Np
                MDIChild.MovePreviousPoint()
            Case BpNp.Bi
                ' The Bi case calls its own Bi-prefixed methods, separate from the Bp and
                ' unprefixed Np ones.
                MDIChild.BiMovePreviousPoint()
        End Select
    End Sub
    Private Sub mnNextW_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnNextW.Click
        Select Case sel_user_data.view_graph
            Case BpNp.Bp
                MDIChild.BpMoveNextPoint()
            Case BpNp.Np
                MDIChild.MoveNextPoint()
            Case BpNp.Bi
                MDIChild.BiMoveNextPoint()
        End Select
    End Sub

    Private Sub mnPreM_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnPreM.Click
        Select Case sel_user_data.view_graph
            Case BpNp.Bp
                MDIChild.BpMovePreviousPoint()
            Case BpNp.Np
                MDIChild.MovePreviousPoint()
            Case BpNp.Bi
                MDIChild.BiMovePreviousPoint()
        End Select
    End Sub
    Private Sub mnNextM_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnNextM.Click
        Select Case sel_user_data.view_graph
            Case BpNp.Bp
                MDIChild.BpMoveNextPoint()
            Case BpNp.Np
                MDIChild.MoveNextPoint()
            Case BpNp.Bi
                MDIChild.BiMoveNextPoint()
        End Select
    End Sub

    Private Sub mnPreY_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnPreY.Click
        Select Case sel_user_data.view_graph
            Case BpNp.Bp
                MDIChild.BpMovePreviousPoint()
            Case BpNp.Np
                MDIChild.MovePreviousPoint()
            Case BpNp.Bi
                MDIChild.BiMovePreviousPoint()
        End Select
    End Sub
    Private Sub mnNextY_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnNextY.Click
        Select Case sel_user_data.view_graph
            Case BpNp.Bp
                MDIChild.BpMoveNextPoint()
            Case BpNp.Np
                MDIChild.MoveNextPoint()
            Case BpNp.Bi
                MDIChild.BiMoveNextPoint()
        End Select
    End Sub
    Private Sub mnPreT_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnPreT.Click
        Select Case sel_user_data.view_graph
            Case BpNp.Bp
                MDIChild.BpMovePreviousPoint()
            Case BpNp.Np
                MDIChild.MovePreviousPoint()
            Case BpNp.Bi
                MDIChild.BiMovePreviousPoint()
        End Select
    End Sub
    Private Sub mnNextT_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnNextT.Click
        Select Case sel_user_data.view_graph
            Case BpNp.Bp
                MDIChild.BpMoveNextPoint()
            Case BpNp.Np
                MDIChild.MoveNextPoint()
            Case BpNp.Bi
                MDIChild.BiMoveNextPoint()
        End Select
    End Sub

    ''' <summary>
    ''' One handler serves all five Latest items and ignores sender, so every item jumps to the
    ''' newest point of whichever graph view_graph selects.
    ''' </summary>
    Private Sub mnLatest_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnLatest1.Click, mnLatest2.Click, mnLatest3.Click, mnLatest4.Click, mnLatest5.Click
        Select Case sel_user_data.view_graph
            Case BpNp.Bp
                MDIChild.BpMoveLastestPoint()
            Case BpNp.Np
                MDIChild.MoveLastestPoint()
            Case BpNp.Bi
                MDIChild.BiMoveLastestPoint()
        End Select
    End Sub
#End Region

#Region "ヘルプメニュ"
    Private Sub MenuItem20_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem20.Click
        ' ShowDialog is modal, so Dispose runs only after the user closes the version form.
        Dim newFrm As New frmVersion()
        newFrm.ShowDialog()
        newFrm.Dispose()
    End Sub
#End Region

#Region "終了処理"
    '****************************************
    'メニュー　終了（アプリケーションの終了）
    '****************************************
    Private Sub MenuItem9_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem9.Click
        ' Close goes through the form's normal closing events rather than ending the process
        ' directly.
        Me.Close()
    End Sub
#End Region

#Region "Csvデータインポート"
    '*************************************
    'メニュー　CSVデータインポート
    '*************************************
    Private Sub mnCsvImport_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnCsvImport.Click
        ' errMsg is set in both branches below, so the later empty check skips the message box
        ' only if the resource string itself is empty.
        Dim errMsg As String
        Dim errFlg As Integer
        '●データ読み込み画面をダイアログとして表示
        Dim openFileDialog1 As New OpenFileDialog()
        'ダイアログボックスを閉じる前に現在のディレクトリを復元する
        'する RestoreDirectory を true
        'FileName初期化
        openFileDialog1.FileName = ""
        '初期表示フォルダをデスクトップに設定
        openFileDialog1.InitialDirectory = _
            Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
        'filterの設定
        openFileDialog1.Filter = GetResourceString("OpenFileFilter")
        ' FilterIndex is 1-based, so 2 selects the second description and pattern pair in the
        ' filter string.
        openFileDialog1.FilterIndex = 2
        openFileDialog1.Title = GetResourceString("OpenFileTitle")
        openFileDialog1.RestoreDirectory = True

        ' With both checks on, the dialog itself refuses names of files or folders that do not
        ' exist, so the import form is given an existing path.
        openFileDialog1.CheckFileExists = True
        openFileDialog1.CheckPathExists = True
        If openFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            Dim dlgImportResultCd As DialogResult

            ' The user ID and file name are passed before ShowDialog so the progress form has them
            ' when it opens. Its DialogResult is the only outcome read back.
            Dim frmImportProg As New frmImportProgress
            frmImportProg.SetUserID(sel_user_data.user_id)

            '選択したファイル名
            frmImportProg.SetFileName(openFileDialog1.FileName)
            dlgImportResultCd = frmImportProg.ShowDialog()
            ' The result was stored before this point because the form is disposed here, before
            ' the result is examined.
            frmImportProg.Dispose()

            '取り込み処理の結果、正常の場合
            If dlgImportResultCd = Windows.Forms.DialogResult.OK Then
                ' Repainting the main form comes before the child reloads.
                errMsg = GetResourceString("ImportCompleted")
                errFlg = 0
                Me.Refresh()
                ' Each view that has been shown is reloaded so the imported data appears. A
                ' counter of 0 skips that view, and any nonzero value is set back to 1 after the
                ' reload.
                If DispAlreadyBp <> 0 Then
                    MDIChild1.BpInitDispAll()
                    DispAlreadyBp = 1
                End If
                If DispAlreadyNp <> 0 Then
                    ' The three views use differently named reload methods, and each one is called
                    ' on its own numbered child object.
                    MDIChild2.InitDIspAll()
                    DispAlreadyNp = 1
                End If
                If DispAlreadyBi <> 0 Then
                    MDIChild3.ReLoadDataGraph()
                    DispAlreadyBi = 1
                End If
            Else
                ' Only OK counts as success. Cancel or any other result from the progress form
                ' shows the abort message, using the same flag value as success.
                errMsg = GetResourceString("ImportAbort")
                errFlg = 0
            End If
            If errMsg <> "" Then
                fncShowMessageBox(errMsg, errFlg)
            End If
        End If
    End Sub
#End Region

#Region "BPブラッドマネージデータダウンロード"

    '*************************************
    'メニュー　ダウンロード
    '*************************************
    Private Sub mnDownload_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnDownload.Click

        ' All download work happens in DataDownload, which this handler calls with no arguments.
        Call DataDownload()

    End Sub

#End Region

#Region "印刷"
    Private Sub MenuItem26_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem26.Click
        ' The printer settings are handed over before any branch, so they are in place whichever
        ' view prints.
        Dim newFrm As New frmBiPrintReport()
        newFrm.SetPrinter(printerSetting)
        ' The flag is set before the branches and cleared only after Dispose, so it stays set for
        ' the whole time the report dialog is open.
        SetFormHaltFlg(True)
        ' The report dialog opens only when view_graph is 1, 2 or 3, each time with the same user
        ' data. For any other value the form is created and disposed without being shown.
        If sel_user_data.view_graph = 1 Then
            newFrm.SetUser(sel_user_data)
            newFrm.ShowDialog()
        ElseIf sel_user_data.view_graph = 2 Then
            newFrm.SetUser(sel_user_data)
            newFrm.ShowDialog()

        ElseIf sel_user_data.view_graph = 3 Then
            newFrm.SetUser(sel_user_data)
            newFrm.ShowDialog()
        End If
        newFrm.Dispose()
        SetFormHaltFlg(False)
    End Sub

    Private Sub mnPrintSetup_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnPrintSetup.Click
        Dim ErrMsg As String
        Dim errFlg As Integer
        SetFormHaltFlg(True)
        ' The Try keeps the flag reset below reachable if the page setup dialog throws. The error
        ' is shown with flag value 5 instead of propagating.
        Try
            PageSetupDialog1.ShowDialog()

        Catch ex As Exception
            errFlg = 5
            ErrMsg = GetResourceString("Error_006")
            fncShowMessageBox(ErrMsg, errFlg)
        End Try
        SetFormHaltFlg(False)

    End Sub
#End Region

#Region "３Dオプション設定"
    'NPオプション　前後傾斜　設定
    Private Sub mnOpBp1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnOpBp1.Click
        ' The argument selects what OpenOptionForm opens. The same value is reached from more than
        ' one item: 0 from both mnOpBp1 and mnOpNp1, and 2 from both mnOpBp2 and mnOpNp3.
        OpenOptionForm(0)
    End Sub
    '３Dオプション　左右傾斜　設定
    Private Sub mnOpBp2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnOpBp2.Click
        OpenOptionForm(2)
    End Sub
    '３Dオプション　前後傾斜　設定
    Private Sub mnOpNp1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnOpNp1.Click
        OpenOptionForm(0)
    End Sub
    '３Dオプション　左右傾斜　設定
    Private Sub mnOpNp2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnOpNp2.Click
        ' Value 1 is reached only from this item.
        OpenOptionForm(1)

    End Sub
    '3Dオプション　高さ　設定
    Private Sub mnOpNp3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnOpNp3.Click
        OpenOptionForm(2)
    End Sub
#End Region
#Region "ヘルプメニュ"
    Private Sub MenuItem19_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem19.Click
        Try
            ' The help file path is built by joining Application.StartupPath and HelpFileName with
            ' a backslash. Process.Start opens the file with the program associated with its type,
            ' and any failure, such as a missing file, shows the help error message with flag
            ' value 5.
            System.Diagnostics.Process.Start(Application.StartupPath & "\" & HelpFileName)
        Catch ex As Exception
            Dim errFlg As Integer = 5
            Dim ErrMsg As String = GetResourceString("BiHelpFileError")
            fncShowMessageBox(ErrMsg, errFlg)
        End Try
    End Sub
#End Region
End Class
