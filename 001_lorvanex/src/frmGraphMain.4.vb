' Menu handling for the main graph form: it downloads measurement data from a connected device,
' opens the settings dialogs and sets which graph and navigation menus are shown.
' sel_user_data.view_graph picks the branch everywhere: 1 uses the BP path (bpuserconf,
' BpModelInfo, MDIChild1), 2 the NP path (sel_user_conf, MDIChild2), and 3 only the menu rows for
' MDIChild3. A download runs DataDownload, then BPDataGet or NPDataGet; each drives the OCC_
' device calls in the order Init, OpenDevice, progress dialog, End. MenuControl sets menu
' visibility first and then calls MenuPreNextEnableCheck, which enables only items that are
' already visible.
Option Strict Off
Option Explicit On 

Imports System
Imports lorvanex.libDefine
Imports lorvanex.libLocalize

Partial Public Class frmGraphMain
	Inherits System.Windows.Forms.Form
	
	'*****************************************************
	' メニュー関連
	'*****************************************************
	
	Private Sub DataDownload()
		Dim msg As String
		Dim res As System.Windows.Forms.DialogResult
		Dim lists(0, 0) As String
		Dim modefrm As New frmBpSelectModel
		Dim bpconffrm As New frmBpConfig

		'データ読み込み中に計測値が入る可能性があるので この時間帯はエラー検出DBD定期チェックを中断
		Call SetFormHaltFlg(True)

		'メッセージ
		If sel_user_data.view_graph = 1 Then
			msg = GetResourceString("BpDataReadConfirmMsg")
		Else
			msg = GetResourceString("NpDataReadConfirmMsg")
		End If

		Call subShowMessageBox(msg, 2, res)
		' Style 2 is the yes/no prompt used throughout this file; answering No ends here with the
		' "read ended" notice.
		If res = System.Windows.Forms.DialogResult.No Then

			msg = GetResourceString("BiDataReadEndMsg")
			Call subShowMessageBox(msg, 0, res)
			Call SetFormHaltFlg(False)
			Return
		End If

		'データ受信処理
		'BP
		'-----------------------------------------
		If sel_user_data.view_graph = 1 Then
			bpuserconf.user_id = sel_user_data.user_id
			Call BpGetConf(bpuserconf)

			' The settings dialog is forced open on its tab 2 when the user asked to choose the
			' model each time, when no BP type is stored yet, or when the model holds two users
			' and this is user 2. After it closes, the config is read again and pushed to both
			' children so the download uses the new choice.
			If bpuserconf.model_select_view_flg = 1 Or bpuserconf.bp_type = "" Or (BpModelInfo.user_cnt = 2 And bpuserconf.user_kbn = 2) Then
				bpconffrm.SetTab(2)
				res = bpconffrm.ShowDialog()
				bpconffrm.Dispose()
				Me.Refresh()
				If res = System.Windows.Forms.DialogResult.Cancel Then
					msg = GetResourceString("BiDataReadEndMsg")
					Call subShowMessageBox(msg, 0, res)
					Call SetFormHaltFlg(False)
					Return
				End If
				Call BpGetConf(bpuserconf)
				Call MDIChild3.BiLoadConf()
				Call MDIChild.BpSetUserConf(bpuserconf)
			End If

			' The display is rebuilt whether the download succeeds or fails, so the child view
			' never shows stale state after an attempt.
			If BPDataGet() Then

				Call MDIChild.BpInitDispAll()

				'「前回データを参照する」の場合は自動的に閲覧画面を再表示
				If DispAlreadyBi <> 0 Then
					Call MDIChild3.ReLoadDataGraph()
					DispAlreadyBi = 1
				End If
			Else

				Call MDIChild.BpInitDispAll()
				Call SetFormHaltFlg(False)
				Return

				'BP End
				'-----------------------------------------
			End If


		ElseIf sel_user_data.view_graph = 2 Then
			sel_user_conf.user_id = sel_user_data.user_id
			Call GetUserConf(sel_user_conf)

			If NPDataGet() Then

				'「前回データを参照する」の場合は自動的に閲覧画面を再表示
				If DispAlreadyBi <> 0 Then
					Call MDIChild3.ReLoadDataGraph()
					DispAlreadyBi = 1
				End If
			Else
				Call SetFormHaltFlg(False)
				Return
			End If

		End If
		Call SetFormHaltFlg(False)

	End Sub

	''' <summary>
	''' Downloads BP data and returns True only when the waiting step ends with OK. BpModelInfo is
	''' copied first and put back on each cancel or error, so a failed attempt leaves the model info
	''' it found. LastBpModelName and LastBpModelID change only on success, so the next call
	''' compares against the last model that actually delivered data.
	''' </summary>
	Private Function BPDataGet() As Boolean

		Dim myConn As sDeviceInfo
		Dim BpModelInfo_Buf As sBP_MODEL_INFO
		Dim errno As Integer
		Dim msg As String
		Dim res As System.Windows.Forms.DialogResult
		Dim openres As Integer
		Dim ret As Boolean
		Dim prgfrm As New frmProgressBp
		Dim connectfrm As New frmBpConnectWait
		Dim wtfrm As New frmWaitingProc
		Dim inst_name As String

		'初期化
		inst_name = Space(100)
		ret = False
		BpModelInfo_Buf = BpModelInfo       'BPモデル情報を保存しておく

		Me.Refresh()
		'BPデータダウンロード準備
		Call connectfrm.SetUser(sel_user_data)
		' The connect-wait dialog is disposed at once, whereas prgfrm and wtfrm are disposed at
		' LAB_BpDataGetEnd, which every path reaches.
		res = connectfrm.ShowDialog()
		connectfrm.Dispose()
		If res = Windows.Forms.DialogResult.Cancel Then

			'メッセージ
			msg = GetResourceString("BiDataReadEndMsg")
			Call subShowMessageBox(msg, 0, res)

		Else

			' myConn gets the attached device's name, target and world, which are compared below
			' with the stored model and user.
			OCC_GetDeviceInfo(myConn)
			'関数内で残った場合の対処方法を3択を2択にすり替える
			If (LastBpModelName <> "" And LastBpModelName <> BpModelInfo.bp_name Or LastBpModelID <> "" And LastBpModelID <> myConn.device_name) Then
				msg = GetResourceString("BiDownloadModelDiffMsg1") & vbNewLine & GetResourceString("BiDownloadModelDiffMsg2")
				Call subShowMessageBox(msg, 2, res)
				If res = Windows.Forms.DialogResult.No Then
					'メッセージ
					msg = GetResourceString("BiDataReadEndMsg")
					Call subShowMessageBox(msg, 0, res)
					GoTo LAB_BpDataGetEnd
				End If
				Call GetBpModelInfo(BpModelInfo.bp_name, myConn.device_name, BpModelInfo)
			Else
				' Same model, but for a type-1 model whose stored bp_type equals the current name,
				' the device's target user differs from this user's user_kbn. Yes jumps straight
				' to opening the device, which skips the first-download model lookup below.
				If BpModelInfo.model_type = 1 And bpuserconf.bp_type <> "" And bpuserconf.bp_type = BpModelInfo.bp_name And bpuserconf.user_kbn <> myConn.target Then
					msg = GetResourceString("BiDownloadUserDiffMsg1") & vbNewLine & GetResourceString("BiDownloadModelDiffMsg2")
					Call subShowMessageBox(msg, 2, res)
					If res = Windows.Forms.DialogResult.No Then
						'メッセージ
						msg = GetResourceString("BiDataReadEndMsg")
						Call subShowMessageBox(msg, 0, res)
						GoTo LAB_BpDataGetEnd
					Else
						GoTo LAB_BPDataErr
					End If
				End If
				' With no earlier successful download, the model info is always loaded for the
				' attached device name.
				If LastBpModelID = "" Then
					Call GetBpModelInfo(BpModelInfo.bp_name, myConn.device_name, BpModelInfo)
				End If
			End If
