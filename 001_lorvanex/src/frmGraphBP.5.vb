' Drives the blood-pressure graph form. On load it reads the user's configuration, resets the
' shared work record pgw, loads date ranges and data, then builds buttons, panels and the parent
' menu from the range and type flags kept in modBpDefine. Range buttons (flags 0 to 4), graph-type
' labels (0 to 3) and time-zone labels (0 to 4) each store their flag, pass it through the Bp*
' setter and getter helpers, restyle the buttons, and finish with BpRefreshGraph2, usually
' followed by the parent frmGraphMain's MenuControl. Mouse-down handlers store the pressed button
' in LastClick so every click handler can ignore right clicks. Paint handlers redraw the scales
' and graph layers each time their controls repaint.
Option Explicit On

Partial Public Class frmGraphBP
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' frmGraphBP_Load passes sel_user_data to modBpDB.BpGetUserConf, so calling this before the
    ''' form's Load event is what makes the load use this user.
    ''' </summary>
    Public Sub SetUser(ByVal udata As libDefine.sUserData)

        sel_user_data = udata

    End Sub

    ''' <summary>
    ''' Keeps the configuration and looks up model info for its bp_type and bp_type_id into
    ''' libDefine.BpModelInfo; Load calls this right after BpGetConf, so the model info matches the
    ''' configuration just read.
    ''' </summary>
    Public Sub BpSetUserConf(ByRef uconf As modBpDefine.sBpUserConf)
        bpuserconf = uconf
        Call modBpDB.GetBpModelInfo(bpuserconf.bp_type, bpuserconf.bp_type_id, libDefine.BpModelInfo)
    End Sub

    ''' <summary>
    ''' Copies the form's current pgw into the caller's ByRef variable; the argument's incoming
    ''' value is not read.
    ''' </summary>
    Public Sub SetBpPgWork(ByRef pgwork As modBpDefine.sBpPgWork)
        pgwork = pgw
    End Sub

    ''' <summary>
    ''' Range flags run 0 to 4 in this form while MenuControl receives them one higher, so range 0
    ''' is sent as 1; Me.ParentForm is assumed to be a frmGraphMain.
    ''' </summary>
    Public Sub MenuInit()

        Dim parent As frmGraphMain = Me.ParentForm
        parent.MenuControl(modBpDefine.BpGraphRangeFlg + 1, modBpDefine.BpGraphTypeFlg)

    End Sub

    ''' <summary>
    ''' The steps run in a fixed order: configuration is read and applied, pgw is reset and both
    ''' flags zeroed, then the date range and base data are fetched into pgw and the visible range
    ''' is set, all before BpGetData and before any button or panel is built.
    ''' </summary>
    Private Sub frmGraphBP_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        '初期値
        Call modBpDB.BpGetUserConf(sel_user_data)
        ' BpGetUserConf works from sel_user_data, so SetUser has to have run first; BpGetConf then
        ' fills bpuserconf, which BpSetUserConf applies.
        Call modBpDB.BpGetConf(bpuserconf)

        Call BpSetUserConf(bpuserconf)

        '最後に開いた機種を保存する
        modBpDefine.LastBpModelName = bpuserconf.bp_type
        ' The model name and ID just applied are kept in modBpDefine as the last opened model.
        modBpDefine.LastBpModelID = bpuserconf.bp_type_id

        '初期化
        Call BpInitPgWork()
        ' The flags live in modBpDefine and outlast this form, so they are zeroed here to make
        ' every load start on the first range and the first graph type.
        modBpDefine.BpGraphRangeFlg = 0
        modBpDefine.BpGraphTypeFlg = 0

        'BITONほかとのグラフ範囲を統一化
        Call modBpDB.BpGetDateRange(pgw)

        Call modBpDB.BpGetBaseData(pgw)

        Call BpInitVisibleDateRange(pgw)

        'データ取得
        Call BpGetData()

        'グラフと画面の初期起動
        Call BpsetBtnTimeZone(BpGraphTimeZoneFlg)
        ' Buttons and panels are built from the flags just zeroed; BpGraphTimeZoneFlg is not reset
        ' in this method, so the time zone selection keeps the value it already had.
        Call BpDispRangeControl(modBpDefine.BpGraphRangeFlg)
        Call BpsetPanelDisp(modBpDefine.BpGraphTypeFlg)
        Call BpsetBtnGraph(modBpDefine.BpGraphTypeFlg)

        Dim parent As frmGraphMain = Me.ParentForm
        parent.MenuControl(modBpDefine.BpGraphRangeFlg + 1, modBpDefine.BpGraphTypeFlg)

        BpAllLastFlg = 0

        ' Both 7080IT week markers start at the current date held in pgw after the data calls
        ' above, and start equal to each other.
        Bp7080ITLatestWeek = pgw.bpcurDate
        Bp7080ITBaseWeek = Bp7080ITLatestWeek

    End Sub


    '初期化
    Private Sub BpInitPgWork()

        ' Zeroes range, graph, time zone, counters and the min and max readings in pgw; Load calls
        ' this before any date range or data is fetched into pgw.
        pgw.bptargetRange = 0
        pgw.bptargetGraph = 0
        pgw.bptargetTimezone = 0
        pgw.bpgraphScaleMax = 2500
        pgw.bpgraphDataCnt = 0
        ' Building the date from year, month and day and parsing it back gives the current date
        ' with the time part at midnight.
        pgw.bpcurDate = (System.DateTime.Parse(Date.Now.Year & "/" & Date.Now.Month & "/" & Date.Now.Day))
        pgw.bpcurTime = 999999
        ' 2147483647 is Integer.MaxValue, the largest value an Integer measure ID can hold.
        pgw.bpcurMeasureID = 2147483647
        pgw.maxbp = 0
        pgw.minbp = 0
        pgw.maxpulse = 0
        pgw.minpulse = 0
        pgw.bpalldatacnt = 0

    End Sub

