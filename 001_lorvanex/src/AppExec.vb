''' <summary>
''' Starts the program as a single instance, checks that the database opens, loads the language,
''' then runs a message loop that forms keep alive. appControler counts each form shown through
''' addForm or addFormProcess, and it ends the loop when that count falls back to zero.
''' </summary>
Public Module appMain

    Dim mainForm As Form

    Dim frmTbl() As String
    Private context As New appControler
    Dim ObjMutex As Object

    <STAThread()> _
    Sub Main()
        Try
            Dim mutexName As String = Application.ProductName
            ObjMutex = New System.Threading.Mutex(False, mutexName)
            ' WaitOne(0) does not wait: if another process already holds the mutex named after the
            ' product, this one exits. Exceptions here are swallowed and startup goes on.
            If Not ObjMutex.WaitOne(0, False) Then
                ObjMutex.Close()
                Application.Exit()
                End
            End If
        Catch ex As Exception

        End Try

        '----- DataBase initialize
        Dim error_flg As Integer = 0
        Dim db As New libDB
        Try
            error_flg = db.openDB
        Catch ex As Exception
            error_flg = -1
        Finally
            If db IsNot Nothing Then
                db.closeDB()
            End If
            ' The database is closed again either way. A -1 result or an exception ends the
            ' program before any form appears.
            If error_flg = -1 Then
                Application.Exit()
                End
            End If
        End Try

        AppInitXmlReader()
        mainForm = New frmUserManagement
        context.addForm(mainForm)
        Application.Run(context)

    End Sub

    Public Function getMainForm()

        Return mainForm
    End Function

    Public Sub addFormProcess(ByVal frm As Windows.Forms.Form)
        context.addForm(frm)

    End Sub

End Module

Public Class appControler
    Inherits ApplicationContext
    Private formCount As Integer = 0

    Public Sub addForm(ByVal frm As Form)
        AddHandler frm.Closed, AddressOf Me.OnFormClosed
        formCount += 1
        frm.Show()
    End Sub
    Private Sub OnFormClosed(ByVal sender As Object, ByVal e As System.EventArgs)
        formCount -= 1
        If formCount = 0 Then
            Me.ExitThread()
        End If
    End Sub


End Class
