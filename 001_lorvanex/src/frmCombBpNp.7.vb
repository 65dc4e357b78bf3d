Option Strict Off
Option Explicit On

Partial Public Class frmCombBpNp
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Call before the form loads; the BP and NP settings are read for this user.
    ''' </summary>
    Public Sub SetUser(ByVal udata As libDefine.sUserData)
        ' sel_user_data is what BiLoadConf later passes to BpGetUserConf; the NP record gets only
        ' user_id, so GetNpConfigData reads the step settings by that id alone.
        sel_user_data = udata
        npsel_user_data.user_id = sel_user_data.user_id
    End Sub

    ''' <summary>
    ''' Timer1 runs the tick that sets panelGraph's hand cursor and mouseX/mouseY, both of which
    ''' panelGraph_Click reads; panelGraph_Click also stops and restarts it around its message box.
    ''' </summary>
    Public Sub SetTimer(ByVal flg As Boolean)
        Timer1.Enabled = flg
    End Sub

    ''' <summary>
    ''' Stopping the timer is the only work done when the view ends.
    ''' </summary>
    Public Sub BPNP_END()
        SetTimer(False)
    End Sub

    ''' <summary>
    ''' The cast throws InvalidCastException if the form is hosted by anything but a frmGraphMain.
    ''' Example: the month range (BiGraphRangeFlg 1) selects menu row 2.
    ''' </summary>
    Public Sub MenuInit()
        ' メニューの行は週1・月2・年3 (frmGraphBPと同じく範囲+1)
        CType(ParentForm, frmGraphMain).MenuControl(BiGraphRangeFlg + 1, 0)
    End Sub

    Private Sub frmCombBpNp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Load does the full read and draw, so SetUser must be called first or everything is read
        ' for whatever sel_user_data already holds.
        Call ReLoadDataGraph()
    End Sub

    '============================================================================
    '	機能：血圧と歩数の利用者設定を読み込む
    '============================================================================
    Public Sub BiLoadConf()
        ' BpGetUserConf fills sel_user_data first; its user_id is then copied into bpuserconf so
        ' BpGetConf reads that user's BP settings. Swapping these lines would read with a stale
        ' id.
        Call modBpDB.BpGetUserConf(sel_user_data)
        bpuserconf.user_id = sel_user_data.user_id
        Call modBpDB.BpGetConf(bpuserconf)
        Call GetNpConfigData(npsel_user_data, walkListData)
    End Sub

    '============================================================================
    '	機能：設定とデータ範囲を読み直して、今の範囲のグラフを表示する
    '============================================================================
    Public Sub ReLoadDataGraph()
        ' Filled ByRef by NpGetAllDataCount and then copied into pgw.
        Dim npalldatacnt As Long

        Call BiLoadConf()
        ' InitPgWork sets up pgw, and the BP work area takes its starting date from pgw.curDate so
        ' both graphs begin on the same day.
        Call InitPgWork()
        bppgw.bpcurDate = pgw.curDate
        ' The BP date range is read before the base data, and both before DataRangeSynchro lines
        ' the BP and NP ranges up.
        Call modBpDB.BpGetDateRange(bppgw)
        Call modBpDB.BpGetBaseData(bppgw)

        Call modNpDB.GetDateRange(pgw)
        Call modNpDB.NpGetAllDataCount(npalldatacnt)
        pgw.npalldatacnt = npalldatacnt

        'BPとNPの範囲を合わせる
        Call DataRangeSynchro(bppgw, pgw)
        ' The year list needs bpdataStartDate and bpdataEndDate from the reads above, and must be
        ' filled before BiRefreshGraph selects the current year in ComboBox1.
        Call BiSetComboItems()

        Call BiRefreshGraph()
    End Sub

    ''' <summary>
    ''' The menus pass BpGraphRange values; this view has only the readings graph, so gtype is
    ''' always HENDO.
    ''' </summary>
    Public Sub changeGraph(ByVal grange As Integer, ByVal gtype As Integer)
        ' Choosing the range already shown does nothing: no reload and no menu update. gtype is
        ' not used.
        If grange <> BiGraphRangeFlg Then
            BiGraphRangeFlg = grange
            Call BiRefreshGraph()
            ' The menu is updated after the redraw so it matches the new range.
            Call MenuInit()
        End If
    End Sub

    '============================================================================
    '	機能：表示範囲のBPデータ(不整脈・朝夕の差・測定値)とNPデータを読み、再描画する
    '============================================================================
    Private Sub BiRefreshGraph()
        Dim wk_Date_s As Date
        Dim wk_Date_e As Date

        ' 読み込み順はfrmGraphBP.BpGetDataと同じ：各読み込みがbpgraphDataCntを決める
        Select Case BiGraphRangeFlg
            Case 0
                ' Each range runs the same three reads in the same order, each followed by the
                ' steps that turn its rows into per-column arrays and flags; only the module call
                ' and the span differ.
                modBpDB.BpGetWeekIrregularHeartbeatData(BpGraphType.HENDO, bppgw, biIrregularHeartgrpData)
                Call BiSetIHData()
                Call BiSetIHFlg()
                modBpDB.BpGetWeekMeBunpuData(BpGraphType.HENDO, bppgw, biMEAvegrpData)
                Call BiSetMEAveData()
                Call BiSetOverMEFlg()
                modBpDB.BpGetWeekHendoData(BpGraphType.HENDO, bppgw, bpgrpData)
                ' DayOfWeek is 0 on Sunday, so the week runs Sunday to Saturday: a Wednesday (3)
                ' steps back three days, and the end is six days later.
                wk_Date_s = bppgw.bpcurDate.AddDays(-bppgw.bpcurDate.DayOfWeek)
                wk_Date_e = wk_Date_s.AddDays(6)
            Case 1
                modBpDB.BpGetMonthIrregularHeartbeatData(BpGraphType.HENDO, bppgw, biIrregularHeartgrpData)
                Call BiSetIHData()
                Call BiSetIHFlg()
                modBpDB.BpGetMonthMEBunpuData(BpGraphType.HENDO, bppgw, biMEAvegrpData)
                Call BiSetMEAveData()
                Call BiSetOverMEFlg()
                modBpDB.BpGetMonthHendoData(BpGraphType.HENDO, bppgw, bpgrpData)
                wk_Date_s = New Date(bppgw.bpcurDate.Year, bppgw.bpcurDate.Month, 1)
                ' The last day is the first of the next month minus one day, so a 30-day month
                ' ends on 30 and a leap-year February on 29.
                wk_Date_e = wk_Date_s.AddMonths(1).AddDays(-1)
            Case 2
                modBpDB.BpGetYearIrregularHeartbeatData(BpGraphType.HENDO, bppgw, biIrregularHeartgrpData)
                Call BiSetIHData()
                Call BiSetIHFlg()
                modBpDB.BpGetYearMEBunpuData(BpGraphType.HENDO, bppgw, biMEAvegrpData)
                Call BiSetMEAveData()
                Call BiSetOverMEFlg()
                modBpDB.BpGetYearHendoData(BpGraphType.HENDO, bppgw, bpgrpData)
                wk_Date_s = New Date(bppgw.bpcurDate.Year, 1, 1)
                wk_Date_e = New Date(bppgw.bpcurDate.Year, 12, 31)
        End Select

        ' NPの範囲は日0・週1・月2・年3：BPの範囲の次の番号
        pgw.targetRange = BiGraphRangeFlg + 1
        ' The NP side gets the BP current date and the matching range number, so both graphs cover
        ' the same span.
        pgw.curDate = bppgw.bpcurDate
        Select Case BiGraphRangeFlg
            Case 0
                modNpDB.GetWeekData(pgw, walkListData, grpData)
            Case 1
                modNpDB.GetMonthData(pgw, walkListData, grpData)
            Case 2
                modNpDB.GetYearData(pgw, walkListData, grpData)
        End Select
        ' SetGraphData runs only after grpData has been loaded for the range.
        Call SetGraphData()
        ' クリックとカーソルの範囲：GetGraphRectはSetGraphConfの表示単位(dispMode 1)で決まる
        Call modNpGraph1.SetGraphConf(pgw, walkListData)
        ' targetRect is the area panelGraph_Click maps clicks onto, split into pgw.graphDataCnt
        ' columns.
        targetRect = modNpGraph1.GetGraphRect(pgw.targetRange)

        ' The image list holds one picture for each range 0 to 2.
        lblRangeName.ImageIndex = BiGraphRangeFlg
        Call BisetBtn()
        ' 年・月の選択を今の表示に合わせる。月を先に外すので、途中の選択では移動しない
        ComboBox2.SelectedIndex = -1
        ComboBox1.SelectedItem = bppgw.bpcurDate.Year
        ComboBox2.SelectedItem = bppgw.bpcurDate.Month
        ' The caption shows the first and last day of the range computed above, not the span of
        ' the data.
        lblMessage.Text = libLocalize.LocalDateFormat(wk_Date_s.ToString("yyyy/MM/dd"), "YMD") & " - " & _
                          libLocalize.LocalDateFormat(wk_Date_e.ToString("yyyy/MM/dd"), "YMD")
        Call BiDispIrregularHeartbeatLabel()
        ' Both panels repaint from the arrays just filled.
        panelGraph.Refresh()
        PictureBoxScale.Refresh()
    End Sub

    '============================================================================
    '	機能：前・次の範囲にデータがあるか (1:ある 0:ない)
    '============================================================================
    Public Function BiCheckPrevPoint() As Integer
        ' Returns 1 when the shown range starts after the range holding the first BP reading, so
        ' stepping back still reaches data.
        Dim ret As Integer = 0

        Select Case BiGraphRangeFlg
            Case 0
                ' Weeks are compared by their Sundays, so two days in the same week count as
                ' equal.
                If bppgw.bpcurDate.AddDays(-bppgw.bpcurDate.DayOfWeek) > bppgw.bpdataStartDate.AddDays(-bppgw.bpdataStartDate.DayOfWeek) Then
                    ret = 1
                End If
            Case 1
                ' Year*100+month orders months across years: December of one year, Y*100+12, is
                ' below January of the next, (Y+1)*100+1.
                If bppgw.bpcurDate.Year * 100 + bppgw.bpcurDate.Month > bppgw.bpdataStartDate.Year * 100 + bppgw.bpdataStartDate.Month Then
                    ret = 1
                End If
            Case 2
                If bppgw.bpcurDate.Year > bppgw.bpdataStartDate.Year Then
                    ret = 1
                End If
        End Select
        Return ret
    End Function

    ''' <summary>
    ''' Mirror of BiCheckPrevPoint against bpdataEndDate: 1 when a later range still holds data.
    ''' </summary>
    Public Function BiCheckNextPoint() As Integer
        Dim ret As Integer = 0

        Select Case BiGraphRangeFlg
            Case 0
                If bppgw.bpcurDate.AddDays(-bppgw.bpcurDate.DayOfWeek) < bppgw.bpdataEndDate.AddDays(-bppgw.bpdataEndDate.DayOfWeek) Then
                    ret = 1
                End If
            Case 1
                If bppgw.bpcurDate.Year * 100 + bppgw.bpcurDate.Month < bppgw.bpdataEndDate.Year * 100 + bppgw.bpdataEndDate.Month Then
                    ret = 1
                End If
            Case 2
                If bppgw.bpcurDate.Year < bppgw.bpdataEndDate.Year Then
                    ret = 1
                End If
        End Select
        Return ret
    End Function

    Public Sub BiMovePreviousPoint()
        If BiCheckPrevPoint() = 1 Then
            Select Case BiGraphRangeFlg
                Case 0
                    bppgw.bpcurDate = bppgw.bpcurDate.AddDays(-7)
                Case 1
                    ' AddMonths keeps the day where it exists and otherwise takes the month's last
                    ' day, so a 31 becomes 30, 29 or 28.
                    bppgw.bpcurDate = bppgw.bpcurDate.AddMonths(-1)
                Case 2
                    bppgw.bpcurDate = bppgw.bpcurDate.AddYears(-1)
            End Select
            ' The graph is redrawn first, then the parent's previous/next menu items are checked
            ' against the new current date.
            Call BiRefreshGraph()
            CType(ParentForm, frmGraphMain).MenuPreNextEnableCheck()
        End If
    End Sub

    Public Sub BiMoveNextPoint()
        If BiCheckNextPoint() = 1 Then
            Select Case BiGraphRangeFlg
                Case 0
                    bppgw.bpcurDate = bppgw.bpcurDate.AddDays(7)
                Case 1
                    bppgw.bpcurDate = bppgw.bpcurDate.AddMonths(1)
                Case 2
                    bppgw.bpcurDate = bppgw.bpcurDate.AddYears(1)
            End Select
            Call BiRefreshGraph()
            CType(ParentForm, frmGraphMain).MenuPreNextEnableCheck()
        End If
    End Sub

    Public Sub BiMoveLastestPoint()
        ' Jumps straight to the range holding the last reading, and only when that range is not
        ' already shown.
        If BiCheckNextPoint() = 1 Then
            bppgw.bpcurDate = bppgw.bpdataEndDate
            Call BiRefreshGraph()
            CType(ParentForm, frmGraphMain).MenuPreNextEnableCheck()
        End If
    End Sub

End Class
