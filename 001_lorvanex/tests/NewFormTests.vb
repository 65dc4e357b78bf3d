' The forms that the first commit creates and shows but no file held, each driven through its own
' handlers on the program's database (TestUsers), and frmBpListData's code piece.
Public Class NewFormTests

    Public Sub New()
        TestUsers.FreshDb()
    End Sub

    ' Raises a control's Click as a mouse click would (Labels have no PerformClick).
    Friend Shared Sub ClickOn(ByVal c As System.Windows.Forms.Control)
        GetType(System.Windows.Forms.Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, New Object() {EventArgs.Empty})
    End Sub

    Private Shared Function Bp(ByVal d As String, ByVal t As String, ByVal sys As Integer, ByVal dia As Integer, ByVal pulse As Integer) As sBpData
        Dim b As sBpData
        b.bp_date = d : b.bp_time = t : b.sys = sys : b.dia = dia : b.pulse = pulse
        Return b
    End Function

    ' A user, made the one modBpDB works on, with two readings on 2024/03/05, one at
    ' 02:30 on 2024/03/06 (which belongs to the 5th) and one in April.
    Private Shared Function BpUser() As Integer
        Dim udata As New libDefine.sUserData
        udata.user_id = TestUsers.NewUser("forms")
        modBpDB.BpGetUserConf(udata)
        modBpDB.BpRegistData(Bp("2024/03/05", "08:00:00", 120, 80, 70))
        modBpDB.BpRegistData(Bp("2024/03/05", "21:00:00", 134, 86, 72))
        modBpDB.BpRegistData(Bp("2024/03/06", "02:30:00", 128, 82, 64))
        modBpDB.BpRegistData(Bp("2024/04/01", "08:00:00", 150, 95, 80))
        Return udata.user_id
    End Function

    <Fact>
    Public Sub UserOptionSavesTheListSettings()
        Dim db As New libDB
        db.openDB()
        db.execute("insert into ConfigTbl (CONFIG_ID) values (1)")
        db.closeDB()
        appConf.user_set_name1 = "Name" : appConf.user_sort1 = 0 : appConf.user_sort2 = 1

        Dim frm As New frmUserOption
        frm.SetTab(1)
        frm.Show()
        Assert.Equal(1, frm.TabControl1.SelectedIndex)
        Assert.Equal("Name (descending)", frm.cmbSort1.Items(5))
        frm.txtSetName2.Text = "Doctor's ward"
        frm.cmbSort1.SelectedIndex = 5
        frm.cmbSort2.SelectedIndex = 2
        frm.chkListView.Checked = False
        frm.btnOK.PerformClick()

        Assert.Equal(System.Windows.Forms.DialogResult.OK, frm.DialogResult)
        Assert.Equal(5, appConf.user_sort1)
        frm.Dispose()
        db.openDB()
        Dim r As Object = db.query("select * from ConfigTbl where CONFIG_ID = ?", 1)
        db.nextDB(r)
        Assert.Equal("Doctor's ward|5|2|1", db.result(r, "USER_SET_NAME2") & "|" & db.result(r, "USER_SORT1") & "|" & db.result(r, "USER_SORT2") & "|" & db.result(r, "USER_LIST_VIEW"))
        db.nextDB(r)
        db.closeDB()
    End Sub

    <Fact>
    Public Sub BpConfigWritesEveryPage()
        BpUser()
        Dim conf As New sBpUserConf
        Dim name As String = "", birth As String = "", height As String = "", weight As String = ""

        Environment.SetEnvironmentVariable("FENDARA_DEVICE", "")
        Dim frm As New frmBpConfig
        frm.SetTab(2, 0)
        frm.Show()
        Assert.Equal(2, frm.TabControl1.SelectedIndex)
        frm.txtMeGap.Text = "15"
        frm.txtTargetSys.Text = "135"
        frm.txtTargetDia.Text = ""
        frm.txtBirth.Text = "1960"
        frm.txtHeight.Text = "170"
        frm.cmbModel.Text = "HEM-T"
        frm.cmbUserType.SelectedIndex = 1
        frm.chkDialogView.Checked = True
        frm.btnOK.PerformClick()

        modBpDB.BpGetConf(conf)
        Assert.Equal("15 135 -1 HEM-T 1 1", String.Join(" ", conf.me_gap, conf.max_sys, conf.max_dia, conf.bp_type, conf.user_kbn, conf.model_select_view_flg))
        frm.Dispose()
        modBpDB.BpGetPersonalInfoTabSetValue(name, birth, height, weight)
        Assert.Equal("1960 170 0", String.Join(" ", birth, height, weight))
    End Sub

    <Fact>
    Public Sub BpListDataShowsTheDayAndSavesItsComment()
        BpUser()
        modBpDefine.BpSerchDate = #3/5/2024#
        modBpDefine.BpSerchRangeFlg = 0
        Dim frm As New frmBpListData
        frm.Show()
        Assert.Equal(3, CType(frm.bpDataList.DataSource, DataView).Count)
        Assert.False(frm.PanelList.Visible)
        frm.txtComment.Text = "Walked 'far'"
        ClickOn(frm.lblSave)
        frm.Close()
        Assert.Equal(System.Windows.Forms.DialogResult.OK, frm.DialogResult)

        Using frm2 As New frmBpListData
            frm2.Show()
            Assert.Equal("Walked 'far'", frm2.txtComment.Text)
            ' An emptied comment is deleted.
            frm2.txtComment.Text = ""
            ClickOn(frm2.lblSave)
        End Using
        Dim txt As String = "", flg As Integer
        modBpDB.BpGetIchiranComment(txt, flg)
        Assert.Equal(0, flg)
    End Sub

    <Fact>
    Public Sub BpListDataShowsTheMonthStatistics()
        BpUser()
        modBpDefine.BpSerchDate = #3/20/2024#
        modBpDefine.BpSerchRangeFlg = 2
        Dim frm As New frmBpListData
        frm.Show()
        Assert.Equal(3, CType(frm.bpDataList.DataSource, DataView).Count)
        Assert.True(frm.PanelList.Visible)
        Assert.Equal("134 120", frm.lbl_List_SYS_A_Max.Text & " " & frm.lbl_List_SYS_A_Min.Text)
        Assert.Equal("120", frm.lbl_List_SYS_M_Max.Text)
        Assert.Equal("", frm.lbl_List_SYS_D_Max.Text)
        frm.Close()
    End Sub

    <Fact>
    Public Sub VersionShowsTheCopyright()
        Dim frm As New frmVersion
        frm.Show()
        Assert.Equal(VerCopyright, frm.lblCopyright.Text)
        frm.Close()
    End Sub

    ' A device file for the stand-in of fendaRa.dll (stubs/fendaRa.c), made the connected device.
    Private Shared Sub Device(ByVal ParamArray lines() As String)
        Dim f As String = Path.GetTempFileName()
        File.WriteAllLines(f, lines)
        Environment.SetEnvironmentVariable("FENDARA_DEVICE", f)
    End Sub

    <Fact>
    Public Sub BpDownloadDialogsStoreTheUsersReadings()
        Dim udata As New libDefine.sUserData
        udata.user_id = TestUsers.NewUser("download")
        udata.view_graph = 1
        modBpDB.BpGetUserConf(udata)
        Device("type bp", "name TESTBP", "id T1", "serial S1", "bp 2024/05/01 07:00:00 121 79 60 1 0", _
               "bp 2024/05/01 20:00:00 133 88 66 2 0", "bp 2024/05/02 07:00:00 140 90 70 3 1")

        Dim wait As New frmBpConnectWait
        wait.SetUser(udata)
        Assert.Equal(System.Windows.Forms.DialogResult.OK, wait.ShowDialog())
        fendaRa.Occ_Init(0)
        fendaRa.Occ_SetConnectDeviceName("TESTBP")
        Assert.Equal(0, fendaRa.Occ_OpenDevice())
        Dim prg As New frmProgressBp
        prg.BpSetUserkbn(0)
        Assert.Equal(System.Windows.Forms.DialogResult.OK, prg.ShowDialog())
        Assert.Equal(2, fendaRa.Occ_GetDataCnt())
        modBpDB.GetBpModelInfo("TESTBP", "T1", BpModelInfo)
        Assert.Equal(System.Windows.Forms.DialogResult.OK, New frmWaitingProc().ShowDialog())
        fendaRa.Occ_End()

        Dim db As New libDB
        db.openDB()
        Assert.Equal(2, db.get_count("SELECT * FROM BPData WHERE USER_ID = ?", udata.user_id))
        db.closeDB()
    End Sub

    <Fact>
    Public Sub BpDownloadReportsTheClockError()
        Device("type bp", "name TESTBP", "id T1", "error 14", "bp 2024/05/01 07:00:00 121 79 60 1 0")
        fendaRa.Occ_Init(0)
        Assert.Equal(0, fendaRa.Occ_OpenDevice())
        Dim prg As New frmProgressBp
        Assert.Equal(System.Windows.Forms.DialogResult.Abort, prg.ShowDialog())
        Assert.Equal(14, prg.GetErrNo())
        fendaRa.Occ_End()
    End Sub

    <Fact>
    Public Sub NpDownloadStoresTheWalkingDays()
        Dim conf As New sNPUserConf
        conf.user_id = TestUsers.NewUser("np download")
        GetUserConf(conf)
        Device("type np", "name TESTNP", "id N1", "day 2024/05/01 8000 3000 30 250 520 150 1", "day 2024/05/02 6000 2000 20 200 400 120 2")
        fendaRa.Occ_Init(1)
        Assert.Equal(0, fendaRa.Occ_OpenDevice())
        Assert.Equal(System.Windows.Forms.DialogResult.OK, New frmProgressNp().ShowDialog())
        fendaRa.Occ_End()

        Dim db As New libDB
        db.openDB()
        Assert.Equal(2, db.get_count("SELECT * FROM NPData WHERE USER_ID = ? AND TOTAL_NS > 5000", conf.user_id))
        db.closeDB()
    End Sub

End Class