' OCC_Init(0) selects BP mode (NPDataGet passes 1). The device is opened by model name, and an
' OpenDevice result of 0 means it opened.
LAB_BPDataErr:
			OCC_Init(0)
			OCC_SetConnectDeviceName(BpModelInfo.bp_name)
			openres = OCC_OpenDevice()
			If openres = 0 Then
				' The progress form is told the user number before it runs. Its DialogResult tells
				' the outcome: Cancel for a user stop, Abort for an error, anything else means the
				' transfer finished.
				prgfrm.BpSetUserkbn((bpuserconf.user_kbn))      'プログレスバーを表示
				res = prgfrm.ShowDialog()
				Me.Refresh()
				If res = Windows.Forms.DialogResult.Cancel Then
					' OCC_End is called on every branch after a successful open and also when the
					' open fails, so the device session is always closed before returning.
					OCC_End()

					'メッセージ
					msg = GetResourceString("BiDataReadCancelMsg")
					Call subShowMessageBox(msg, 0, res)
					BpModelInfo = BpModelInfo_Buf
				ElseIf res = Windows.Forms.DialogResult.Abort Then
					OCC_End()
					errno = prgfrm.GetErrNo()
					' Error number 14 from the progress form gets the clock error message; every
					' other number shares the generic download error text.
					If errno = 14 Then
						msg = GetResourceString("BiDataDownloadErrClock")
					Else
						msg = GetResourceString("BiDataDownloadErrMsg1") & vbNewLine & GetResourceString("BiDataDownloadErrMsg2")
					End If
					Call subShowMessageBox(msg, 6, res)
					BpModelInfo = BpModelInfo_Buf
				Else
					' The waiting form runs the step after the transfer while the device is still
					' open; OCC_End follows once it closes.
					res = wtfrm.ShowDialog()
					OCC_End()
					If res = Windows.Forms.DialogResult.OK Then
						' On success the device name becomes the stored BP type ID and model ID,
						' and name and ID are remembered for the model-change check on the next
						' download.
						bpuserconf.bp_type_id = myConn.device_name
						BpModelInfo.bp_id = myConn.device_name
						LastBpModelName = BpModelInfo.bp_name
						LastBpModelID = BpModelInfo.bp_id
						Call BpSetInstrumentName(bpuserconf.user_kbn, myConn.world)
						ret = True
						msg = GetResourceString("BiCompletedMsg")
						Call subShowMessageBox(msg, 0, res)
						Me.Refresh()
					Else
						msg = GetResourceString("BiDataDownloadErrMsg1") & vbNewLine & GetResourceString("BiDataDownloadErrMsg2")
						Call subShowMessageBox(msg, 6, res)
						BpModelInfo = BpModelInfo_Buf
					End If
				End If
			Else
				OCC_End()
				msg = GetResourceString("BiDataDownloadErrMsg1") & vbNewLine & GetResourceString("BiDataDownloadErrMsg2")
				Call subShowMessageBox(msg, 6, res)

				BpModelInfo = BpModelInfo_Buf
			End If
		End If
