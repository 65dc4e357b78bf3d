''' <summary>
''' Runs the download of the walking days from the opened pedometer and stores them into NPData,
''' and its stride into PersonalConfNP, for the user whose settings modNpDB read last
''' (GetUserConf). OK when all are stored, Cancel when the user stopped it, Abort on a device error.
''' </summary>
Public Class frmProgressNp

    Private Sub form_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        btnCancel.Text = GetResourceString("BiCancelTitle")
        Call fendaRa.Occ_StartDownload()
        Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' The same status rules as frmProgressBp: E_BUSY running, OK finished, anything else failed.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim st As Integer = fendaRa.Occ_GetStatus()
        Dim info As sNpInfo

        If st = OCC_STATUS.E_BUSY Then
            ProgressBar1.Value = Math.Max(0, Math.Min(100, fendaRa.Occ_GetDownloadStatus()))
            Label1.Text = ProgressBar1.Value & "%"
        ElseIf st <> OCC_STATUS.OK Then
            EndDownload(DialogResult.Abort)
        Else
            StoreDays()
            ' The pedometer's stride: the settings compute the distance target from it.
            If fendaRa.Occ_GetWalkingInfo(info) = OCC_STATUS.OK Then
                Call NpSetStride(info.stride)
            End If
            EndDownload(DialogResult.OK)
        End If
    End Sub

    Private Sub StoreDays()
        Dim day As sNpDay
        Dim i As Integer

        For i = 0 To fendaRa.Occ_GetDataCnt() - 1
            ' The hourly arrays are marshalled as 24 elements each, so they must hold 24.
            day.time_nwalk = New Short(23) {}
            day.time_nwalks = New Short(23) {}
            day.armsflg = New Byte(23) {}
            day.eventflg = New Byte(23) {}
            Call fendaRa.Occ_SetDataCurrent(i)
            Call fendaRa.Occ_GetWalkingData(day)
            Call NpRegistData(day)
        Next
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
