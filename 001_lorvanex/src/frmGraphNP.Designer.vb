Partial Class frmGraphNP
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents imgBtnRange1 As System.Windows.Forms.ImageList
    Friend WithEvents btnRange1 As System.Windows.Forms.Label
    Friend WithEvents btnRange2 As System.Windows.Forms.Label
    Friend WithEvents btnRange3 As System.Windows.Forms.Label
    Friend WithEvents btnRange4 As System.Windows.Forms.Label
    Friend WithEvents btnRange5 As System.Windows.Forms.Label
    Friend WithEvents panelDaily As System.Windows.Forms.Panel
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents imgBtnPre As System.Windows.Forms.ImageList
    Friend WithEvents imgBtnNext As System.Windows.Forms.ImageList
    Friend WithEvents imgBtnMost As System.Windows.Forms.ImageList
    Friend WithEvents btnPre As System.Windows.Forms.Label
    Friend WithEvents imgReportTitle As System.Windows.Forms.ImageList
    Friend WithEvents imgRangeTitle As System.Windows.Forms.ImageList
    Friend WithEvents btnNext As System.Windows.Forms.Label
    Friend WithEvents imgGrphIcon1 As System.Windows.Forms.ImageList
    Friend WithEvents imgGraphIcon2 As System.Windows.Forms.ImageList
    Friend WithEvents imgGraphIcon3 As System.Windows.Forms.ImageList
    Friend WithEvents panelWeekly As System.Windows.Forms.Panel
    Friend WithEvents PictureBox10 As System.Windows.Forms.PictureBox
    Friend WithEvents imgBtnGraph1 As System.Windows.Forms.ImageList
    Friend WithEvents PictureBox11 As System.Windows.Forms.PictureBox
    Friend WithEvents reportTitle As System.Windows.Forms.Label
    Friend WithEvents panelGraph As System.Windows.Forms.Panel
    Friend WithEvents reportTotalBG As System.Windows.Forms.PictureBox
    Friend WithEvents imgNum1 As System.Windows.Forms.ImageList
    Friend WithEvents titleNp2 As System.Windows.Forms.PictureBox
    Friend WithEvents titleNp1 As System.Windows.Forms.PictureBox
    Friend WithEvents imgEventMark As System.Windows.Forms.ImageList
    Friend WithEvents lvlEvent As System.Windows.Forms.Label
    Friend WithEvents btnMostRecent As System.Windows.Forms.Label
    Friend WithEvents grphBarBG36 As System.Windows.Forms.PictureBox
    Friend WithEvents grphBarBG35 As System.Windows.Forms.PictureBox
    Friend WithEvents grphBarBG34 As System.Windows.Forms.PictureBox
    Friend WithEvents grphBarBG33 As System.Windows.Forms.PictureBox
    Friend WithEvents grphBarBG32 As System.Windows.Forms.PictureBox
    Friend WithEvents reportTitle_Total As System.Windows.Forms.Label
    Friend WithEvents reportTop5BG1 As System.Windows.Forms.PictureBox
    Friend WithEvents reportTop5BG2 As System.Windows.Forms.Label
    Friend WithEvents grphBarBG31 As System.Windows.Forms.PictureBox
    Friend WithEvents grphBarBG26 As System.Windows.Forms.PictureBox
    Friend WithEvents grphBarBG25 As System.Windows.Forms.PictureBox
    Friend WithEvents grphBarBG24 As System.Windows.Forms.PictureBox
    Friend WithEvents grphBarBG23 As System.Windows.Forms.PictureBox
    Friend WithEvents grphBarBG22 As System.Windows.Forms.PictureBox
    Friend WithEvents grphBarBG21 As System.Windows.Forms.PictureBox
    Friend WithEvents grphBarBG16 As System.Windows.Forms.PictureBox
    Friend WithEvents imgReportTop5 As System.Windows.Forms.ImageList
    Friend WithEvents lblGraphTitle1 As System.Windows.Forms.Label
    Friend WithEvents btnGraph5 As System.Windows.Forms.Label
    Friend WithEvents lblGraphTitle2 As System.Windows.Forms.Label
    Friend WithEvents grphBarBG15 As System.Windows.Forms.PictureBox
    Friend WithEvents grphBarBG14 As System.Windows.Forms.PictureBox
    Friend WithEvents grphBarBG13 As System.Windows.Forms.PictureBox
    Friend WithEvents grphBarBG12 As System.Windows.Forms.PictureBox
    Friend WithEvents btnGraph4 As System.Windows.Forms.Label
    Friend WithEvents imgBarRight As System.Windows.Forms.ImageList
    Friend WithEvents btnGraph3 As System.Windows.Forms.Label
    Friend WithEvents btnGraph2 As System.Windows.Forms.Label
    Friend WithEvents btnGraph1 As System.Windows.Forms.Label
    Friend WithEvents imgNum4 As System.Windows.Forms.ImageList
    Friend WithEvents imgNum3 As System.Windows.Forms.ImageList
    Friend WithEvents imgNum5 As System.Windows.Forms.ImageList
    Friend WithEvents imgNum2 As System.Windows.Forms.ImageList
    Friend WithEvents panelTotal As System.Windows.Forms.Panel
    Friend WithEvents imgBarLeft As System.Windows.Forms.ImageList
    Friend WithEvents reportBG3 As System.Windows.Forms.PictureBox
    Friend WithEvents reportBG2 As System.Windows.Forms.PictureBox
    Friend WithEvents reportBG1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblGraphTitle3 As System.Windows.Forms.Label
    Friend WithEvents imgBar As System.Windows.Forms.ImageList
    Friend WithEvents pboxTop As System.Windows.Forms.PictureBox
    Friend WithEvents imgFaceIcon As System.Windows.Forms.ImageList
    Friend WithEvents lblMessage As System.Windows.Forms.Label
    Friend WithEvents lblRangeName As System.Windows.Forms.Label
    Friend WithEvents grphBarBG11 As System.Windows.Forms.PictureBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents lblReportDailyTitle As System.Windows.Forms.Label
    Friend WithEvents reportDailyBG1 As System.Windows.Forms.PictureBox

    Public pgw As sPgWork
    Private dispBarPer(6) As Integer
    Private walkListData As sWalkList
    Private walkBestListData(5) As sWalkDispGraph
    Private grpData(31) As sWalkDispGraph
    Private sel_user_data As libDefine.sUserData
    Public sel_user_conf As sNPUserConf
    Private mouseX As Integer
    Private mouseY As Integer
    Private targetRect As System.Drawing.Rectangle
    Private dataMax As sWalkDispGraph
    Private LastClick As Integer
End Class
