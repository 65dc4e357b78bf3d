Imports System.IO
Imports System.Windows.Forms
Imports System.Text.RegularExpressions

''' <summary>
''' Returns OK only once the target folder exists and any existing file may be overwritten;
''' OutPutFileName then holds the full path.
''' </summary>
Public Class frmUserCsvOutput
    'フォームロード
    Private Sub form_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Cleared on each open; it is set again only when Create is pressed.
        OutPutFileName = ""
        txtOutputFolder.Text = Environment.GetFolderPath(Environment.SpecialFolder.Desktop)

        Dim outputDate As String
        Dim outPutExtTitle As String
        ' Any other value, including 0, gets the second title.
        If (OutPutCsvType = 1) Then
            outPutExtTitle = GetResourceString("BiSetOutPutExtTitle1")
        Else
            outPutExtTitle = GetResourceString("BiSetOutPutExtTitle2")
        End If

        'Date
        outputDate = LocalDateFormat2(Now().ToString(), "Y2MD")

        'Define Create
        txtOutPutFileName.Text = outPutExtTitle & " " & outputDate
    End Sub

    'ボタン「選別リスト出力」
    Private Sub btnCSVOutput_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCSVOutput.Click
        'ダイアログ関連
        Dim returnDialog As DialogResult
        Dim errMessage As String
        'ファイル関連
        Dim folderPath As String = Me.txtOutputFolder.Text
        ' Dir$ returns an empty string when nothing matches, so empty means not found.
        Dim result As String = ""  '存在しないファイル名であることを確認する用
        Dim folderResult As String = ""  '存在しないフォルダであることを確認する用
        Dim outputFilePath As String

        'プログレスバーフォーム
        Dim ProgressForm As frmBpDataOutputProgress

        Dim msg1 As String
        Dim msg2 As String
        Dim msg3 As String


        ' Any exception here, such as from Dir$ or MkDir, shows the abort message and closes with
        ' Cancel.
        Try


            'プログレスバーフォームインスタンス生成
            ProgressForm = New frmBpDataOutputProgress()

            '確定ファイルパス
            outputFilePath = Me.txtOutputFolder.Text & "\" & Me.txtOutPutFileName.Text & Me.lblFileExt.Text
            ' Set before the checks, so it keeps this path even when the user answers No. A folder
            ' "C:\Out" and name "Data" give "C:\Out\Data.csv".
            OutPutFileName = outputFilePath

            '出力先フォルダの存在チェック
            'ファイル
            result = Dir$(outputFilePath)
            'フォルダ
            folderResult = Dir$(folderPath, FileAttribute.Directory)


            '出力先に同じファイル名が存在する場合は上書きしていいか確認
            If result <> "" Then
                'If(FileExist)
                msg1 = GetResourceString("BiOutPutFileExistMsg1") 'A CSV file 
                msg2 = GetResourceString("BiOutPutFileExistMsg2") 'already exists.
                msg3 = GetResourceString("BiOutPutFileExistMsg3") 'Do you want to overwrite the file?
                errMessage = "A CSV " & msg1 & OutPutFileName & msg2 & vbNewLine & msg3

                'Message "File is already exist , Overwrite?"
                'Yes -> goto check OK
                'No -> Create not to be Execute.
                subShowMessageBox(errMessage, 2, returnDialog)
                ' Answering No keeps the dialog open so the name or folder can be changed.
                If returnDialog = System.Windows.Forms.DialogResult.Yes Then
                    Me.DialogResult = DialogResult.OK
                    Me.Close()
                    Exit Sub
                End If

                'If not set on a designation folder path then 
                'Print Error Msg2 

            ElseIf folderResult = "" Then
                'If(FolderPath no exist)

                'Message 
                'Do you make this folder path ? 
                'or you use another folder path ?
                'Yes -> goto check OK
                'No -> Create not to be Execute.
                msg1 = GetResourceString("BiOutPutFolderNotExistMsg1")         'not exist.
                ' Reached only when no such file exists and the folder is missing.
                msg2 = GetResourceString("BiOutPutFolderNotExistMsg2")         '"Do you make this folder?"
                errMessage = msg1 & vbNewLine & msg2
                subShowMessageBox(errMessage, 2, returnDialog)
                If returnDialog = System.Windows.Forms.DialogResult.Yes Then
                    'MKDir Real Path(folder)
                    MkDir(folderPath)
                    Me.DialogResult = DialogResult.OK
                    Me.Close()
                    Exit Sub
                End If
            Else
                Me.DialogResult = DialogResult.OK
                Me.Close()
                Exit Sub

            End If

        Catch ex As Exception
            'If not usable functiom : goto Error Message 2
            errMessage = GetResourceString("ExportAbort")
            subShowMessageBox(errMessage, 0, returnDialog)

            Me.DialogResult = DialogResult.Cancel
            Me.Close()
        End Try

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    'ボタン「出力先指定」
    Private Sub btnOutputFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOutputFolder.Click
        Dim returnDialog As DialogResult

        Using selectDlg As New System.Windows.Forms.FolderBrowserDialog()
        selectDlg.ShowNewFolderButton = True 'ディレクトリ作成ボタンを表示します

        selectDlg.SelectedPath = Me.txtOutputFolder.Text '初期表示するフォルダ選択
        returnDialog = selectDlg.ShowDialog()
        If returnDialog = DialogResult.OK Then
            Me.txtOutputFolder.Text = selectDlg.SelectedPath
        End If
        End Using
    End Sub

    'テキストボックスのマルチバイトチェック　Key Press
    Private Sub FolderFile_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtOutputFolder.KeyPress, txtOutPutFileName.KeyPress
        ' Blocks typed characters that match DisWord3; pasted text bypasses KeyPress, so
        ' TextChanged strips them as well.
        If Regex.IsMatch(e.KeyChar, DisWord3) Then
            e.Handled = True
        End If
    End Sub

    'テキストボックスのマルチバイトチェック　TextChanged
    Private Sub FolderFile_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtOutputFolder.TextChanged, txtOutPutFileName.TextChanged
        If Regex.IsMatch(sender.Text, DisWord3) Then
            sender.Text = Regex.Replace(sender.Text, DisWord3, "")
            ' Setting Text moves the caret to the start, so it is put back at the end; the repeat
            ' TextChanged finds no match.
            sender.SelectionStart = sender.TextLength
        End If

        '出力先フォルダとファイル名が指定されている場合は「ファイル作成」ボタンを有効にする
        If Me.txtOutputFolder.Text = "" Or Me.txtOutPutFileName.Text = "" Then
            btnCSVOutput.Enabled = False
        Else
            btnCSVOutput.Enabled = True
        End If

    End Sub

End Class
