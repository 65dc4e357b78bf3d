' Shows or hides seven irregular-heartbeat marker picture boxes on this form, one for each slot of
' the shared IrregularHeartbeatFlg and bpIrregularHeartData arrays. Each visible marker gets a
' two-line tooltip of counts. Both arrays are read here, not filled, so they must hold current
' values before BpDispWeekIHLabel runs.
Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.Windows.Forms
Imports System.Drawing.Drawing2D
Imports System.Runtime.InteropServices
Imports System.Security.Cryptography


Partial Public Class frmGraphBP
    Inherits System.Windows.Forms.Form


#Region "期脈情報表示"
    ''' <summary>
    ''' Slot i of the flag and data arrays drives PictBoxIHW(i+1), so both arrays need at least
    ''' seven elements (indexes 0 to 6). Each block stands alone, so changing one slot's mapping
    ''' does not affect the others.
    ''' </summary>
    Private Sub BpDispWeekIHLabel()
        Const IRREGULARHEARTBEATMSG1 As String = "BpIrregularHeartbeatMsg1"
        Const IRREGULARHEARTBEATMSG2 As String = "BpIrregularHeartbeatMsg2"

        Dim TempIrregularHeartTotemCount As Integer
        Dim TempIrregularHeartIrregularCount As Integer
        Dim ToolTipString As String
        ' Both message prefixes are fetched once from the localization resources and reused for
        ' all seven tooltips.
        Dim strHeartMsg1 As String = libLocalize.GetResourceString(IRREGULARHEARTBEATMSG1)
        Dim strHeartMsg2 As String = libLocalize.GetResourceString(IRREGULARHEARTBEATMSG2)

        ' Only a flag value of exactly 1 shows the marker; 0 or any other value takes the Else
        ' branch and hides it.
        If (IrregularHeartbeatFlg(0) = 1) Then
            PictBoxIHW1.Visible = True
            ' The temporary counts and tooltip string are overwritten by each shown slot, so
            ' nothing carries over from one slot to the next.
            TempIrregularHeartTotemCount = bpIrregularHeartData(0).total_cnt
            TempIrregularHeartIrregularCount = bpIrregularHeartData(0).irregular_cnt
            ' The & operator turns the integer counts into text. For example, total_cnt 12 and
            ' irregular_cnt 3 give message 1 followed by 12, a line break, then message 2 followed
            ' by 3.
            ToolTipString = strHeartMsg1 _
                            & TempIrregularHeartTotemCount & ControlChars.NewLine _
                            & strHeartMsg2 & TempIrregularHeartIrregularCount
            ToolTip1.SetToolTip(PictBoxIHW1, ToolTipString)
        Else
            PictBoxIHW1.Visible = False
        End If


        If (IrregularHeartbeatFlg(1) = 1) Then
            PictBoxIHW2.Visible = True
            TempIrregularHeartTotemCount = bpIrregularHeartData(1).total_cnt
            TempIrregularHeartIrregularCount = bpIrregularHeartData(1).irregular_cnt
            ToolTipString = strHeartMsg1 _
                            & TempIrregularHeartTotemCount & ControlChars.NewLine _
                            & strHeartMsg2 & TempIrregularHeartIrregularCount
            ToolTip1.SetToolTip(PictBoxIHW2, ToolTipString)
        Else
            PictBoxIHW2.Visible = False
        End If


        If (IrregularHeartbeatFlg(2) = 1) Then
            PictBoxIHW3.Visible = True
            TempIrregularHeartTotemCount = bpIrregularHeartData(2).total_cnt
            TempIrregularHeartIrregularCount = bpIrregularHeartData(2).irregular_cnt
            ToolTipString = strHeartMsg1 _
                            & TempIrregularHeartTotemCount & ControlChars.NewLine _
                            & strHeartMsg2 & TempIrregularHeartIrregularCount
            ToolTip1.SetToolTip(PictBoxIHW3, ToolTipString)
        Else
            PictBoxIHW3.Visible = False
        End If

        If (IrregularHeartbeatFlg(3) = 1) Then
            PictBoxIHW4.Visible = True
            TempIrregularHeartTotemCount = bpIrregularHeartData(3).total_cnt
            TempIrregularHeartIrregularCount = bpIrregularHeartData(3).irregular_cnt
            ToolTipString = strHeartMsg1 _
                            & TempIrregularHeartTotemCount & ControlChars.NewLine _
                            & strHeartMsg2 & TempIrregularHeartIrregularCount
            ToolTip1.SetToolTip(PictBoxIHW4, ToolTipString)
        Else
            PictBoxIHW4.Visible = False
        End If


        If (IrregularHeartbeatFlg(4) = 1) Then
            PictBoxIHW5.Visible = True
            TempIrregularHeartTotemCount = bpIrregularHeartData(4).total_cnt
            TempIrregularHeartIrregularCount = bpIrregularHeartData(4).irregular_cnt
            ToolTipString = strHeartMsg1 _
                            & TempIrregularHeartTotemCount & ControlChars.NewLine _
                            & strHeartMsg2 & TempIrregularHeartIrregularCount
            ToolTip1.SetToolTip(PictBoxIHW5, ToolTipString)
        Else
            PictBoxIHW5.Visible = False
        End If


        If (IrregularHeartbeatFlg(5) = 1) Then
            PictBoxIHW6.Visible = True
            TempIrregularHeartTotemCount = bpIrregularHeartData(5).total_cnt
            TempIrregularHeartIrregularCount = bpIrregularHeartData(5).irregular_cnt
            ToolTipString = strHeartMsg1 _
                            & TempIrregularHeartTotemCount & ControlChars.NewLine _
                            & strHeartMsg2 & TempIrregularHeartIrregularCount
            ToolTip1.SetToolTip(PictBoxIHW6, ToolTipString)
        Else
            PictBoxIHW6.Visible = False
        End If

        ' Last slot, index 6, maps to PictBoxIHW7. Adding a slot would need another block like
        ' this and a matching picture box.
        If (IrregularHeartbeatFlg(6) = 1) Then
            PictBoxIHW7.Visible = True
            TempIrregularHeartTotemCount = bpIrregularHeartData(6).total_cnt
            TempIrregularHeartIrregularCount = bpIrregularHeartData(6).irregular_cnt
            ToolTipString = strHeartMsg1 _
                            & TempIrregularHeartTotemCount & ControlChars.NewLine _
                            & strHeartMsg2 & TempIrregularHeartIrregularCount
            ToolTip1.SetToolTip(PictBoxIHW7, ToolTipString)
        Else
            ' Hiding only changes visibility; any tooltip text set earlier on this picture box
            ' stays registered with ToolTip1.
            PictBoxIHW7.Visible = False
        End If

    End Sub
#End Region

End Class
