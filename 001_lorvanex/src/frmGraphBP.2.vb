' Holds a form's graph display state in fixed-size record buffers and integer flags, with a
' constructor that builds the designer controls and a Dispose override that releases them.
Partial Public Class frmGraphBP
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' VB array bounds are upper indices, so this buffer holds 12501 records (0 through 12500), and
    ''' the 31-bound arrays hold 32.
    ''' </summary>
    Dim bpgrpData(12500) As modBpDefine.sBpDispGraph
    Dim bpMEgrpData(31) As modBpDefine.sBpMeDispGraph
    Dim bpMEAvegrpData(62) As modBpDefine.sBpMeAveDispGraph
    Dim bpMEAveData(31) As modBpDefine.sBpMeAveData
    Dim bpIrregularHeartData(31) As modBpDefine.sBpIrregularHeartbeatData
    Dim bpIrregularHeartgrpData(31) As modBpDefine.sBpIrregularHeartDispGraph


    '表示フラグ（0：強制期外収縮　1：不整脈）
    Dim BpWeekGraphTypeFlg As Integer = 0
    Dim BpMonthGraphTypeFlg As Integer = 0
    Dim BpYearGraphTypeFlg As Integer = 0
    Dim BpAllGraphTypeFlg As Integer = 0

    '時間帯表示フラグ
    Dim BpGraphTimeZoneFlg As Integer = 3

    '頻度表示時_週
    Dim BpWeekHendoGraphTimeZoneFlg As Integer = 3
    Dim BpWeekHindoGraphTimeZoneFlg As Integer = 3
    '頻度表示時_月
    Dim BpMonthHendoGraphTimeZoneFlg As Integer = 3
    Dim BpMonthHindoGraphTimeZoneFlg As Integer = 3
    '頻度表示時_年
    Dim BpYearHendoGraphTimeZoneFlg As Integer = 3
    Dim BpYearHindoGraphTimeZoneFlg As Integer = 3

    ''' <summary>
    ''' These flag arrays share bound 31 with the per-entry data arrays above, so one index can
    ''' address both.
    ''' </summary>
    Dim OverMEFlg(31) As Integer
    Dim IrregularHeartbeatFlg(31) As Integer


    Dim tcnt As Integer = 0

    Dim BpList As New ArrayList

    Dim dataSet1 As New DataSet("BpList")

    Dim BpGetCommentDateNum(7) As Integer

    Public Sub New()
        InitializeComponent()
    End Sub

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            ' Components are released only on an explicit Dispose call; the base Dispose always
            ' runs afterwards.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
