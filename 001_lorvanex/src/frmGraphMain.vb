' Declares the state of a Windows Forms graph window: a libDB helper, the selected user's data and
' settings, four Object slots for child graph windows, printing settings, a closing flag, the last
' selected index and CSV folder, and a memory bitmap for double buffering. The constructor builds
' the designer controls, and Dispose releases the designer's component container before the base
' form's own cleanup.
Option Strict Off
Option Explicit On
Partial Public Class frmGraphMain
	Inherits System.Windows.Forms.Form

    Private Db As New libDB
    Private sel_user_data As libDefine.sUserData
    Private sel_user_conf As sNPUserConf

    'グラフ画面用
    Private MDIChild As Object
    ''' <summary>
    ''' These slots are typed as Object, so with Option Strict Off any member used on them is
    ''' resolved by late binding at run time.
    ''' </summary>
    Private MDIChild1 As Object
    Private MDIChild2 As Object
    Private MDIChild3 As Object

    Private bpuserconf As lorvanex.modBpDefine.sBpUserConf

    Private pageSetting As System.Drawing.Printing.PageSettings '印刷時ページ設定
    Private printerSetting As System.Drawing.Printing.PrinterSettings   'ページの設定(プリンタ,用紙,余白)
    Private printDocument As System.Drawing.Printing.PrintDocument      '印刷処理を行う部分

	'2008/05/30
	' Flag to Check if Form's closing is started
	Private FormHaltFlg As Boolean
	' Last selected Index
	Private LastClick As Integer
	' Folder for the CSV read
	Private LastFolder As String

	''' <summary>
	''' Win32 BitBlt copies a block of pixels between two device contexts passed as IntPtr handles,
	''' with dwRop choosing the raster operation, and it returns False on failure.
	''' </summary>
	Private Declare Function BitBlt Lib "gdi32.dll" (ByVal hdcDest As IntPtr, ByVal nXDest As Integer, ByVal nYDest As Integer, ByVal nWidth As Integer, ByVal nHeight As Integer, ByVal hdcSrc As IntPtr, ByVal nXSrc As Integer, ByVal nYSrc As Integer, ByVal dwRop As Integer) As Boolean

	' Memory bitmap to handle double buffering.
	Dim memoryImage As Bitmap

#Region " Windows フォーム デザイナで生成されたコード "

	'この呼び出しは Windows フォーム デザイナで必要です。
	Public Sub New()
		' The WithEvents control fields below stay Nothing until InitializeComponent runs after
		' this base call.
		MyBase.New()

		'This call is required by the Windows Form Designer.
		InitializeComponent()

	End Sub
	'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
	Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
		' disposing is True only on an explicit Dispose call, so managed components are released
		' only then, while the base call runs on every path.
		If disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(disposing)
	End Sub
	'Windows フォーム デザイナで必要です。
	Private components As System.ComponentModel.IContainer
    Friend WithEvents gmMenu As System.Windows.Forms.MainMenu
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem6 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem7 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem8 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem9 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem19 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem20 As System.Windows.Forms.MenuItem
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents pboxTop As System.Windows.Forms.PictureBox
    Friend WithEvents graphPanel1 As System.Windows.Forms.Panel
	Friend WithEvents iconCapture As System.Windows.Forms.ImageList
	Friend WithEvents iconPrint As System.Windows.Forms.ImageList
	Friend WithEvents iconOption As System.Windows.Forms.ImageList
    Friend WithEvents iconCSVdata As System.Windows.Forms.ImageList
	Friend WithEvents btnChgScreens As System.Windows.Forms.ImageList
	Friend WithEvents lblUserName_Label As System.Windows.Forms.Label
	Friend WithEvents lblMemo1_Label As System.Windows.Forms.Label
	Friend WithEvents lblMemo2_Label As System.Windows.Forms.Label
	Friend WithEvents lblUserName As System.Windows.Forms.Label
	Friend WithEvents lblMemo1 As System.Windows.Forms.Label
	Friend WithEvents lblMemo2 As System.Windows.Forms.Label
    Friend WithEvents btnIcon1 As System.Windows.Forms.Label

#End Region

End Class
