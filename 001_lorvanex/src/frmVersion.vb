''' <summary>
''' About box: the program's title as the main windows show it, its version and libDefine.VerCopyright.
''' </summary>
Public Class frmVersion

    Private Sub form_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The EU serial uses the second title, as the main windows do.
        If GetLanguageSerial() = 3 Then
            lblTitle.Text = GetResourceString("AppTitle2")
        Else
            lblTitle.Text = GetResourceString("AppTitle")
        End If
        lblVersion.Text = lblVersion.Text & System.Reflection.Assembly.GetExecutingAssembly().GetName().Version.ToString()
        lblCopyright.Text = VerCopyright
    End Sub

End Class
