' The forms that the first commit creates and shows but no file held, each driven through its own
' handlers on the program's database (TestUsers), and frmBpListData's code piece.
Public Class NewFormTests

    Public Sub New()
        ' Each test starts on a fresh database.
        TestUsers.FreshDb()
    End Sub

    ' Raises a control's Click as a mouse click would (Labels have no PerformClick).
    Friend Shared Sub ClickOn(ByVal c As System.Windows.Forms.Control)
        ' The protected OnClick is invoked through reflection, since it cannot be called from
        ' outside the control.
        GetType(System.Windows.Forms.Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, New Object() {EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' Only the date, time and three values are set; every other field keeps its default.
    ''' </summary>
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
        ' This call makes the new user the one the following BpRegistData calls store readings
        ' for.
        modBpDB.BpGetUserConf(udata)
        modBpDB.BpRegistData(Bp("2024/03/05", "08:00:00", 120, 80, 70))
        modBpDB.BpRegistData(Bp("2024/03/05", "21:00:00", 134, 86, 72))
        modBpDB.BpRegistData(Bp("2024/03/06", "02:30:00", 128, 82, 64))
        modBpDB.BpRegistData(Bp("2024/04/01", "08:00:00", 150, 95, 80))
        Return udata.user_id
    End Function

    <Fact>
    Public Sub BpConfigWritesEveryPage()
        BpUser()
        Dim conf As New sBpUserConf
        Dim name As String = "", birth As String = "", height As String = "", weight As String = ""

        ' Cleared so that no device file from another test is visible while the settings form
        ' works.
        Environment.SetEnvironmentVariable("FENDARA_DEVICE", "")
        Dim frm As New frmBpConfig
        ' Opens on the third tab, which the assertion below checks.
        frm.SetTab(2, 0)
        frm.Show()
        Assert.Equal(2, frm.TabControl1.SelectedIndex)
        frm.txtMeGap.Text = "15"
        frm.txtTargetSys.Text = "135"
        ' An empty diastolic target is stored as -1.
        frm.txtTargetDia.Text = ""
        frm.txtBirth.Text = "1960"
        frm.txtHeight.Text = "170"
        frm.cmbModel.Text = "BPM-20"
        frm.cmbUserType.SelectedIndex = 1
        frm.chkDialogView.Checked = True
        frm.btnOK.PerformClick()

        modBpDB.BpGetConf(conf)
        Assert.Equal("15 135 -1 BPM-20 1 1", String.Join(" ", conf.me_gap, conf.max_sys, conf.max_dia, conf.bp_type, conf.user_kbn, conf.model_select_view_flg))
        frm.Dispose()
        modBpDB.BpGetPersonalInfoTabSetValue(name, birth, height, weight)
        ' A weight never entered reads back as 0.
        Assert.Equal("1960 170 0", String.Join(" ", birth, height, weight))
    End Sub

    <Fact>
    Public Sub BpListDataShowsTheDayAndSavesItsComment()
        BpUser()
        ' Range flag 0 lists one day. The 5th has three rows: 08:00, 21:00 and the 02:30 reading
        ' on the 6th.
        modBpDefine.BpSerchDate = #3/5/2024#
        modBpDefine.BpSerchRangeFlg = 0
        Dim frm As New frmBpListData
        frm.Show()
        Assert.Equal(3, CType(frm.bpDataList.DataSource, DataView).Count)
        Assert.False(frm.PanelList.Visible)
        ' The quotes in the comment must survive the save and come back unchanged.
        frm.txtComment.Text = "Walked 'far'"
        ClickOn(frm.lblSave)
        frm.Close()
        Assert.Equal(System.Windows.Forms.DialogResult.OK, frm.DialogResult)

        Dim frm2 As New frmBpListData
        frm2.Show()
        Assert.Equal("Walked 'far'", frm2.txtComment.Text)
        ' An emptied comment is deleted.
        frm2.txtComment.Text = ""
        ClickOn(frm2.lblSave)
        frm2.Dispose()
        Dim txt As String = "", flg As Integer
        modBpDB.BpGetIchiranComment(txt, flg)
        ' Flag 0 means no comment is stored for the day any more.
        Assert.Equal(0, flg)
    End Sub

    <Fact>
    Public Sub BpListDataShowsTheMonthStatistics()
        BpUser()
        modBpDefine.BpSerchDate = #3/20/2024#
        ' Range flag 2 lists the month around the 20th, that is the three March readings but not
        ' April's.
        modBpDefine.BpSerchRangeFlg = 2
        Dim frm As New frmBpListData
        frm.Show()
        Assert.Equal(3, CType(frm.bpDataList.DataSource, DataView).Count)
        Assert.True(frm.PanelList.Visible)
        ' The systolic maximum and minimum over the month are 134 and 120, the morning maximum is
        ' 120, and the D maximum stays empty.
        Assert.Equal("134 120", frm.lbl_List_SYS_A_Max.Text & " " & frm.lbl_List_SYS_A_Min.Text)
        Assert.Equal("120", frm.lbl_List_SYS_M_Max.Text)
        Assert.Equal("", frm.lbl_List_SYS_D_Max.Text)
        frm.Close()
    End Sub

End Class
