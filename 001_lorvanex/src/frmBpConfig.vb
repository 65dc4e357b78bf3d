''' <summary>
''' The blood-pressure settings of the user modBpDB works on (BpGetUserConf): page 0 the
''' morning/evening difference alert and the target pressures, page 1 the personal data, page 2
''' the monitor model, the user slot on the monitor and whether this page opens before each
''' download. OK writes every page through modBpDB and returns OK.
''' </summary>
Public Class frmBpConfig

    Private conf As sBpUserConf

    ''' <summary>
    ''' tab picks the page; the pages have no sub-pages, so subTab changes nothing.
    ''' </summary>
    Public Sub SetTab(ByVal tab As Integer, Optional ByVal subTab As Integer = 0)
        TabControl1.SelectedIndex = tab
    End Sub

    Private Sub form_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim name As String = ""
        Dim birth As String = ""
        Dim height As String = ""
        Dim weight As String = ""
        Dim device As String

        btnCancel.Text = GetResourceString("BiCancelTitle")
        Call modBpDB.BpGetConf(conf)
        ' Negative values mean no alert and no target line; they show as empty boxes.
        If conf.me_gap >= 0 Then
            txtMeGap.Text = CStr(conf.me_gap)
        End If
        If conf.max_sys >= 0 Then
            txtTargetSys.Text = CStr(conf.max_sys)
        End If
        If conf.max_dia >= 0 Then
            txtTargetDia.Text = CStr(conf.max_dia)
        End If

        Call modBpDB.BpGetPersonalInfoTabSetValue(name, birth, height, weight)
        txtName.Text = name
        txtBirth.Text = birth
        txtHeight.Text = height
        txtWeight.Text = weight

        ' The models offered are the stored one and the one connected now; another can be typed.
        If conf.bp_type <> "" Then
            cmbModel.Items.Add(conf.bp_type)
        End If
        device = GetFirstDevice()
        If device <> "" And device <> conf.bp_type Then
            cmbModel.Items.Add(device)
        End If
        If conf.bp_type = "" Then
            cmbModel.Text = device
        Else
            cmbModel.Text = conf.bp_type
        End If
        ' Slot 2 of a two-user model means no user chosen yet (frmGraphMain.DataDownload).
        If conf.user_kbn = 1 Then
            cmbUserType.SelectedIndex = 1
        Else
            cmbUserType.SelectedIndex = 0
        End If
        chkDialogView.Checked = (conf.model_select_view_flg = 1)
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim typeid As String = conf.bp_type_id
        Dim flg As Integer = 0

        Call modBpDB.BpSetMESaTargetValue(TargetValue(txtMeGap.Text))
        Call modBpDB.BpSetTargetValue(TargetValue(txtTargetSys.Text), TargetValue(txtTargetDia.Text))
        Call modBpDB.BpSetPersonalInfoTabSetValue(txtName.Text, CInt(NumberLimit(txtBirth.Text, 0, 9999)), _
                                                  CInt(NumberLimit(txtHeight.Text, 0, 999)), CInt(NumberLimit(txtWeight.Text, 0, 999)))
        ' The id the last download stored belongs to the stored model only.
        If cmbModel.Text <> conf.bp_type Then
            typeid = ""
        End If
        If chkDialogView.Checked Then
            flg = 1
        End If
        Call modBpDB.BpSetTypeSelectTabSetValue(cmbModel.Text, typeid, flg, cmbUserType.SelectedIndex)

        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' An empty box stores -1 (not set); anything else is clamped to 0-300 mmHg.
    ''' </summary>
    Private Function TargetValue(ByVal text As String) As Single
        If Trim(text) = "" Then
            Return -1
        End If
        Return NumberLimit(text, 0, 300)
    End Function

End Class
