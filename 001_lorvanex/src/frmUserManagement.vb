' Windows Forms screen for managing users: it declares the screen's menu, status bar, search
' panel, buttons, image lists and a DataGridEx grid, plus state for a libDB instance, a DataSet
' named "UserList", search text and the selected user's record. The constructor builds the
' controls through InitializeComponent, and Dispose releases the components container before
' passing control to the base form.
Option Strict Off
Option Explicit On
Imports System.Windows.Forms

Partial Public Class frmUserManagement
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    Friend WithEvents btnIcon3 As System.Windows.Forms.Label
    Friend WithEvents btnIcon1 As System.Windows.Forms.Label
    Friend WithEvents lblSearchMemo2 As System.Windows.Forms.Label
    Friend WithEvents btnStartSearch As System.Windows.Forms.Button
    Private WithEvents pboxTop As System.Windows.Forms.PictureBox
    Friend WithEvents btnIcon4 As System.Windows.Forms.Label
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents umMenu As System.Windows.Forms.MainMenu
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents lblNumberUsers As System.Windows.Forms.Label
    Friend WithEvents StatusBar1 As System.Windows.Forms.StatusBar
    Friend WithEvents StatusBarPanel1 As System.Windows.Forms.StatusBarPanel
    Friend WithEvents StatusBarPanel2 As System.Windows.Forms.StatusBarPanel
    Friend WithEvents StatusBarPanel3 As System.Windows.Forms.StatusBarPanel
    Friend WithEvents iconImgGS As System.Windows.Forms.ImageList
    Friend WithEvents panelSearch As System.Windows.Forms.Panel
    Friend WithEvents btnIcon6 As System.Windows.Forms.Label
    Friend WithEvents btnIcon5 As System.Windows.Forms.Label
    Friend WithEvents txtMemo2 As System.Windows.Forms.TextBox
    Friend WithEvents iconImgDEL As System.Windows.Forms.ImageList
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents btnClearConditions As System.Windows.Forms.Button
    Friend WithEvents iconImgNEW As System.Windows.Forms.ImageList
    Friend WithEvents barSearch2 As System.Windows.Forms.Button
    Friend WithEvents gridUserList As lorvanex.DataGridEx
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents btnDisplayList As System.Windows.Forms.Button
    Friend WithEvents iconImgEDIT As System.Windows.Forms.ImageList
    Friend WithEvents iconImgOPT As System.Windows.Forms.ImageList

    ' -------------------------------------------------
    '   ローカル変数
    ' -------------------------------------------------
    Dim Db As libDB = New libDB
    Dim UserList = New ArrayList
    ''' <summary>
    ''' The constructor argument becomes the DataSet's DataSetName, while dataTable1 stays Nothing
    ''' until a table is assigned to it.
    ''' </summary>
    Dim dataSet1 As New DataSet("UserList")
    Dim dataTable1 As System.Data.DataTable

    ' 検索条件
    Private srch_name As String
    ''' <summary>
    ''' These search strings start as Nothing, not as empty strings, until a value is assigned.
    ''' </summary>
    Private srch_memo1 As String
    Private srch_memo2 As String

    ' 選択されたデータ
    Private sel_user_data As libDefine.sUserData

    '============================================================================
    ' frmUserListManagement共通定数
    '============================================================================
    Dim mposx, mposy As Integer
    ''' <summary>
    ''' gheight starts at 20, and ErrNo and BlinkSync start at 0, while the other Integer fields
    ''' default to 0.
    ''' </summary>
    Dim gheight As Integer = 20
    Dim LastClick As Integer
    ''' <summary>
    ''' selectrowid is declared without bounds, so it is Nothing until ReDim or an assignment gives
    ''' it storage, and indexing it before then throws NullReferenceException.
    ''' </summary>
    Dim selectrowid() As Integer
    Dim selectcount As Integer
    Dim lastclickrowid As Integer
    Dim ErrNo As Integer = 0
    Dim BlinkSync As Integer = 0

    ''' <summary>
    ''' InitializeComponent runs first so every WithEvents control field exists before any other
    ''' code in the form uses it.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form は、コンポーネント一覧に後処理を実行するために dispose をオーバーライドします。
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components is checked for Nothing before use, and it is disposed only on the managed
        ' path where disposing is True.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base Form's Dispose runs whether disposing is True or False, so the form's own
        ' cleanup is never skipped.
        MyBase.Dispose(disposing)
    End Sub

End Class
