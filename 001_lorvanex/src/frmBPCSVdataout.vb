Imports System.IO

''' <summary>
''' Export dialog for one user's readings over a chosen date range, as CSV or PDF depending on
''' OutPutFormat (1 or 2). The file is written by frmBpDataOutputProgress in BP mode (modBpDB.BpMakeFile).
''' frmCSVdataout is the pedometer counterpart.
''' </summary>
Public Class frmBPCSVdataout

    Private sel_user_data As libDefine.sUserData
    Private bppgw As sBpPgWork

    Public Sub SetUser(ByVal udata As libDefine.sUserData)
        sel_user_data = udata
    End Sub

    Private Sub form_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If OutPutFormat = 1 Then
            Me.Text = GetResourceString("BiSetCSVOutPutTitle1")
            lblCSVTitle.Text = GetResourceString("BiSetCSVOutPutTitle2")
            btnCSVOutput.Text = GetResourceString("BiSetCSVOutPutTitle1")
            lblFileExt.Text = ".csv"
        Else
            Me.Text = GetResourceString("BiSetPDFOutPutTitle1")
            lblCSVTitle.Text = GetResourceString("BiSetPDFOutPutTitle2")
            btnCSVOutput.Text = GetResourceString("BiSetPDFOutPutTitle1")
            lblFileExt.Text = ".pdf"
        End If
        lblFrom.Text = GetResourceString("BiFromTitle")
        lblTo.Text = GetResourceString("BiToTitle")
        lblOutputFolder.Text = GetResourceString("BiSetCSVOutPutTitle3")
        btnCancel.Text = GetResourceString("BiCancelTitle")
        txtOutputFolder.Text = Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
        ' BpMakeFile writes what the user's view shows: 1 BP, 3 both.
        Select Case sel_user_data.view_graph
            Case 3
                txtOutPutFileName.Text = sel_user_data.user_name & "_BPNP"
            Case Else
                txtOutPutFileName.Text = sel_user_data.user_name & "_BP"
        End Select

        ' The range offered is the user's first to last reading.
        Call BpGetDateRange(bppgw)
        dtpFrom.Value = bppgw.bpdataStartDate
        dtpTo.Value = bppgw.bpdataEndDate
    End Sub

    Private Sub btnCSVOutput_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCSVOutput.Click
        Dim fname As String
        Dim startdate As Date = dtpFrom.Value.Date
        Dim enddate As Date = dtpTo.Value.Date
        Dim rw As DialogResult
        Dim prg As frmBpDataOutputProgress

        ' A reversed range is swapped, as in the other range dialogs.
        If startdate > enddate Then
            startdate = dtpTo.Value.Date
            enddate = dtpFrom.Value.Date
        End If
        fname = Path.Combine(txtOutputFolder.Text, txtOutPutFileName.Text & lblFileExt.Text)

        If File.Exists(fname) Then
            Call subShowMessageBox("A " & lblFileExt.Text.Substring(1).ToUpper() & " " & GetResourceString("BiOutPutFileExistMsg1") & fname & _
                                   GetResourceString("BiOutPutFileExistMsg2") & vbCrLf & GetResourceString("BiOutPutFileExistMsg3"), 2, rw)
            If rw <> DialogResult.Yes Then
                Exit Sub
            End If
        ElseIf Not Directory.Exists(txtOutputFolder.Text) Then
            Call subShowMessageBox(GetResourceString("BiOutPutFolderNotExistMsg1") & vbCrLf & GetResourceString("BiOutPutFolderNotExistMsg2"), 2, rw)
            If rw <> DialogResult.Yes Then
                Exit Sub
            End If
            Call MkDir(txtOutputFolder.Text)
        End If

        prg = New frmBpDataOutputProgress()
        prg.SetOutputdataInfo(sel_user_data, fname, startdate, enddate)
        ' No readings in the range, or a failed write, come back as Abort; the dialog stays open.
        If prg.ShowDialog() = DialogResult.OK Then
            Call subShowMessageBox(GetResourceString("BiCompletedMsg"), 0, rw)
            Me.DialogResult = DialogResult.OK
            Me.Close()
        Else
            Call subShowMessageBox(GetResourceString("ExportAbort"), 0, rw)
        End If
        prg.Dispose()
    End Sub

    Private Sub btnOutputFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOutputFolder.Click
        Dim fb As New FolderBrowserDialog

        fb.SelectedPath = txtOutputFolder.Text
        If fb.ShowDialog() = DialogResult.OK Then
            txtOutputFolder.Text = fb.SelectedPath
        End If
    End Sub

End Class
