' Holds one partial piece of a Windows Forms window: the controls it reacts to, and the state kept
' for week, month and year graph views of blood-pressure and walking data. Construction runs
' InitializeComponent and nothing else, so every field below keeps its declared default until
' other members of the class change it. Disposal releases the components container before handing
' off to the base form.
Imports System.Data.SqlClient
Imports VB = Microsoft.VisualBasic
Partial Public Class frmCombBpNp
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these controls, and assigning a new instance moves
    ''' those handlers to it.
    ''' </summary>
    Friend WithEvents PictBoxIHM4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictBoxIHM5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictBoxIHM6 As System.Windows.Forms.PictureBox
    Friend WithEvents PictBoxIHM7 As System.Windows.Forms.PictureBox
    Friend WithEvents PictBoxIHM8 As System.Windows.Forms.PictureBox
    Friend WithEvents PictBoxIHM9 As System.Windows.Forms.PictureBox
    Friend WithEvents PictBoxIHM10 As System.Windows.Forms.PictureBox
    Friend WithEvents PictBoxIHM11 As System.Windows.Forms.PictureBox
    Friend WithEvents PictBoxIHM12 As System.Windows.Forms.PictureBox
    Friend WithEvents PictBoxIHM13 As System.Windows.Forms.PictureBox
    Friend WithEvents PictBoxIHM14 As System.Windows.Forms.PictureBox
    Friend WithEvents PictBoxIHM15 As System.Windows.Forms.PictureBox
    Friend WithEvents PictBoxIHM16 As System.Windows.Forms.PictureBox
    Friend WithEvents PictBoxIHM17 As System.Windows.Forms.PictureBox
    Friend WithEvents PictBoxIHM18 As System.Windows.Forms.PictureBox
    Friend WithEvents PictBoxIHM19 As System.Windows.Forms.PictureBox
    Friend WithEvents PictBoxIHM20 As System.Windows.Forms.PictureBox
    Friend WithEvents PictBoxIHM21 As System.Windows.Forms.PictureBox
    Friend WithEvents PictBoxIHM22 As System.Windows.Forms.PictureBox
    Friend WithEvents PictBoxIHM23 As System.Windows.Forms.PictureBox
    Friend WithEvents btnNext As System.Windows.Forms.Label
    Friend WithEvents imgBtnRange3 As System.Windows.Forms.ImageList
    Friend WithEvents imgBtnRange2 As System.Windows.Forms.ImageList
    Friend WithEvents imgBtnRange1 As System.Windows.Forms.ImageList
    Friend WithEvents imgRangeName As System.Windows.Forms.ImageList
    Friend WithEvents lblRangeName As System.Windows.Forms.Label
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents btnRange1 As System.Windows.Forms.Label
    Friend WithEvents btnRange2 As System.Windows.Forms.Label
    Friend WithEvents btnRange3 As System.Windows.Forms.Label
    Friend WithEvents PictBoxIHM24 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictBoxIHM25 As System.Windows.Forms.PictureBox
    Friend WithEvents PictBoxIHM26 As System.Windows.Forms.PictureBox
    Friend WithEvents PictBoxIHM27 As System.Windows.Forms.PictureBox
    Friend WithEvents PictBoxIHM28 As System.Windows.Forms.PictureBox
    Friend WithEvents PictBoxIHM29 As System.Windows.Forms.PictureBox
    Friend WithEvents PictBoxIHM30 As System.Windows.Forms.PictureBox
    Friend WithEvents PictBoxIHY1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictBoxIHY2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictBoxIHY3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictBoxIHY4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictBoxIHY5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictBoxIHY12 As System.Windows.Forms.PictureBox
    Friend WithEvents PictBoxIHY6 As System.Windows.Forms.PictureBox
    Friend WithEvents PictBoxIHY7 As System.Windows.Forms.PictureBox
    Friend WithEvents PictBoxIHY8 As System.Windows.Forms.PictureBox
    Friend WithEvents PictBoxIHY9 As System.Windows.Forms.PictureBox
    Friend WithEvents PictBoxIHY10 As System.Windows.Forms.PictureBox
    Friend WithEvents PictBoxIHY11 As System.Windows.Forms.PictureBox

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

#Region "周期WK->M->Y 処理結果及びメンバ変数"
    ''' <summary>
    ''' 選択されたユーザーのデータを取り込む
    ''' </summary>
    ''' <remarks></remarks>
    Private sel_user_data As sUserData
    ''' <summary>
    ''' The structure types are used only by name here, so their layout is not described.
    ''' </summary>
    Private npsel_user_data As sNPUserConf
    Private dataMax As sWalkDispGraph

    Private mouseX As Integer
    Private mouseY As Integer
    Private targetRect As Rectangle

    Private LastClick As Integer
    ''' <summary>
    ''' VB array bounds are upper indices, so (31) gives 32 elements, 0 through 31.
    ''' </summary>
    Private biIrregularHeartData(31) As sBpIrregularHeartbeatData
    Private biIrregularHeartgrpData(31) As sBpIrregularHeartDispGraph

    ''' <summary>
    ''' Both flag arrays start with 32 zeros, which matches the 32 slots of the arrays above.
    ''' </summary>
    Private biIrregularHeartbeatFlg() As Integer = New Integer(31) {}
    Private OverMEFlg() As Integer = New Integer(31) {}

    ''' <summary>
    ''' Bound 62 gives 63 entries, about twice the 32 slots of biMEAveData beside it.
    ''' </summary>
    Private biMEAvegrpData(62) As sBpMeAveDispGraph
    Private biMEAveData(31) As sBpMeAveData

    Private bpuserconf As sBpUserConf
    Private bppgw As sBpPgWork
    Private pgw As sPgWork

    ''' <summary>
    ''' Bound 12500 gives 12501 preallocated entries, so adding one more point past index 12500
    ''' raises IndexOutOfRangeException.
    ''' </summary>
    Private bpgrpData(12500) As sBpDispGraph

    Private walkListData As sWalkList
    Private grpData(31) As sWalkDispGraph

    ''' <summary>
    ''' The range flag starts at 0.
    ''' </summary>
    Private BiGraphRangeFlg As Integer = 0
    ''' <summary>
    ''' Each time-zone flag starts at 3. The general flag has separate week, month and year copies,
    ''' so a change made for one period leaves the others' values untouched.
    ''' </summary>
    Private BiGraphTimeZoneFlg As Integer = 3
    Private BiWeekGraphTimeZoneFlg As Integer = 3
    Private BiMonthGraphTimeZoneFlg As Integer = 3
    Private BiYearGraphTimeZoneFlg As Integer = 3
    ''' <summary>
    ''' The kind flags follow the same split per period and all start at 0.
    ''' </summary>
    Private BiGraphKindFlg As Integer = 0
    Private BiWeekGraphKindFlg As Integer = 0
    Private BiMonthGraphKindFlg As Integer = 0
    Private BiYearGraphKindFlg As Integer = 0
#End Region

    ''' <summary>
    ''' Controls and handlers exist only after InitializeComponent returns, so any setup code added
    ''' here must come after that call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' When disposing is False, the call comes from finalization, so the managed components
        ' container is left alone. It is also skipped when it was never created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs on both paths, so the base form releases its own resources even when components is
        ' Nothing.
        MyBase.Dispose(disposing)
    End Sub
End Class
