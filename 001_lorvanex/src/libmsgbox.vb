''' <summary>
''' Shows a standard MessageBox whose buttons, icon, default button and title follow a MESSAGE_KIND
''' value. The title text comes from GetResourceString, so it follows the chosen language.
''' fncShowMessageBox wraps subShowMessageBox and returns the DialogResult that the sub fills in
''' through its ByRef argument.
''' </summary>
Public Module libmsgbox

#Region "Enum"
    '============================================================================================================================================
    ' Purpose: MessageBoxの種類
    '============================================================================================================================================
    Public Enum MESSAGE_KIND
        ''' <summary>
        ''' The members take the implicit values 0 to 6 in this order, and these values are what
        ''' callers pass as the Integer Mode.
        ''' </summary>
        INFORMATION
        WARNING
        QUESTION_YES
        QUESTION_NO
        [ABORT]
        [ERR]
        [ALERT]
    End Enum

    '============================================================================================================================================
    ' Purpose: Messagebox呼び出し
    '============================================================================================================================================
    '============================================================================================================================================
    ' Function: fncShowMessageBox
    ' 
    ' Purpose: Messagebox呼び出し
    '
    ' Input:    strMsg  メッセージ
    '           Mode    MESSAGE_KIND の値
    '
    ' Return:   MessageBox結果
    '
    '============================================================================================================================================
    Public Function fncShowMessageBox(ByVal strMsg As String, ByVal Mode As Integer)
        ' MsgResult starts as DialogResult.None, so None is returned when Mode matches no kind and
        ' no box is shown.
        Dim MsgResult As System.Windows.Forms.DialogResult
        subShowMessageBox(strMsg, Mode, MsgResult)
        Return MsgResult

    End Function

    Public Sub subShowMessageBox(ByVal strMsg As String, ByVal Mode As Integer, ByRef MsgResult As System.Windows.Forms.DialogResult)
        Dim strTitle As String

        ' Mode is compared with the enum values. The OK-only kinds return DialogResult.OK, and the
        ' two question kinds return Yes or No.
        Select Case Mode
            '==========================================================================================
            '   INFOMATION CODE
            '==========================================================================================
            Case MESSAGE_KIND.INFORMATION
                strTitle = GetResourceString("BiMsgInfomationTitle")
                MsgResult = MessageBox.Show(strMsg, strTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)

            Case MESSAGE_KIND.QUESTION_YES
                strTitle = GetResourceString("BiMsgConfirmTitle")
                ' QUESTION_YES focuses Yes and QUESTION_NO focuses No, so pressing Enter picks
                ' that answer.
                MsgResult = MessageBox.Show(strMsg, strTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)

            Case MESSAGE_KIND.QUESTION_NO
                strTitle = GetResourceString("BiMsgConfirmTitle")
                MsgResult = MessageBox.Show(strMsg, strTitle, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)

            Case MESSAGE_KIND.WARNING
                strTitle = GetResourceString("BiMsgWarningTitle")
                MsgResult = MessageBox.Show(strMsg, strTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)

            ' ABORT, ERR and ALERT show the same error icon and OK button; they differ only in the
            ' title resource.
            Case MESSAGE_KIND.ABORT
                strTitle = GetResourceString("BiMsgAbortTitle")
                MsgResult = MessageBox.Show(strMsg, strTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)

            Case MESSAGE_KIND.ERR
                strTitle = GetResourceString("BiMsgErrorTitle")
                MsgResult = MessageBox.Show(strMsg, strTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Case MESSAGE_KIND.ALERT
                strTitle = GetResourceString("BiMsgAlertTitle")
                MsgResult = MessageBox.Show(strMsg, strTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Select

    End Sub
#End Region

End Module
