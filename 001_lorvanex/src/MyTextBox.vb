' Text box that drops Windows paste messages, so clipboard pasting does nothing.
Imports System.Windows.Forms

Public Class MyTextBox
   Inherits TextBox
   Private WM_PASTE As Integer = &H302
   Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
      If m.Msg = WM_PASTE Then
         ' ignore WM_PASTE message
         Exit Sub
      End If

      ' Other messages keep normal TextBox behavior.
      MyBase.WndProc(m)
   End Sub   ' WndProc
End Class
