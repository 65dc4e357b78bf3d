''' <summary>
''' Runs the download from the opened blood-pressure monitor: the readings, then the weekly and
''' monthly sums where the model keeps them (libDefine.BpModelInfo). OK when all arrived, Cancel
''' when the user stopped it, Abort on a device error (GetErrNo tells which, 14 = clock error).
''' The records stay in the library for frmWaitingProc to store.
''' </summary>
Public Class frmProgressBp

    Dim userkbn As Integer
    Dim errno As Integer
    ''' <summary>
    ''' 0 readings, 1 weekly sums, 2 monthly sums.
    ''' </summary>
    Dim stage As Integer

    Public Sub BpSetUserkbn(ByVal kbn As Integer)
        userkbn = kbn
    End Sub

    Public Function GetErrNo() As Integer
        Return errno
    End Function

    Private Sub form_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        btnCancel.Text = GetResourceString("BiCancelTitle")
        errno = 0
        stage = 0
        Call fendaRa.Occ_SetUserKbn(userkbn)
        Call fendaRa.Occ_StartDownload()
        Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' Occ_GetStatus is E_BUSY while a transfer runs, OK when it has finished and the error code
    ''' when it failed; Occ_GetDownloadStatus gives the percentage of the running transfer.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim st As Integer = fendaRa.Occ_GetStatus()

        If st = OCC_STATUS.E_BUSY Then
            ProgressBar1.Value = Math.Max(0, Math.Min(100, fendaRa.Occ_GetDownloadStatus()))
            Label1.Text = ProgressBar1.Value & "%"
        ElseIf st <> OCC_STATUS.OK Then
            errno = st
            EndDownload(DialogResult.Abort)
        ElseIf stage = 0 And BpModelInfo.weekly_data = 1 Then
            stage = 1
            Call fendaRa.Occ_StartDownload_WeekData()
        ElseIf stage < 2 And BpModelInfo.monthly_data = 1 Then
            stage = 2
            Call fendaRa.Occ_StartDownload_MonthData()
        Else
            EndDownload(DialogResult.OK)
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Call fendaRa.Occ_Abort()
        EndDownload(DialogResult.Cancel)
    End Sub

    Private Sub EndDownload(ByVal res As DialogResult)
        Timer1.Enabled = False
        Me.DialogResult = res
        Me.Close()
    End Sub

End Class
