' Declares the controls and private state of a Windows Form: labels, picture boxes, a bottom panel
' and image lists, plus fields for the selected user, page work, user settings, a data table and
' grid-cell tracking. Several labels carry btn names, and image lists sit beside them as picture
' sources for other code in the partial class. Option Strict Off lets the rest of the class rely
' on implicit narrowing conversions and late binding.
Option Strict Off
Option Explicit On

Partial Public Class frmGraphBP
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Declaring each field WithEvents lets methods in any part of this partial class handle its
	''' events with a Handles clause, and assigning a new object to the field moves those handlers
	''' to it.
	''' </summary>
	Friend WithEvents imgBtnGraph2 As System.Windows.Forms.ImageList
	Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
	Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
	Friend WithEvents Label3 As System.Windows.Forms.Label
	Friend WithEvents Label4 As System.Windows.Forms.Label
	Friend WithEvents Label5 As System.Windows.Forms.Label
	Friend WithEvents Label2 As System.Windows.Forms.Label
	Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
	Friend WithEvents imgBtnMost As System.Windows.Forms.ImageList
	Friend WithEvents btnType1 As System.Windows.Forms.ImageList
	Friend WithEvents btnType5 As System.Windows.Forms.ImageList
	Friend WithEvents btnType4 As System.Windows.Forms.ImageList
	Friend WithEvents btnType2 As System.Windows.Forms.ImageList
	Friend WithEvents btnType3 As System.Windows.Forms.ImageList
	Friend WithEvents PictureBox9 As System.Windows.Forms.PictureBox
	Friend WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents lblGraphMemo1 As System.Windows.Forms.Label
	Friend WithEvents panelBottom As System.Windows.Forms.Panel
	Friend WithEvents Label6 As System.Windows.Forms.Label
	Friend WithEvents lblMessage As System.Windows.Forms.Label
	Friend WithEvents imgBtnNext As System.Windows.Forms.ImageList
	Friend WithEvents imgBtnPre As System.Windows.Forms.ImageList
	''' <summary>
	''' btnPre and btnRange1 to btnRange4 are Labels rather than Buttons, so they raise Click but
	''' cannot take keyboard focus.
	''' </summary>
	Friend WithEvents btnPre As System.Windows.Forms.Label
	Friend WithEvents imgBtnRange3 As System.Windows.Forms.ImageList
	Friend WithEvents imgBtnRange2 As System.Windows.Forms.ImageList
	Friend WithEvents imgBtnRange1 As System.Windows.Forms.ImageList
	Friend WithEvents imgRangeName As System.Windows.Forms.ImageList
	Friend WithEvents lblRangeName As System.Windows.Forms.Label
	Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
	Friend WithEvents btnRange1 As System.Windows.Forms.Label
	Friend WithEvents btnRange2 As System.Windows.Forms.Label
	Friend WithEvents btnRange3 As System.Windows.Forms.Label
	Friend WithEvents imgBtnGraph1 As System.Windows.Forms.ImageList
	Friend WithEvents PictureBox11 As System.Windows.Forms.PictureBox
	Friend WithEvents imgBtnGraph3 As System.Windows.Forms.ImageList
	Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
	Friend WithEvents imgGraphMemo1 As System.Windows.Forms.ImageList
	Friend WithEvents btnRange4 As System.Windows.Forms.Label
	Friend WithEvents imgBtnRange4 As System.Windows.Forms.ImageList
	Friend WithEvents Label8 As System.Windows.Forms.Label
	Friend WithEvents Label7 As System.Windows.Forms.Label
	''' <summary>
	''' Starts as Nothing until assigned; as an IContainer it can own components added to it and
	''' dispose them together.
	''' </summary>
	Private components As System.ComponentModel.IContainer

	Private sel_user_data As libDefine.sUserData

	'クリック禁止フラグ  1:許可，0:禁止
	Private LastClick As Integer
	'ページワーク
	Private pgw As modBpDefine.sBpPgWork
	'グラフ表示用データ
	'ME表示用データ
	'ME7日間平均スケジュール表示用データ
	'測定時頻度ME表示用データ
	'不整脈表示用データ
	'不整脈グラフ表示用データ
	'週間画面の血圧グラフフラグ  0:最大血圧 1:最小血圧
	'月間画面の血圧グラフフラグ  0:最大血圧 1:最小血圧
	'年間画面の血圧グラフフラグ  0:最大血圧 1:最小血圧
	'すべて画面の血圧グラフフラグ  0:最大血圧 1:最小血圧
	'グラフ表示用データの時間帯フラグ　朝:0,夜:1
	'週間画面の血圧時間帯フラグ　朝:0,夜:1
	'週間画面の血圧時間帯フラグ
	'月間画面の血圧時間帯フラグ　朝:0,夜:1
	'月間画面の血圧時間帯フラグ
	'年間画面の血圧時間帯フラグ　朝:0,夜:1
	'年間画面の血圧時間帯フラグ

	'体動異常フラグ　異常有:1 異常なし:0
	'不整脈フラグ  不整脈有:1 不整脈なし:0

	'共通データリスト用項目
	'共通データリスト
	'共通データリストを表示するためのデータセット，データテーブル
	''' <summary>
	''' dataSet1 and dataTable1 start as Nothing, so using either before it is created throws a
	''' NullReferenceException.
	''' </summary>
	Private dataTable1 As System.Data.DataTable
	'総計
	Private reccnt As Integer
	'移動元の列番号
	Private beforecolumn As Integer
	'クリックしたときのセルオブジェクトを保持する変数
	Private currentCell As System.Windows.Forms.DataGridCell

	'ユーザ設定
	Private bpuserconf As modBpDefine.sBpUserConf
	'選択された管理対象者のコメント日付数
	Private BpCommentDataCnt As Integer
	''' <summary>
	''' A Boolean field starts False until code sets it.
	''' </summary>
	Private dg_on_cell_flg As Boolean
	''' <summary>
	''' Unassigned Date fields hold Date.MinValue (midnight, January 1 of year 1), so comparisons
	''' against them before they are set treat them as the earliest possible date.
	''' </summary>
	Private Bp7080ITLatestWeek As Date
	Private Bp7080ITBaseWeek As Date
	''' <summary>
	''' Starts at 0 like every unassigned Integer field here.
	''' </summary>
	Private BpAllLastFlg As Integer

End Class
