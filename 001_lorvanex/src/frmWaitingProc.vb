''' <summary>
''' Stores the downloaded blood-pressure records (modBpDB.SetDataList: readings, weekly and monthly
''' sums) on a worker thread while it shows; OK when they are stored, Abort when storing failed.
''' </summary>
Public Class frmWaitingProc

    ''' <summary>
    ''' Set by the worker thread, read by the timer: 0 running, 1 stored, 9 failed.
    ''' </summary>
    Dim proc As Integer
    Dim thread As System.Threading.Thread

    Private Sub form_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        proc = 0
        thread = New System.Threading.Thread(AddressOf StoreData)
        thread.Start()
        Timer1.Enabled = True
    End Sub

    Private Sub StoreData()
        Try
            Call modBpDB.SetDataList()
            proc = 1
        Catch ex As Exception
            proc = 9
        End Try
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If proc = 0 Then
            Exit Sub
        End If
        Timer1.Enabled = False
        thread.Join()
        If proc = 1 Then
            Me.DialogResult = DialogResult.OK
        Else
            Me.DialogResult = DialogResult.Abort
        End If
        Me.Close()
    End Sub

End Class