#Region "btnMouseDown and Up"

    Private Sub btnRange_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnRange4.MouseDown, btnRange3.MouseDown, btnRange2.MouseDown, btnRange1.MouseDown, Label1.MouseDown, Label2.MouseDown, Label3.MouseDown, Label4.MouseDown, Label5.MouseDown, Label6.MouseDown, Label7.MouseDown, Label8.MouseDown, Label13.MouseDown, btnRange5.MouseDown

        ' LastClick is stored before the right-button check because the matching Click event fires
        ' after MouseUp, and every click handler reads LastClick to drop right clicks.
        LastClick = e.Button

        If LastClick = MouseButtons.Right Then
            Exit Sub
        End If

        ' sender is Object, so ImageIndex is resolved by late binding at run time and every
        ' control wired to this handler needs an ImageIndex property; only a control showing the
        ' normal image switches to the pressed one.
        If sender.ImageIndex = libDefine.ICON_TYPE.NORMAL Then
            sender.ImageIndex = libDefine.ICON_TYPE.MOUSE_DOWN

        End If

    End Sub


    Private Sub btnRange_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnRange4.MouseUp, btnRange3.MouseUp, btnRange2.MouseUp, btnRange1.MouseUp, Label1.MouseUp, Label2.MouseUp, Label3.MouseUp, Label4.MouseUp, Label5.MouseUp, Label6.MouseUp, Label7.MouseUp, Label8.MouseUp, Label13.MouseUp, btnRange5.MouseUp

        If sender.ImageIndex = libDefine.ICON_TYPE.NORMAL Then
            sender.ImageIndex = libDefine.ICON_TYPE.NORMAL

        End If

    End Sub

    ''' <summary>
    ''' When the pointer leaves a range button, its image returns to normal unless its index in
    ''' BtnName equals BpGraphRangeFlg; e.g. leaving btnRange3 (index 2) while range 2 is selected
    ''' keeps its selected image.
    ''' </summary>
    Private Sub btnRange_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRange4.MouseLeave, btnRange3.MouseLeave, btnRange2.MouseLeave, btnRange1.MouseLeave, btnRange5.MouseLeave

        Dim I As Integer
        Dim BtnName As String() = New String() {"btnRange1", "btnRange2", "btnRange3", "btnRange4", "btnRange5"}

        For I = 0 To 4 Step 1

            '上記以外
            If sender.Name = BtnName(I) Then
                If I <> modBpDefine.BpGraphRangeFlg Then
                    sender.ImageIndex = libDefine.ICON_TYPE.NORMAL

                End If

            End If
        Next


    End Sub

    Private Sub btnTime_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label1.MouseLeave, Label2.MouseLeave, Label3.MouseLeave, Label4.MouseLeave, Label5.MouseLeave

        Dim I As Integer
        ' The name order maps labels to time zone flags, matching the click handlers: Label2 is 0,
        ' Label3 1, Label4 2, Label1 3 and Label5 4; so leaving Label1 while BpGraphTimeZoneFlg is
        ' 3 leaves its image alone.
        Dim BtnName As String() = New String() {"Label2", "Label3", "Label4", "Label1", "Label5"}

        For I = 0 To 4 Step 1

            '上記以外
            If sender.Name = BtnName(I) Then
                If I <> BpGraphTimeZoneFlg Then
                    sender.ImageIndex = libDefine.ICON_TYPE.NORMAL

                End If

            End If
        Next


    End Sub

    Private Sub btnType_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label6.MouseLeave, Label7.MouseLeave, Label8.MouseLeave, Label13.MouseLeave

        Dim I As Integer
        ' Label6, Label7, Label8 and Label13 match graph types 0 to 3, the values their click
        ' handlers store in BpGraphTypeFlg.
        Dim BtnName As String() = New String() {"Label6", "Label7", "Label8", "Label13"}

        For I = 0 To 3 Step 1

            '上記以外
            If sender.Name = BtnName(I) Then
                If I <> modBpDefine.BpGraphTypeFlg Then
                    sender.ImageIndex = libDefine.ICON_TYPE.NORMAL

                End If

            End If
        Next

    End Sub

    ''' <summary>
    ''' For these controls any state except disabled switches to the pressed image, so a disabled
    ''' control gives no press feedback; right clicks still update LastClick first.
    ''' </summary>
    Private Sub btnRange_MouseDown2(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnPre.MouseDown, btnNext.MouseDown, btnMost.MouseDown, Label9.MouseDown, Label10.MouseDown

        LastClick = e.Button

        If LastClick = MouseButtons.Right Then
            Exit Sub
        End If

        If sender.ImageIndex <> libDefine.ICON_TYPE.DISABLE Then
            sender.ImageIndex = libDefine.ICON_TYPE.MOUSE_DOWN

        End If

    End Sub


    ''' <summary>
    ''' Releasing restores the normal image unless the control is disabled; these controls have no
    ''' selected state to keep, unlike the range and type buttons.
    ''' </summary>
    Private Sub btnRange_MouseUp2(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnPre.MouseUp, btnNext.MouseUp, btnMost.MouseUp, Label9.MouseUp, Label10.MouseUp

        If sender.ImageIndex <> libDefine.ICON_TYPE.DISABLE Then
            sender.ImageIndex = libDefine.ICON_TYPE.NORMAL

        End If

    End Sub

#End Region


#Region "体温グラフpaint"
    'PictureBoxの目盛表示
    Private Sub panelHindo_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles panelHindo.Paint

        ' The localized axis titles are reassigned on every paint, then the horizontal scale is
        ' drawn on this panel's Graphics before BpSetHindoData runs.
        Dim g As Graphics = e.Graphics

        lbl_hb_MaxBPY3.Text = libLocalize.GetResourceString("BPHindoTitleY")
        lbl_hb_MaxBPX5.Text = libLocalize.GetResourceString("BPHindoBPTitleX")
        lbl_hb_MinBPY3.Text = libLocalize.GetResourceString("BPHindoTitleY")
        lbl_hb_MinBPX5.Text = libLocalize.GetResourceString("BPHindoBPTitleX")
        lbl_hb_PulseY3.Text = libLocalize.GetResourceString("BPHindoTitleY")
        lbl_hb_PulseX5.Text = libLocalize.GetResourceString("BPHindoPulseTitleX")

        Call BpDispHindoHorScale(g)

        Call BpSetHindoData()

    End Sub

    ''' <summary>
    ''' Opens frmBpEditData modally and disposes it as soon as it closes; only an OK result reloads
    ''' base data through BpGetBaseData2, recomputes the visible date range, refreshes both graphs
    ''' and calls libDefine.SetReloadBi(2).
    ''' </summary>
    Private Sub Label9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label9.Click

        If LastClick = MouseButtons.Right Then
            Exit Sub
        End If

        Dim form As New frmBpEditData
        Dim ret As System.Windows.Forms.DialogResult

        ret = form.ShowDialog()
        form.Dispose()

        ' 再表示
        If ret = Windows.Forms.DialogResult.OK Then
            ' Refresh repaints synchronously, so the area under the closed dialog is redrawn
            ' before the data reload begins.
            Me.ParentForm.Refresh()
            Me.Refresh()

            Call modBpDB.BpGetBaseData2(pgw)
            Call BpInitVisibleDateRange(pgw)

            '再表示
            Call BpRefreshGraph()
            Call BpRefreshGraph2()

            libDefine.SetReloadBi(2)
        End If

    End Sub

