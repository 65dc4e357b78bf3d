' A form that collects a date range, an output folder and an output type, then has NpMakeFile
' write a CSV or PDF file for the user record passed to SetUser. On load, GetDateRange fills pgw,
' and its start and end dates seed the year, month and day combo boxes. The month and year change
' handlers rebuild each side's day list to match the chosen month. The output button builds the
' file name, confirms an overwrite or a folder creation, and closes the form after a successful
' write. OutPutFormat picks CSV when it is 1 and PDF otherwise.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System.Math
Imports System.IO
Imports System.Drawing.Printing

Public Class frmCSVdataout
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set by SetUser; its user_name forms the output file name and the whole record is passed to
    ''' NpMakeFile, so SetUser must run before the output button is clicked.
    ''' </summary>
    Private sel_user_data As libDefine.sUserData
    Private bppgw As sBpPgWork
    ''' <summary>
    ''' Read on load for dataStartDate and dataEndDate, which give the initial From and To dates.
    ''' </summary>
    Private pgw As sPgWork

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Public Sub SetUser(ByVal udata As libDefine.sUserData)

        Me.sel_user_data = udata
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                                      Handles btnCancel.Click
        '===============================================================================
        '   Description :  イベントプロシージャ（キャンセルボタンクリック）
        '   Parameters  :  sender As System.Object　：オブジェクト
        '                  e As System.EventArgs　　：イベント情報
        '
        '   Returns     :  なし
        '===============================================================================

        Me.Close()
    End Sub

    Private Sub frmCSVdataout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                                      Handles MyBase.Load
        '===============================================================================
        '   Description :  イベントプロシージャ（画面ロード時の処理）
        '
        '   Parameters  :  sender As System.Object　：オブジェクト
        '                  e As System.EventArgs　　：イベント情報
        '
        '   Returns     :  なし
        '===============================================================================
        Dim oy, ey, oym, eym, oys, eys As Integer
        Dim ied, ir As Integer

        ' Called first because every year, month and day list below is built from pgw's dates.
        Call GetDateRange(pgw)
        'タイトルの設定
        If OutPutFormat = 1 Then
            Me.Text = GetResourceString("BiSetCSVOutPutTitle1")
            Me.lblCSVTitle.Text = GetResourceString("BiSetCSVOutPutTitle2")
            Me.btnCSVOutput.Text = GetResourceString("BiSetCSVOutPutTitle1")
        Else
            Me.Text = GetResourceString("BiSetPDFOutPutTitle1")
            Me.lblCSVTitle.Text = GetResourceString("BiSetPDFOutPutTitle2")
            Me.btnCSVOutput.Text = GetResourceString("BiSetPDFOutPutTitle1")
        End If

        Me.lblOutputFolder.Text = GetResourceString("BiSetCSVOutPutTitle3")
        Me.lblFromDay.Text = GetResourceString("BpDayShortTitle")
        Me.lblToDay.Text = GetResourceString("BpDayShortTitle")
        Me.lblFromMonth.Text = GetResourceString("BpMonthShortTitle")
        Me.lblToMonth.Text = GetResourceString("BpMonthShortTitle")
        Me.lblFromYear.Text = GetResourceString("BpYearShortTitle")
        Me.lblToYear.Text = GetResourceString("BpYearShortTitle")
        Me.btnCancel.Text = GetResourceString("BiCancelTitle")
        ' The default output folder is the current user's desktop.
        Me.txtOutputFolder.Text = System.Environment.GetFolderPath(Environment.SpecialFolder.Desktop)

        Me.gbOutputType.Text = GetResourceString("NpOutPutTypeTitle")
        Me.rdoToIndividual.Text = GetResourceString("NpOutPutType1")
        Me.rdoToItem.Text = GetResourceString("NpOutPutType2")

        '日時の設定----------

        '年の設定（Fのyearは初期設定値）
        oy = pgw.dataStartDate.Year - 100
        ey = pgw.dataStartDate.Year
        ' Year choices run from 100 years before the start year up to that year, e.g. 2020 gives
        ' 1920 to 2020, 101 entries; later years can't be picked.
        For ir = oy To ey
            Me.cmbFromYear.Items.Add(ir)
        Next

        '月の設定（Fのyearは初期設定値）
        oym = 1
        eym = 12
        For ir = oym To eym
            Me.cmbFromMonth.Items.Add(ir)
        Next

        ' If the change handlers fire here, they return at once because the day box is still
        ' empty.
        Me.cmbFromYear.Text = CStr(pgw.dataStartDate.Year)
        Me.cmbFromMonth.Text = CStr(pgw.dataStartDate.Month)

        '日にちの設定

        oys = 1
        ' The day count comes from the chosen year and month, e.g. February 2024 gives 29 entries
        ' and February 2023 gives 28.
        eys = System.DateTime.DaysInMonth(libUtil.StringToInt(Me.cmbFromYear.Text), _
                libUtil.StringToInt(Me.cmbFromMonth.Text))
        For ied = oys To eys
            Me.cmbFromDay.Items.Add(ied)
        Next

        Me.cmbFromDay.Text = CStr(pgw.dataStartDate.Day)

        ' From here the boxes accept only listed values, so the change handlers always parse a
        ' number.
        Me.cmbFromYear.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFromMonth.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFromDay.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList

        ' The To side repeats the same steps with dataEndDate.
        oy = pgw.dataEndDate.Year - 100
        ey = pgw.dataEndDate.Year
        For ir = oy To ey
            Me.cmbToYear.Items.Add(ir)
        Next

        '月の設定（Fのyearは初期設定値）
        oym = 1
        eym = 12
        For ir = oym To eym
            Me.cmbToMonth.Items.Add(ir)
        Next

        Me.cmbToYear.Text = CStr(pgw.dataEndDate.Year)
        Me.cmbToMonth.Text = CStr(pgw.dataEndDate.Month)

        '日の設定（Fのdayは初期設定値）
        oys = 1
        eys = System.DateTime.DaysInMonth(libUtil.StringToInt(Me.cmbToYear.Text), _
                libUtil.StringToInt(Me.cmbToMonth.Text))

        For ied = oys To eys
            Me.cmbToDay.Items.Add(ied)
        Next

        Me.cmbToDay.Text = CStr(pgw.dataEndDate.Day)


        Me.cmbToYear.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbToMonth.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbToDay.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList

    End Sub

    Private Sub btnCSVOutput_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                                      Handles btnCSVOutput.Click
        '===============================================================================
        '   Description :  イベントプロシージャ（データ出力ボタンクリック）
        '   Parameters  :  sender As System.Object　：オブジェクト
        '                  e As System.EventArgs　　：イベント情報
        '
        '   Returns     :  なし
        '===============================================================================
        Dim fname, dname, tempFName As String
        Dim res As Integer
        Dim ipStartDate, ipEndDate As Date
        Dim pFname, pMess, pMess1, pMess2, pMess3 As String
        Dim tp As Integer
        Dim rw As DialogResult
        Dim dp As String

        ' dp is used both for the folder existence check and for MkDir.
        dp = Me.txtOutputFolder.Text
        tempFName = ""
        dname = ""
        ' res stays 0 unless NpMakeFile changes it, and 0 is read as success below; the dates that
        ' follow are built as year/month/day strings and converted implicitly to Date.
        res = 0


        '開始日
        ipStartDate = Me.cmbFromYear.Text & "/" & Me.cmbFromMonth.Text & "/" & Me.cmbFromDay.Text
        '終了日
        ipEndDate = Me.cmbToYear.Text & "/" & Me.cmbToMonth.Text & "/" & Me.cmbToDay.Text

        ' The individual option gives type 0 and the item option gives 1; the value reaches
        ' NpMakeFile as tp.
        If Me.rdoToIndividual.Checked = True Then
            tp = 0
        Else
            tp = 1
        End If

        '出力ファイル名
        pFname = "_NP"
        ' The name is fixed per user, e.g. user abc and folder C:\Out give C:\Out\abc_NP.csv, so a
        ' later output for the same user hits the overwrite prompt.
        If OutPutFormat = 1 Then

            fname = Me.txtOutputFolder.Text & "\" & sel_user_data.user_name & pFname & ".csv"
        Else
            fname = Me.txtOutputFolder.Text & "\" & sel_user_data.user_name & pFname & ".pdf"

        End If
        '存在設定
        tempFName = Dir(fname, FileAttribute.Normal)
        dname = Dir(dp, FileAttribute.Directory)

        ' The checks run in order: an existing file asks to overwrite, then a missing folder asks
        ' to create it, and otherwise the file is written with no prompt.
        If (tempFName <> "") Then

            pMess1 = GetResourceString("BiOutPutFileExistMsg1")
            pMess2 = GetResourceString("BiOutPutFileExistMsg2")
            pMess3 = GetResourceString("BiOutPutFileExistMsg3")
            If OutPutFormat = 1 Then
                pMess = "A CSV " & pMess1 & fname & pMess2 & vbCrLf & pMess3
            Else
                pMess = "A PDF " & pMess1 & fname & pMess2 & vbCrLf & pMess3
            End If
            ' Mode 2 prompts are read back as a Yes answer in rw; any other answer skips the
            ' write.
            Call subShowMessageBox(pMess, 2, rw)

            If (rw = DialogResult.Yes) Then
                Call NpMakeFile(Me.sel_user_data, fname, res, ipStartDate, ipEndDate, tp)

                If (res = 0) Then
                    pMess = GetResourceString("BiCompletedMsg")
                    Call subShowMessageBox(pMess, 0, rw)
                End If
            End If
        ElseIf (dname = "") Then
            pMess1 = GetResourceString("BiOutPutFolderNotExistMsg1")
            pMess2 = GetResourceString("BiOutPutFolderNotExistMsg2")
            pMess = pMess1 & vbCrLf & pMess2
            Call subShowMessageBox(pMess, 2, rw)

            If (rw = DialogResult.Yes) Then
                ' The folder is created before NpMakeFile so the file has somewhere to go.
                Call MkDir(dp)
                Call NpMakeFile(Me.sel_user_data, fname, res, ipStartDate, ipEndDate, tp)

                If (res = 0) Then
                    pMess = GetResourceString("BiCompletedMsg")
                    Call subShowMessageBox(pMess, 0, rw)
                End If
            End If
        Else
            Call NpMakeFile(Me.sel_user_data, fname, res, ipStartDate, ipEndDate, tp)
            If (res = 0) Then
                pMess = GetResourceString("BiCompletedMsg")
                Call subShowMessageBox(pMess, 0, rw)
            End If
        End If
        ' The form closes only when the last message box returned OK; the completion message
        ' appears only when res is 0.
        If (rw = DialogResult.OK) Then
            Me.Close()
        End If

    End Sub

    Private Sub btnOutputFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                                      Handles btnOutputFolder.Click
        '===============================================================================
        '   Description :  イベントプロシージャ（出力Folderの参照ボタンクリック）
        '   Parameters  :  sender As System.Object　：オブジェクト
        '                  e As System.EventArgs　　：イベント情報
        '
        '   Returns     :  なし
        '===============================================================================
        Dim fb2 As FolderBrowserDialog
        Dim res As DialogResult

        fb2 = New System.Windows.Forms.FolderBrowserDialog

        ' New folders can't be made here; a missing folder is handled by the output handler's
        ' prompt instead.
        fb2.ShowNewFolderButton = False

        ' The browser opens at the current folder text, which is the desktop by default.
        fb2.SelectedPath = Me.txtOutputFolder.Text

        '[OK]ボタンがクリックされたとき、選択されたディレクトリを表示する
        res = fb2.ShowDialog()

        If res = System.Windows.Forms.DialogResult.OK Then

            Me.txtOutputFolder.Text = fb2.SelectedPath

        End If
        ' The dialog is disposed whether or not a folder was chosen.
        fb2.Dispose()
    End Sub

    ''' <summary>
    ''' Handles both month and year changes, since either can change the length of the month; the
    ''' previous day is kept but capped at the month's last day, e.g. 31 becomes 30 on a switch to
    ''' April, and 29 becomes 28 for February 2023.
    ''' </summary>
    Private Sub cmbFromMonth_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
                                      Handles cmbFromMonth.SelectedValueChanged, cmbFromYear.SelectedValueChanged
        '===============================================================================
        '   Description :  イベントプロシージャ（月のコンボ変更クリック）
        '   Parameters  :  sender As System.Object　：オブジェクト
        '                  e As System.EventArgs　　：イベント情報
        '
        '   Returns     :  なし
        '===============================================================================
        Dim ibefore, ilast As Integer
        Dim oys, eys As Integer
        Dim ied As Integer

        ' An empty day box means loading hasn't filled it yet, so nothing is parsed or rebuilt.
        If (Me.cmbFromDay.Text = "") Then
            Exit Sub
        End If
        ' The day is read before Clear, since clearing the items drops the current selection.
        ibefore = libUtil.StringToInt(Me.cmbFromDay.Text)

        Me.cmbFromDay.Items.Clear()

        '日にちの設定
        oys = 1
        eys = System.DateTime.DaysInMonth(libUtil.StringToInt(Me.cmbFromYear.Text), _
                libUtil.StringToInt(Me.cmbFromMonth.Text))

        For ied = oys To eys
            Me.cmbFromDay.Items.Add(ied)
        Next

        ' ilast is the same value as eys and caps the restored day.
        ilast = System.DateTime.DaysInMonth(libUtil.StringToInt(Me.cmbFromYear.Text), _
                libUtil.StringToInt(Me.cmbFromMonth.Text))

        If (ibefore > ilast) Then
            Me.cmbFromDay.Text = CStr(ilast)
        Else
            Me.cmbFromDay.Text = CStr(ibefore)
        End If

    End Sub

    ''' <summary>
    ''' Same logic as the From handler for the To boxes; here ilast is worked out before the clear,
    ''' with the same result.
    ''' </summary>
    Private Sub cmbToMonth_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
                                      Handles cmbToMonth.SelectedValueChanged, cmbToYear.SelectedValueChanged
        '===============================================================================
        '   Description :  イベントプロシージャ（月のコンボ変更クリック）
        '   Parameters  :  sender As System.Object　：オブジェクト
        '                  e As System.EventArgs　　：イベント情報
        '
        '   Returns     :  なし
        '===============================================================================


        Dim ibefore, ilast As Integer
        Dim oys, eys As Integer
        Dim ied As Integer

        If (Me.cmbToDay.Text = "") Then
            Exit Sub
        End If
        ibefore = libUtil.StringToInt(Me.cmbToDay.Text)
        ilast = System.DateTime.DaysInMonth(libUtil.StringToInt(Me.cmbToYear.Text), _
                 libUtil.StringToInt(Me.cmbToMonth.Text))
        Me.cmbToDay.Items.Clear()

        '日にちの設定
        oys = 1
        eys = System.DateTime.DaysInMonth(libUtil.StringToInt(Me.cmbToYear.Text), _
                libUtil.StringToInt(Me.cmbToMonth.Text))

        For ied = oys To eys
            Me.cmbToDay.Items.Add(ied)
        Next

        ' Restoring the day through Text selects the matching list entry, which always exists once
        ' the value is capped.
        If (ibefore > ilast) Then
            Me.cmbToDay.Text = CStr(ilast)
        Else
            Me.cmbToDay.Text = CStr(ibefore)
        End If

    End Sub

End Class