LAB_BpDataGetEnd:
		prgfrm.Dispose()
		wtfrm.Dispose()
		Return ret


	End Function

	''' <summary>
	''' Downloads NP data and returns True after a transfer that was not cancelled or aborted. The
	''' user's database is selected first. errno holds message text here, not a number, and fErr is
	''' a string flag compared with 0 and 1.
	''' </summary>
	Private Function NPDataGet() As Boolean
		Dim myConn As sDeviceInfo
		Dim errno As String
		Dim fErr As String
		Dim res As System.Windows.Forms.DialogResult
		Dim connectfrm As New frmBpConnectWait
		Dim ret As Integer

		Dim ret_val As Boolean

		fErr = 0
		ret_val = False
		Call SetDBuser(sel_user_data.user_id)

		Me.Refresh()
		Call connectfrm.SetUser(sel_user_data)
		res = connectfrm.ShowDialog()
		connectfrm.Dispose()
		If res = Windows.Forms.DialogResult.Cancel Then

			'メッセージ
			errno = GetResourceString("BiDataReadEndMsg")
			Call subShowMessageBox(errno, 0, res)

		Else
			Me.Refresh()
			OCC_GetDeviceInfo(myConn)

			' The other-user warning appears only when NpCheckOtherUser returns False and this
			' user has no stored model or serial yet. A user who already has a bound device skips
			' it and gets the mismatch check below instead.
			If NpCheckOtherUser((myConn)) = False And sel_user_conf.ConnectModel = "" And sel_user_conf.ConnectSerial = "" Then
				'他のユーザー情報を取得
				errno = GetResourceString("NpOtherUserUsedMsg1") & vbNewLine & GetResourceString("NpOtherUserUsedMsg2")
				Call subShowMessageBox(errno, 2, res)
				If res = Windows.Forms.DialogResult.No Then
					'メッセージ
					errno = GetResourceString("BiDataReadEndMsg")
					Call subShowMessageBox(errno, 0, res)
					GoTo LAB_NpDataGetEnd
				End If
			End If

			fErr = 0

			' ElseIf means the serial is compared only when the model check passed or no model is
			' stored. For example, stored model "X" with an attached "Y" sets the flag without
			' looking at the serial.
			If sel_user_conf.ConnectModel <> "" And myConn.device_name <> sel_user_conf.ConnectModel Then
				fErr = 1
			ElseIf sel_user_conf.ConnectSerial <> "" And myConn.serial <> sel_user_conf.ConnectSerial Then
				fErr = 1
			End If

			If fErr = 1 Then
				errno = GetResourceString("BiDownloadModelDiffMsg3") & vbNewLine & GetResourceString("BiDownloadModelDiffMsg2")
				Call subShowMessageBox(errno, 2, res)
				If res = Windows.Forms.DialogResult.No Then
					'メッセージ
					errno = GetResourceString("BiDataReadEndMsg")
					Call subShowMessageBox(errno, 0, res)
					GoTo LAB_NpDataGetEnd
				End If
			End If

			' Mode 1 selects NP; unlike the BP path, no device name is set before opening.
			OCC_Init(1)
			ret = OCC_OpenDevice
			If ret = 0 Then
				Dim prgfrm As New frmProgressNp
				' The progress form is owned by this form's owner, and OCC_End runs as soon as it
				' closes, whatever its result.
				prgfrm.Owner = Me.Owner

				res = prgfrm.ShowDialog()
				prgfrm.Dispose()
				OCC_End()
				Me.Refresh()

				If res = Windows.Forms.DialogResult.Cancel Then
					'メッセージ
					errno = GetResourceString("BiDataReadCancelMsg")
					Call subShowMessageBox(errno, 0, res)
					GoTo LAB_NpDataGetEnd
				ElseIf res = Windows.Forms.DialogResult.Abort Then
					errno = GetResourceString("BiDataDownloadErrMsg1") & vbNewLine & GetResourceString("BiDataDownloadErrMsg2")
					Call subShowMessageBox(errno, 6, res)
					GoTo LAB_NpDataGetEnd

				ElseIf res = Windows.Forms.DialogResult.OK Then
					' The stored instrument name for this model and serial is deleted and then
					' written again, replacing any earlier entry, before the display is rebuilt.
					Call NpDelInstrumentName(myConn.device_name, myConn.serial)
					Call NpSetInstrumentName(myConn.device_name, myConn.serial)
					Call MDIChild.InitDIspAll()
				End If
			Else
				OCC_End()
				errno = GetResourceString("BiDataDownloadErrMsg1") & vbNewLine & GetResourceString("BiDataDownloadErrMsg2")
				Call subShowMessageBox(errno, 6, res)
				GoTo LAB_NpDataGetEnd
			End If
			ret_val = True
			errno = GetResourceString("BiCompletedMsg")
			Call subShowMessageBox(errno, 0, res)
			Me.Refresh()
		End If

LAB_NpDataGetEnd:
		Return ret_val
	End Function

	''' <summary>
	''' Opens the BP or NP settings dialog at tab opt, with the form halt flag set while it is open.
	''' The viewer child reloads its config whatever the result, but the BP or NP child re-reads
	''' settings and redraws only on OK. For view_graph 3, res keeps its default None, so nothing is
	''' applied.
	''' </summary>
	Private Sub OpenOptionForm(ByVal opt As Integer)

		Dim bpconffrm As New frmBpConfig
		Dim npconffrm As New frmNpConfig
		Dim res As System.Windows.Forms.DialogResult

		Call SetFormHaltFlg(True)
		If sel_user_data.view_graph = 1 Then
			Call bpconffrm.SetTab(opt, 0)
			res = bpconffrm.ShowDialog()
			bpconffrm.Dispose()
			Call MDIChild3.BiLoadConf()
			Me.Refresh()
		ElseIf sel_user_data.view_graph = 2 Then
			Call npconffrm.SetUser(sel_user_data)
			Call npconffrm.SetTab((opt))
			res = npconffrm.ShowDialog()
			npconffrm.Dispose()
			Call MDIChild3.BiLoadConf()

			Me.Refresh()
		End If
		If res = Windows.Forms.DialogResult.OK Then
			If sel_user_data.view_graph = 1 Then
				Call BpGetConf(bpuserconf)
				Call MDIChild.BpSetUserConf(bpuserconf)

				Call MDIChild.BpRefreshGraph()
				Call MDIChild.BpRefreshGraph2()
			ElseIf sel_user_data.view_graph = 2 Then
				Call MDIChild.ConfigReadSet()
				Call MDIChild.setRangeMessage()
				Call MDIChild.RefreshGraph()
			End If

		Else
			'キャンセル時は何もしない
		End If
		Call SetFormHaltFlg(False)

	End Sub

	''' <summary>
	''' Sets menu visibility from two lookup tables. The graph-menu row is view_graph - 1, so
	''' view_graph must be 1 to 3. The prev/next row is rno, from 0 to 5. Columns in both tables
	''' follow the order of the MenuItem arrays built below.
	''' </summary>
	Sub MenuControl(ByVal rno As Integer, ByVal gno As Integer)
		Dim i As Integer

		' Rows: 0 shows the BP ranges and BP data list, 1 the NP ranges, 2 the BPNP ranges;
		' mnLine2 is shown in all three.
		Dim bfFlgArrGraphObj(2, 14) As Boolean  'GraphMachine x Graph
		' In mnPNArrays order, row 0 shows mnPreD, mnNextD and mnLatest1; rows 1, 2 and 3 show the
		' week, month and year pairs with mnLatest2 to mnLatest4. Row 4 hides everything, and row
		' 5 shows mnPreT, mnNextT and mnLatest5.
		Dim bfFlgArrPNObj(5, 14) As Boolean  'Prev/Next x Menu

		'グラフ種別によるメニューの表示制御
		bfFlgArrGraphObj(0, 0) = True 'mnBPWeek
		bfFlgArrGraphObj(0, 1) = True 'mnBPMonth
		bfFlgArrGraphObj(0, 2) = True 'mnBPYear
		bfFlgArrGraphObj(0, 3) = True 'mnBPTotal
		bfFlgArrGraphObj(0, 4) = False     'mnNPDay
		bfFlgArrGraphObj(0, 5) = False     'mnNPWeek
		bfFlgArrGraphObj(0, 6) = False     'mnNPMonth
		bfFlgArrGraphObj(0, 7) = False     'mnNPYear
		bfFlgArrGraphObj(0, 8) = False     'mnNPTotal
		bfFlgArrGraphObj(0, 9) = False     'mnBPNPWeek
		bfFlgArrGraphObj(0, 10) = False     'mnBPNPMonth
		bfFlgArrGraphObj(0, 11) = False     'mnBPNPYear
		bfFlgArrGraphObj(0, 12) = True    'mnLine1
		bfFlgArrGraphObj(0, 13) = True    'mnBpDataList
		bfFlgArrGraphObj(0, 14) = True    'mnLine2

		bfFlgArrGraphObj(1, 0) = False     'mnBPWeek
		bfFlgArrGraphObj(1, 1) = False     'mnBPMonth
		bfFlgArrGraphObj(1, 2) = False 'mnBPYear
		bfFlgArrGraphObj(1, 3) = False 'mnBPTotal
		bfFlgArrGraphObj(1, 4) = True     'mnNPDay
		bfFlgArrGraphObj(1, 5) = True     'mnNPWeek
		bfFlgArrGraphObj(1, 6) = True     'mnNPMonth
		bfFlgArrGraphObj(1, 7) = True     'mnNPYear
		bfFlgArrGraphObj(1, 8) = True     'mnNPTotal
		bfFlgArrGraphObj(1, 9) = False     'mnBPNPWeek
		bfFlgArrGraphObj(1, 10) = False     'mnBPNPMonth
		bfFlgArrGraphObj(1, 11) = False     'mnBPNPYear
		bfFlgArrGraphObj(1, 12) = False    'mnLine1
		bfFlgArrGraphObj(1, 13) = False    'mnBpDataList
		bfFlgArrGraphObj(1, 14) = True    'mnLine2

		bfFlgArrGraphObj(2, 0) = False  'mnBPWeek
		bfFlgArrGraphObj(2, 1) = False  'mnBPMonth
		bfFlgArrGraphObj(2, 2) = False  'mnBPYear
		bfFlgArrGraphObj(2, 3) = False  'mnBPTotal
		bfFlgArrGraphObj(2, 4) = False  'mnNPDay
		bfFlgArrGraphObj(2, 5) = False  'mnNPWeek
		bfFlgArrGraphObj(2, 6) = False  'mnNPMonth
		bfFlgArrGraphObj(2, 7) = False  'mnNPYear
		bfFlgArrGraphObj(2, 8) = False  'mnNPTotal
		bfFlgArrGraphObj(2, 9) = True   'mnBPNPWeek
		bfFlgArrGraphObj(2, 10) = True   'mnBPNPMonth
		bfFlgArrGraphObj(2, 11) = True   'mnBPNPYear
		bfFlgArrGraphObj(2, 12) = False    'mnLine1
		bfFlgArrGraphObj(2, 13) = False    'mnBpDataList
		bfFlgArrGraphObj(2, 14) = True    'mnLine2

		Dim objMenu As MenuItem
		Dim bfMNObj As Boolean

		Dim mnArrays() As MenuItem = New MenuItem() {mnBPWeek, mnBPMonth, mnBPYear, mnBPTotal, mnNPDay, mnNPWeek, mnNPMonth, mnNPYear, mnNPTotal, mnBPNPWeek, mnBPNPMonth, mnBPNPYear, mnLine1, mnBPDataList, mnLine2}

		'前へ/次へメニューの表示制御
		bfFlgArrPNObj(0, 0) = True
		bfFlgArrPNObj(0, 1) = True
		bfFlgArrPNObj(0, 2) = False
		bfFlgArrPNObj(0, 3) = False
		bfFlgArrPNObj(0, 4) = False
		bfFlgArrPNObj(0, 5) = False
		bfFlgArrPNObj(0, 6) = False
		bfFlgArrPNObj(0, 7) = False
		bfFlgArrPNObj(0, 8) = False
		bfFlgArrPNObj(0, 9) = False
		bfFlgArrPNObj(0, 10) = True
		bfFlgArrPNObj(0, 11) = False
		bfFlgArrPNObj(0, 12) = False
		bfFlgArrPNObj(0, 13) = False
		bfFlgArrPNObj(0, 14) = False

		bfFlgArrPNObj(1, 0) = False
		bfFlgArrPNObj(1, 1) = False
		bfFlgArrPNObj(1, 2) = True
		bfFlgArrPNObj(1, 3) = True
		bfFlgArrPNObj(1, 4) = False
		bfFlgArrPNObj(1, 5) = False
		bfFlgArrPNObj(1, 6) = False
		bfFlgArrPNObj(1, 7) = False
		bfFlgArrPNObj(1, 8) = False
		bfFlgArrPNObj(1, 9) = False
		bfFlgArrPNObj(1, 10) = False
		bfFlgArrPNObj(1, 11) = True
		bfFlgArrPNObj(1, 12) = False
		bfFlgArrPNObj(1, 13) = False
		bfFlgArrPNObj(1, 14) = False

		bfFlgArrPNObj(2, 0) = False
		bfFlgArrPNObj(2, 1) = False
		bfFlgArrPNObj(2, 2) = False
		bfFlgArrPNObj(2, 3) = False
		bfFlgArrPNObj(2, 4) = True
		bfFlgArrPNObj(2, 5) = True
		bfFlgArrPNObj(2, 6) = False
		bfFlgArrPNObj(2, 7) = False
		bfFlgArrPNObj(2, 8) = False
		bfFlgArrPNObj(2, 9) = False
		bfFlgArrPNObj(2, 10) = False
		bfFlgArrPNObj(2, 11) = False
		bfFlgArrPNObj(2, 12) = True
		bfFlgArrPNObj(2, 13) = False
		bfFlgArrPNObj(2, 14) = False

		bfFlgArrPNObj(3, 0) = False
		bfFlgArrPNObj(3, 1) = False
		bfFlgArrPNObj(3, 2) = False
		bfFlgArrPNObj(3, 3) = False
		bfFlgArrPNObj(3, 4) = False
		bfFlgArrPNObj(3, 5) = False
		bfFlgArrPNObj(3, 6) = True
		bfFlgArrPNObj(3, 7) = True
		bfFlgArrPNObj(3, 8) = False
		bfFlgArrPNObj(3, 9) = False
		bfFlgArrPNObj(3, 10) = False
		bfFlgArrPNObj(3, 11) = False
		bfFlgArrPNObj(3, 12) = False
		bfFlgArrPNObj(3, 13) = True
		bfFlgArrPNObj(3, 14) = False

		bfFlgArrPNObj(4, 0) = False
		bfFlgArrPNObj(4, 1) = False
		bfFlgArrPNObj(4, 2) = False
		bfFlgArrPNObj(4, 3) = False
		bfFlgArrPNObj(4, 4) = False
		bfFlgArrPNObj(4, 5) = False
		bfFlgArrPNObj(4, 6) = False
		bfFlgArrPNObj(4, 7) = False
		bfFlgArrPNObj(4, 8) = False
		bfFlgArrPNObj(4, 9) = False
		bfFlgArrPNObj(4, 10) = False
		bfFlgArrPNObj(4, 11) = False
		bfFlgArrPNObj(4, 12) = False
		bfFlgArrPNObj(4, 13) = False
		bfFlgArrPNObj(4, 14) = False

		bfFlgArrPNObj(5, 0) = False
		bfFlgArrPNObj(5, 1) = False
		bfFlgArrPNObj(5, 2) = False
		bfFlgArrPNObj(5, 3) = False
		bfFlgArrPNObj(5, 4) = False
		bfFlgArrPNObj(5, 5) = False
		bfFlgArrPNObj(5, 6) = False
		bfFlgArrPNObj(5, 7) = False
		bfFlgArrPNObj(5, 8) = True
		bfFlgArrPNObj(5, 9) = True
		bfFlgArrPNObj(5, 10) = False
		bfFlgArrPNObj(5, 11) = False
		bfFlgArrPNObj(5, 12) = False
		bfFlgArrPNObj(5, 13) = False
		bfFlgArrPNObj(5, 14) = True

		Dim mnPNArrays() As MenuItem = New MenuItem() {mnPreD, mnNextD, mnPreW, mnNextW, mnPreM, mnNextM, mnPreY, mnNextY, mnPreT, mnNextT, mnLatest1, mnLatest2, mnLatest3, mnLatest4, mnLatest5}

		For i = 0 To 14
			objMenu = mnArrays(i)
			objMenu.Visible = bfFlgArrGraphObj(sel_user_data.view_graph - 1, i)
		Next


		' For BP, rno 4 is mapped to row 5, so the total view gets total navigation. With
		' view_graph 1 and rno 4, only mnPreT, mnNextT and mnLatest5 end up visible; for NP and
		' BPNP, rno 4 hides all navigation.
		If sel_user_data.view_graph = 1 And rno = 4 Then

			For i = 0 To 14
				objMenu = mnPNArrays(i)
				bfMNObj = bfFlgArrPNObj(5, i)
				objMenu.Visible = bfMNObj
			Next
		Else
			For i = 0 To 14
				objMenu = mnPNArrays(i)
				bfMNObj = bfFlgArrPNObj(rno, i)
				objMenu.Visible = bfMNObj
			Next
		End If


		' Must follow the visibility loops, because the enable check skips hidden items.
		Call MenuPreNextEnableCheck()
		Select Case sel_user_data.view_graph
			Case 1
				If rno = 4 Then

				End If
				Call MenuOptionControl()
			Case 2

				If rno = 4 Then
					mnLine1.Visible = False
					mnLine2.Visible = False
				End If
				Call MenuOptionControl()
			' The option menus are set only for BP and NP; for view_graph 3 they keep their
			' earlier visibility.
			Case 3

				If rno = 4 Then
					mnLine1.Visible = False
					mnLine2.Visible = False
				End If
		End Select
	End Sub

	''' <summary>
	''' Enables the visible navigation items by asking the active child whether earlier or later
	''' data exists, where 0 means none. Even indices are "previous" items, odd indices up to 9 are
	''' "next" items, and indices 10 to 14, the "latest" items, follow the next flag, so they turn
	''' off when the newest data is already shown. Any other view_graph leaves both flags True.
	''' </summary>
	Sub MenuPreNextEnableCheck()
		Dim i As Integer
		Dim prevflg As Boolean
		Dim nextflg As Boolean
		prevflg = True
		nextflg = True
		Dim mnArrays() As MenuItem = New MenuItem() {mnPreD, mnNextD, mnPreW, mnNextW, mnPreM, mnNextM, mnPreY, mnNextY, mnPreT, mnNextT, mnLatest1, mnLatest2, mnLatest3, mnLatest4, mnLatest5}

		Select Case sel_user_data.view_graph
			Case 1
				If MDIChild1.BpCheckPrevPoint = 0 Then
					prevflg = False
				End If
				If MDIChild1.BpCheckNextPoint = 0 Then
					nextflg = False
				End If

			Case 2
				If MDIChild2.CheckPrevPoint = 0 Then
					prevflg = False
				End If
				If MDIChild2.CheckNextPoint = 0 Then
					nextflg = False
				End If
			Case 3
				If MDIChild3.BiCheckPrevPoint = 0 Then
					prevflg = False
				End If
				If MDIChild3.BiCheckNextPoint = 0 Then
					nextflg = False
				End If
		End Select

		Dim objMenu As MenuItem
		For i = 0 To 14
			If mnArrays(i).Visible Then
				Select Case i
					Case 0, 2, 4, 6, 8  'prev
						mnArrays(i).Enabled = prevflg
					Case 1, 3, 5, 7, 9  'next
						mnArrays(i).Enabled = nextflg
					Case 10, 11, 12, 13, 14 'latest n
						mnArrays(i).Enabled = nextflg
				End Select
			End If
		Next

	End Sub

	''' <summary>
	''' Row 0 shows the two BP option items and row 1 the three NP option items. Any view_graph
	''' other than 1, including 3, gets the NP row.
	''' </summary>
	Sub MenuOptionControl()
		Dim i As Integer

		'0---BP
		'1---NP
		Dim bfFlgArrOpObj(1, 4) As Boolean    '1---GraphMachine x menu option
		bfFlgArrOpObj(0, 0) = True
		bfFlgArrOpObj(0, 1) = True
		bfFlgArrOpObj(0, 2) = False
		bfFlgArrOpObj(0, 3) = False
		bfFlgArrOpObj(0, 4) = False
		bfFlgArrOpObj(1, 0) = False
		bfFlgArrOpObj(1, 1) = False
		bfFlgArrOpObj(1, 2) = True
		bfFlgArrOpObj(1, 3) = True
		bfFlgArrOpObj(1, 4) = True

		Dim objMenu As MenuItem
		Dim bfOpObj As Boolean

		Dim mnArrays() As MenuItem = New MenuItem() {mnOpBp1, mnOpBp2, mnOpNp1, mnOpNp2, mnOpNp3}

		For i = 0 To 4
			objMenu = mnArrays(i)
			If sel_user_data.view_graph = 1 Then
				bfOpObj = bfFlgArrOpObj(0, i)
			Else
				bfOpObj = bfFlgArrOpObj(1, i)
			End If
			objMenu.Visible = bfOpObj

		Next
	End Sub

	''' <summary>
	''' Each graph menu handler passes a fixed range and graph type to MDIChild. Weekly and monthly
	''' items share the first three graph types, and only the monthly menu adds WEEKAVG.
	''' </summary>
	Private Sub mnBPGrpW1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnBPGrpW1.Click
		MDIChild.changeGraph(BpGraphRange.WEEK, BpGraphType.HENDO)
	End Sub

	Private Sub mnBPGrpW2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnBPGrpW2.Click
		MDIChild.changeGraph(BpGraphRange.WEEK, BpGraphType.MEHIKAKU)
	End Sub

	Private Sub mnBPGrpW3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnBPGrpW3.Click
		MDIChild.changeGraph(BpGraphRange.WEEK, BpGraphType.HINDO)
	End Sub

	Private Sub mnBPGrpM1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnBPGrpM1.Click
		MDIChild.changeGraph(BpGraphRange.MONTH, BpGraphType.HENDO)
	End Sub

	Private Sub mnBPGrpM2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnBPGrpM2.Click
		MDIChild.changeGraph(BpGraphRange.MONTH, BpGraphType.MEHIKAKU)
	End Sub

	Private Sub mnBPGrpM3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnBPGrpM3.Click
		MDIChild.changeGraph(BpGraphRange.MONTH, BpGraphType.HINDO)
	End Sub

	Private Sub mnBPGrpM4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnBPGrpM4.Click
		MDIChild.changeGraph(BpGraphRange.MONTH, BpGraphType.WEEKAVG)
	End Sub

	''' <summary>
	''' The total menu uses the ALL range with the HENDO type.
	''' </summary>
	Private Sub mnBPTotal_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnBPTotal.Click
		MDIChild.changeGraph(BpGraphRange.ALL, BpGraphType.HENDO)
	End Sub
End Class