#End Region

#Region "心拍数グラフpaint"
    'PictureBoxの目盛表示
    Private Sub panelHendo_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles panelHendo.Paint
        ' Only the two localized titles are set here; this handler draws nothing on the panel
        ' itself.
        Label11.Text = libLocalize.GetResourceString("BPHendoTitle1")
        Label12.Text = libLocalize.GetResourceString("BPHendoTitle2")
    End Sub

    'PictureBoxの目盛表示
    Private Sub PictureBoxScale_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBoxScale.Paint

        'グラフの目盛りを書く
        '右端から目盛り出力を行っている
        Dim g As Graphics = e.Graphics

        '背景色を描画
        Call BpDispHendoMEBackColor(g)

        '軸を出力
        Call BpDispHendoScaleLine(g)

        'データ変位線を出力
        Call BpDispHendoVarLine(g)

        'データ変位線上の時間をだす
        Call BpDispHendoVarScale(g)

        '一日の目標線
        Call BpDispTargetLine(g)

        '血圧グラフの線描画
        Call BpDispBpGraphLine(g)

        '心拍数グラフの線描画
        Call BpDispPulseGraphLine(g)

        'XラベルのSET
        Call BpDispDayLabel()

        '不整脈Label
        Call BpDispIrregularHeartbeatLabel()

    End Sub


    '血圧履歴画面をすぐでも呼べるようにパブリックに設定
    Public Sub changeGraph(ByVal grange As Integer, ByVal gtype As Integer)

        ' Public entry that sets range and graph type together; unlike the click handlers it has
        ' no already-selected check, and unlike btnRange4_Click it does not call InitAllGraph.
        modBpDefine.BpGraphRangeFlg = grange
        modBpDefine.BpGraphTypeFlg = gtype

        BpSetGraphTypeFlg()
        BpGetGraphTypeFlg()
        BpGetGraphTimezoneFlg()
        ' BpGetDateRange runs after both flags are stored; for type 0 with range 3 the current
        ' date then moves to BpVisibleDataEndDate, the same position btnRange4_Click and
        ' Label6_Click use.
        modBpDB.BpGetDateRange(pgw)

        If (gtype = 0) And grange = 3 Then
            '血圧グラフの場合のみ
            pgw.bpcurDate = modBpDefine.BpVisibleDataEndDate
        End If

        BpDispRangeControl(modBpDefine.BpGraphRangeFlg)
        BpsetBtnGraph(modBpDefine.BpGraphTypeFlg)
        BpsetBtnTimeZone(BpGraphTimeZoneFlg)
        BpsetPanelDisp(modBpDefine.BpGraphTypeFlg)
        BpSetHanreiPanelDisp(modBpDefine.BpGraphTypeFlg)
        BpSetTimezonePanelDisp(modBpDefine.BpGraphTypeFlg)

        ' Only BpRefreshGraph2 is called directly; BpRefreshGraph already ran inside
        ' BpDispRangeControl above.
        BpRefreshGraph2()

        '先頭に戻す
        Dim parent As frmGraphMain = Me.ParentForm
        parent.MenuControl(modBpDefine.BpGraphRangeFlg + 1, modBpDefine.BpGraphTypeFlg)

    End Sub

    Private Sub btnRange1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRange1.Click
        Dim parent As frmGraphMain

        If LastClick = MouseButtons.Right Then
            Exit Sub
        End If

        ' Each range click acts only when the range really changes, so clicking the already
        ' selected button does nothing.
        If modBpDefine.BpGraphRangeFlg <> 0 Then
            modBpDefine.BpGraphRangeFlg = 0

            ' BpGetGraphTypeFlg and BpGetGraphTimezoneFlg run before the setters that are passed
            ' BpGraphTypeFlg and BpGraphTimeZoneFlg, so any value they load is the one the buttons
            ' and panels show.
            BpGetGraphTypeFlg()
            BpGetGraphTimezoneFlg()
            BpDispRangeControl(modBpDefine.BpGraphRangeFlg)
            BpsetBtnGraph(modBpDefine.BpGraphTypeFlg)
            BpsetBtnTimeZone(BpGraphTimeZoneFlg)
            BpsetPanelDisp(modBpDefine.BpGraphTypeFlg)
            BpSetHanreiPanelDisp(modBpDefine.BpGraphTypeFlg)
            BpSetTimezonePanelDisp(modBpDefine.BpGraphTypeFlg)

            BpRefreshGraph2()

            '先頭に戻す
            parent = Me.ParentForm
            parent.MenuControl(modBpDefine.BpGraphRangeFlg + 1, modBpDefine.BpGraphTypeFlg)

        End If
    End Sub

    Private Sub btnRange2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRange2.Click

        Dim parent As frmGraphMain

        If LastClick = MouseButtons.Right Then
            Exit Sub
        End If


        If modBpDefine.BpGraphRangeFlg <> 1 Then

            ' A current date before the first data date is moved up to it, e.g. a date one week
            ' before bpdataStartDate becomes bpdataStartDate; range 0 applies no such clamp.
            If pgw.bpcurDate < pgw.bpdataStartDate Then
                '範囲外ならデータ開始週まで
                pgw.bpcurDate = pgw.bpdataStartDate
            End If

            modBpDefine.BpGraphRangeFlg = 1

            BpGetGraphTypeFlg()
            BpGetGraphTimezoneFlg()
            BpDispRangeControl(modBpDefine.BpGraphRangeFlg)
            BpsetBtnGraph(modBpDefine.BpGraphTypeFlg)
            BpsetBtnTimeZone(BpGraphTimeZoneFlg)
            BpsetPanelDisp(modBpDefine.BpGraphTypeFlg)
            BpSetHanreiPanelDisp(modBpDefine.BpGraphTypeFlg)
            BpSetTimezonePanelDisp(modBpDefine.BpGraphTypeFlg)

            BpRefreshGraph2()

            '先頭に戻す
            parent = Me.ParentForm
            parent.MenuControl(modBpDefine.BpGraphRangeFlg + 1, modBpDefine.BpGraphTypeFlg)

        End If
    End Sub


    Private Sub btnRange3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRange3.Click
        Dim parent As frmGraphMain

        If LastClick = MouseButtons.Right Then
            Exit Sub
        End If


        If modBpDefine.BpGraphRangeFlg <> 2 Then
            ' Same clamp to bpdataStartDate as range 1 uses.
            If pgw.bpcurDate < pgw.bpdataStartDate Then
                pgw.bpcurDate = pgw.bpdataStartDate
            End If
            modBpDefine.BpGraphRangeFlg = 2

            BpGetGraphTypeFlg()
            BpGetGraphTimezoneFlg()
            BpDispRangeControl(modBpDefine.BpGraphRangeFlg)
            BpsetBtnGraph(modBpDefine.BpGraphTypeFlg)
            BpsetBtnTimeZone(BpGraphTimeZoneFlg)

            BpsetPanelDisp(modBpDefine.BpGraphTypeFlg)
            BpSetHanreiPanelDisp(modBpDefine.BpGraphTypeFlg)
            BpSetTimezonePanelDisp(modBpDefine.BpGraphTypeFlg)

            BpRefreshGraph2()

            '先頭に戻す
            parent = Me.ParentForm
            parent.MenuControl(modBpDefine.BpGraphRangeFlg + 1, modBpDefine.BpGraphTypeFlg)

        End If


    End Sub

    Private Sub btnRange4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRange4.Click
        Dim parent As frmGraphMain
        If LastClick = MouseButtons.Right Then
            Exit Sub
        End If

        If modBpDefine.BpGraphRangeFlg <> 3 Then

            '全体の場合、移動ボタンはすべて無効（常に全体表示）なので１ページ目に戻す
            InitAllGraph()

            modBpDefine.BpGraphRangeFlg = 3

            BpGetGraphTypeFlg()
            ' The type is forced to 0 after BpGetGraphTypeFlg, overriding whatever it loaded, and
            ' the current date jumps to BpVisibleDataEndDate; no time zone flag is read or shown
            ' for this range.
            modBpDefine.BpGraphTypeFlg = 0
            pgw.bpcurDate = modBpDefine.BpVisibleDataEndDate

            BpDispRangeControl(modBpDefine.BpGraphRangeFlg)
            BpsetBtnGraph(modBpDefine.BpGraphTypeFlg)

            BpsetPanelDisp(modBpDefine.BpGraphTypeFlg)
            BpSetHanreiPanelDisp(modBpDefine.BpGraphTypeFlg)
            BpSetTimezonePanelDisp(modBpDefine.BpGraphTypeFlg)

            BpRefreshGraph2()

            '先頭に戻す
            parent = Me.ParentForm
            parent.MenuControl(modBpDefine.BpGraphRangeFlg + 1, modBpDefine.BpGraphTypeFlg)

        End If
    End Sub

    Private Sub btnRange5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRange5.Click

        If LastClick = MouseButtons.Right Then
            Exit Sub
        End If


        ' Range 4 is not stored here; Ichiran_View stores it only when the date search dialog
        ' returns OK.
        If modBpDefine.BpGraphRangeFlg <> 4 Then

            Ichiran_View()

        End If

    End Sub

    ''' <summary>
    ''' Public so the list view can be opened from outside; on a non-OK result the flags stay as
    ''' they were and, unless range 4 is already active, btnRange5 goes back to image 0, the
    ''' unselected value BpsetBtnRange uses, undoing its pressed look.
    ''' </summary>
    Public Sub Ichiran_View()
        Dim form As New frmBpDateSearch
        Dim dret As System.Windows.Forms.DialogResult

        dret = form.ShowDialog()
        form.Dispose()
        Dim parent As frmGraphMain
        Me.ParentForm.Refresh()
        Me.Refresh()

        If dret = Windows.Forms.DialogResult.OK Then
            Ichiran_View2()
            'チラ見え対応
            parent = Me.ParentForm
            parent.MenuControl(4, modBpDefine.BpGraphTypeFlg)

        Else
            If modBpDefine.BpGraphRangeFlg <> 4 Then
                Me.btnRange5.ImageIndex = 0
            End If

        End If

    End Sub

    Private Sub Ichiran_View2()

        ' The flag is stored before BpGetDateRange and the button setup, and Me.Refresh paints the
        ' new panels before BpSetPanelIchiran runs.
        modBpDefine.BpGraphRangeFlg = 4

        modBpDB.BpGetDateRange(pgw)
        BpGetGraphTypeFlg()
        BpDispRangeControl(modBpDefine.BpGraphRangeFlg)
        BpsetBtnGraph(modBpDefine.BpGraphTypeFlg)
        BpsetPanelDisp(modBpDefine.BpGraphTypeFlg)
        BpSetHanreiPanelDisp(modBpDefine.BpGraphTypeFlg)
        BpSetTimezonePanelDisp(modBpDefine.BpGraphTypeFlg)

        Me.Refresh()
        BpSetPanelIchiran()

        BpRefreshGraph2()

    End Sub

    Private Sub Label6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label6.Click
        Dim parent As frmGraphMain
        If LastClick = MouseButtons.Right Then
            Exit Sub
        End If

        If modBpDefine.BpGraphTypeFlg <> 0 Then

            modBpDefine.BpGraphTypeFlg = 0

            ' In range 3 the current date is reset to BpVisibleDataEndDate, the same position
            ' btnRange4_Click starts from.
            If modBpDefine.BpGraphRangeFlg = 3 Then
                pgw.bpcurDate = modBpDefine.BpVisibleDataEndDate
            End If

            BpSetGraphTypeFlg()
            BpGetGraphTimezoneFlg()
            ' Data is reloaded after BpSetGraphTypeFlg and before the buttons, move buttons and
            ' message text are rebuilt.
            BpGetData()
            BpsetBtnGraph(modBpDefine.BpGraphTypeFlg)
            BpsetRngBtnMove(modBpDefine.BpGraphRangeFlg)
            BpsetBtnTimeZone(BpGraphTimeZoneFlg)
            lblMessage.Text = BpgetRangeText()

            BpsetPanelDisp(modBpDefine.BpGraphTypeFlg)
            BpSetHanreiPanelDisp(modBpDefine.BpGraphTypeFlg)
            BpSetTimezonePanelDisp(modBpDefine.BpGraphTypeFlg)

            BpRefreshGraph2()

            '先頭に戻す
            parent = Me.ParentForm
            parent.MenuControl(modBpDefine.BpGraphRangeFlg + 1, modBpDefine.BpGraphTypeFlg)

        End If
    End Sub

    Private Sub Label7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label7.Click
        Dim parent As frmGraphMain

        If LastClick = MouseButtons.Right Then
            Exit Sub
        End If

        ' Unlike types 0 and 2, type 1 neither reads nor redraws the time zone selection.
        If modBpDefine.BpGraphTypeFlg <> 1 Then

            modBpDefine.BpGraphTypeFlg = 1
            BpSetGraphTypeFlg()
            BpGetData()

            BpsetBtnGraph(modBpDefine.BpGraphTypeFlg)
            BpsetRngBtnMove(modBpDefine.BpGraphRangeFlg)
            lblMessage.Text = BpgetRangeText()

            BpsetPanelDisp(modBpDefine.BpGraphTypeFlg)
            BpSetHanreiPanelDisp(modBpDefine.BpGraphTypeFlg)
            BpSetTimezonePanelDisp(modBpDefine.BpGraphTypeFlg)

            BpRefreshGraph2()

            '先頭に戻す
            parent = Me.ParentForm
            parent.MenuControl(modBpDefine.BpGraphRangeFlg + 1, modBpDefine.BpGraphTypeFlg)

        End If
    End Sub

    Private Sub Label8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label8.Click
        Dim parent As frmGraphMain

        If LastClick = MouseButtons.Right Then
            Exit Sub
        End If

        If modBpDefine.BpGraphTypeFlg <> 2 Then

            modBpDefine.BpGraphTypeFlg = 2

            BpSetGraphTypeFlg()
            BpGetGraphTimezoneFlg()

            BpGetData()

            BpsetBtnGraph(modBpDefine.BpGraphTypeFlg)

            BpsetRngBtnMove(modBpDefine.BpGraphRangeFlg)
            BpsetBtnTimeZone(BpGraphTimeZoneFlg)

            lblMessage.Text = BpgetRangeText()

            BpsetPanelDisp(modBpDefine.BpGraphTypeFlg)
            BpSetHanreiPanelDisp(modBpDefine.BpGraphTypeFlg)
            BpSetTimezonePanelDisp(modBpDefine.BpGraphTypeFlg)

            BpRefreshGraph2()

            '先頭に戻す
            parent = Me.ParentForm
            parent.MenuControl(modBpDefine.BpGraphRangeFlg + 1, modBpDefine.BpGraphTypeFlg)

        End If
    End Sub

    Private Sub Label13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label13.Click


        If LastClick = MouseButtons.Right Then
            Exit Sub
        End If

        ' The weekly average setup lives in InitWeeklyAvgGraph and runs only when type 3 is not
        ' already selected.
        If modBpDefine.BpGraphTypeFlg <> 3 Then

            Call InitWeeklyAvgGraph()

        End If


    End Sub

    Private Sub InitWeeklyAvgGraph()
        Dim parent As frmGraphMain

        ' Fetches the date range, sets the base serial to Integer.MaxValue and loads data, then
        ' sets both 7080IT week markers from bpMEgrpData(0).target_date, which requires BpGetData
        ' to leave at least one element in bpMEgrpData.
        modBpDefine.BpGraphTypeFlg = 3
        modBpDB.BpGetDateRange(pgw)

        BpSetGraphTypeFlg()

        ' 最近データから抽出すると都合が悪い場面もあるため
        ' 7080ITではデフォルトマーカは単に最後に表示する状態に設定するために減数をかけておく
        modBpDefine.BpHEM7080ITWeekAVGBaseSerial = Integer.MaxValue

        BpGetData()

        ' Base and latest week start equal, just as they do in Load.
        Bp7080ITBaseWeek = bpMEgrpData(0).target_date
        Bp7080ITLatestWeek = Bp7080ITBaseWeek

        BpsetBtnGraph(modBpDefine.BpGraphTypeFlg)
        BpsetRngBtnMove(modBpDefine.BpGraphRangeFlg)
        lblMessage.Text = BpgetRangeText()

        BpsetPanelDisp(modBpDefine.BpGraphTypeFlg)
        BpSetHanreiPanelDisp(modBpDefine.BpGraphTypeFlg)
        BpSetTimezonePanelDisp(modBpDefine.BpGraphTypeFlg)

        BpRefreshGraph2()

        '先頭に戻す
        parent = Me.ParentForm
        parent.MenuControl(modBpDefine.BpGraphRangeFlg + 1, modBpDefine.BpGraphTypeFlg)


    End Sub

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click


        If LastClick = MouseButtons.Right Then
            Exit Sub
        End If

        ' Time zone clicks have no already-selected check, so clicking the current zone still
        ' rebuilds the text and redraws; Label1 is time zone 3.
        BpGraphTimeZoneFlg = 3
        BpSetGraphTimezoneFlg()
        lblMessage.Text = BpgetRangeText()
        BpsetBtnTimeZone(BpGraphTimeZoneFlg)
        BpsetPanelDisp(modBpDefine.BpGraphTypeFlg)
        BpRefreshGraph2()

    End Sub

    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label2.Click


        If LastClick = MouseButtons.Right Then
            Exit Sub
        End If
        ' Label2 is time zone 0, the first entry in btnTime_MouseLeave's name table.
        BpGraphTimeZoneFlg = 0
        BpSetGraphTimezoneFlg()
        lblMessage.Text = BpgetRangeText()
        BpsetBtnTimeZone(BpGraphTimeZoneFlg)
        BpsetPanelDisp(modBpDefine.BpGraphTypeFlg)
        BpRefreshGraph2()

    End Sub

    Private Sub Label3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label3.Click


        If LastClick = MouseButtons.Right Then
            Exit Sub
        End If

        BpGraphTimeZoneFlg = 1
        BpSetGraphTimezoneFlg()
        lblMessage.Text = BpgetRangeText()
        BpsetBtnTimeZone(BpGraphTimeZoneFlg)
        BpsetPanelDisp(modBpDefine.BpGraphTypeFlg)
        BpRefreshGraph2()

    End Sub

    Private Sub Label4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label4.Click


        If LastClick = MouseButtons.Right Then
            Exit Sub
        End If

        BpGraphTimeZoneFlg = 2
        BpSetGraphTimezoneFlg()
        lblMessage.Text = BpgetRangeText()
        BpsetBtnTimeZone(BpGraphTimeZoneFlg)
        BpsetPanelDisp(modBpDefine.BpGraphTypeFlg)
        BpRefreshGraph2()

    End Sub


    Private Sub Label5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label5.Click


        If LastClick = MouseButtons.Right Then
            Exit Sub
        End If

        ' Label5 is time zone 4, the last entry in btnTime_MouseLeave's name table.
        BpGraphTimeZoneFlg = 4

        BpSetGraphTimezoneFlg()
        lblMessage.Text = BpgetRangeText()
        BpsetBtnTimeZone(BpGraphTimeZoneFlg)
        BpsetPanelDisp(modBpDefine.BpGraphTypeFlg)
        BpRefreshGraph2()

    End Sub

    '血圧機能ファンクション群

    Private Sub BpDispRangeControl(ByVal no As Integer)

        ' Applies a range in this order: range buttons, move buttons, comment label, input button,
        ' then BpRefreshGraph; callers follow it with BpRefreshGraph2.
        BpsetBtnRange(no)
        BpsetRngBtnMove(no)
        BpSetCommentLabel(no)
        BpSetInputBtn(no)
        BpRefreshGraph()

    End Sub

    Private Sub BpsetBtnRange(ByVal no As Integer)

        'デフォルト入れ込み
        Dim Bpsw(4, 4) As Integer

        'セルイメージ
        Bpsw(0, 0) = 2
        ' Row no is the selected range: its own column holds 2 and every other column 0, e.g. no =
        ' 1 gives btnRange2 image 2 and the rest 0. The array is 5 by 5, so any no outside 0 to 4
        ' throws IndexOutOfRangeException.
        Bpsw(0, 1) = 0
        Bpsw(0, 2) = 0
        Bpsw(0, 3) = 0
        Bpsw(0, 4) = 0

        Bpsw(1, 0) = 0
        Bpsw(1, 1) = 2
        Bpsw(1, 2) = 0
        Bpsw(1, 3) = 0
        Bpsw(1, 4) = 0

        Bpsw(2, 0) = 0
        Bpsw(2, 1) = 0
        Bpsw(2, 2) = 2
        Bpsw(2, 3) = 0
        Bpsw(2, 4) = 0

        Bpsw(3, 0) = 0
        Bpsw(3, 1) = 0
        Bpsw(3, 2) = 0
        Bpsw(3, 3) = 2
        Bpsw(3, 4) = 0

        Bpsw(4, 0) = 0
        Bpsw(4, 1) = 0
        Bpsw(4, 2) = 0
        Bpsw(4, 3) = 0
        Bpsw(4, 4) = 2

        '案内板を指定場所へ移動する
        pgw.bptargetRange = no

        'アイコン換え
        btnRange1.ImageIndex = Bpsw(no, 0)
        btnRange2.ImageIndex = Bpsw(no, 1)
        btnRange3.ImageIndex = Bpsw(no, 2)
        btnRange4.ImageIndex = Bpsw(no, 3)
        btnRange5.ImageIndex = Bpsw(no, 4)

        ' An image index above 1 marks the selected button, which gets the default cursor, while
        ' the other buttons get the hand cursor.
        If btnRange1.ImageIndex > 1 Then
            btnRange1.Cursor = Cursors.Default
        Else
            btnRange1.Cursor = Cursors.Hand
        End If

        If btnRange2.ImageIndex > 1 Then
            btnRange2.Cursor = Cursors.Default
        Else
            btnRange2.Cursor = Cursors.Hand
        End If

        If btnRange3.ImageIndex > 1 Then
            btnRange3.Cursor = Cursors.Default
        Else
            btnRange3.Cursor = Cursors.Hand
        End If

        If btnRange4.ImageIndex > 1 Then
            btnRange4.Cursor = Cursors.Default
        Else
            btnRange4.Cursor = Cursors.Hand
        End If

        If btnRange5.ImageIndex > 1 Then
            btnRange5.Cursor = Cursors.Default
        Else
            btnRange5.Cursor = Cursors.Hand
        End If

        ' lblRangeName shows the image whose index equals the range number, so its image list
        ' follows the range order 0 to 4.
        lblRangeName.ImageIndex = pgw.bptargetRange

    End Sub

#End Region

End Class
