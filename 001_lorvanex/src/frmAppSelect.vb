''' <summary>
''' Lets the user pick one of two graph views for the user data handed in through SetUser, then
''' passes control to the next window. A click stores 1 or 2 in view_graph, opens frmGraphMain
''' through the app's form counter and closes this form. Closing while view_graph is still 0 reopens
''' frmUserManagement instead. The new form is always registered before Me.Close, so the open-form
''' count never reaches zero between windows.
''' </summary>
Public Class frmAppSelect

    Dim sel_user_data As libDefine.sUserData
    Dim icon_offset As Integer

    Private Sub form_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Language serial 3 shifts every image index by 3 and uses the second title. In each set,
        ' offset+0 is the normal image and offset+2 the pressed one, which MouseDown and
        ' MouseLeave switch between.
        If GetLanguageSerial() = 3 Then
            icon_offset = 3
            Me.Text = GetResourceString("AppTitle2")
        Else
            icon_offset = 0
            Me.Text = GetResourceString("AppTitle")
        End If
        lblBP.ImageIndex = 0 + icon_offset
        lblNP.ImageIndex = 0 + icon_offset

    End Sub

    Private Sub form_Close(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
        If sel_user_data.view_graph = 0 Then
            Dim userFrm As New frmUserManagement
            userFrm.SetUser(sel_user_data)
            addFormProcess(userFrm)

        End If
    End Sub

    Public Sub SetUser(ByVal udata As libDefine.sUserData)
        sel_user_data = udata

    End Sub

    Private Sub lblBP_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblBP.Click
        Dim newForm As New frmGraphMain
        sel_user_data.view_graph = 1
        newForm.SetUser(sel_user_data)
        addFormProcess(newForm)
        Me.Close()

    End Sub

    Private Sub lblNP_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblNP.Click
        Dim newForm As New frmGraphMain
        sel_user_data.view_graph = 2
        newForm.SetUser(sel_user_data)
        addFormProcess(newForm)
        Me.Close()

    End Sub

    Private Sub btnRange_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblBP.MouseDown, lblNP.MouseDown
        If sender.ImageIndex = 0 + icon_offset Then
            sender.ImageIndex = 2 + icon_offset
        End If

    End Sub

    Private Sub btnIcon_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblBP.MouseLeave, lblNP.MouseLeave
        sender.ImageIndex = 0 + icon_offset

    End Sub

End Class
