Option Strict On

Partial Public Class frmNpConfig
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region


    ''' <summary>
    ''' opentab comes from SetTab, so SetTab must run before the form loads. The distance caption
    ''' follows the localized unit. Label17 shows the 0 - 199.9 range that txtFatburn_Leave enforces
    ''' on the fat-burn box.
    ''' </summary>
    Private Sub frmNpConfig_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TabControl1.SelectedIndex = opentab

        ' Text Label Config Pedometer
        If libLocalize.GetDistanceType() = libLocalize.DISTANCE_TYPE.MILE Then
            lblDistanceName.Text = libLocalize.GetResourceString("NpOptionDistance1") & ":"
        Else
            lblDistanceName.Text = libLocalize.GetResourceString("NpOptionDistance2") & ":"
        End If
        Label17.Text = "(0 - " + String.Format("{0:##0.0}", 199.9) + ")"
    End Sub
    ''' <summary>
    ''' Enter and Shift+Enter move focus forwards and backwards through the target fields. Handled
    ''' suppresses the default key processing.
    ''' </summary>
    Private Sub txt_KeyDownobject(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSteps.KeyDown, txtBurnedFat.KeyDown, txtCalories.KeyDown, txtWalkingTime.KeyDown, txtAerobicSteps.KeyDown
        If e.KeyCode = Keys.Enter Then
            Dim FORWARD_DIRECTION As Boolean = Not (e.Modifiers = Keys.Shift)
            Me.SelectNextControl(Me.ActiveControl, FORWARD_DIRECTION, True, True, True)

            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Only typed digits and Backspace are let through; every other character is dropped by marking
    ''' it handled. The Leave handlers below still parse and clamp whatever text ends up in the box.
    ''' </summary>
    Private Sub TextBox_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSteps.KeyPress, txtCalories.KeyPress, txtWalkingTime.KeyPress, txtAerobicSteps.KeyPress
        If (e.KeyChar < "0"c Or e.KeyChar > "9"c) And e.KeyChar <> ChrW(Keys.Back) Then
            e.Handled = True
        End If
    End Sub
    Private Sub TextBox_KeyPressFatBurned(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtBurnedFat.KeyPress
        ' The fat-burn box also accepts the first character of the locale's decimal separator, so
        ' a value such as 12.5 or 12,5 can be typed.
        If (e.KeyChar < "0"c Or e.KeyChar > "9"c) And e.KeyChar <> ChrW(Keys.Back) And e.KeyChar <> libLocalize.GetPointSep()(0) Then
            e.Handled = True
        End If
    End Sub
    Public Sub SetTab(ByVal tab As Integer)
        opentab = tab
    End Sub
    ''' <summary>
    ''' Loads this user's stored settings by user_id and copies them into the controls. Fat burn is
    ''' stored in tenths and distance in hundredths, so a stored 125 shows as "12.5" and 350 shows
    ''' as "3.50". A start_range, start_graph or start_dayweek outside its listed cases leaves that
    ''' group with no button checked.
    ''' </summary>
    Public Sub SetUser(ByVal udata As libDefine.sUserData)
        sel_user_data = udata
        sel_user_conf.user_id = sel_user_data.user_id
        GetUserConf(sel_user_conf)

        txtSteps.Text = CStr(sel_user_conf.target_walk)
        txtAerobicSteps.Text = CStr(sel_user_conf.target_swalk)
        txtWalkingTime.Text = CStr(sel_user_conf.target_swalk_time)
        txtCalories.Text = CStr(sel_user_conf.target_calory)
        txtBurnedFat.Text = String.Format("{0,3:###0.0}", sel_user_conf.target_fatburn / 10)
        lblDistance.Text = String.Format("{0,3:###0.00}", sel_user_conf.target_distance / 100)
        Select Case sel_user_conf.start_range
            Case 0
                radioRange1.Checked = True
            Case 1
                radioRange2.Checked = True
            Case 2
                radioRange3.Checked = True
            Case 3
                radioRange4.Checked = True
            Case 4
                radioRange5.Checked = True
            Case 5
                radioRange6.Checked = True
        End Select
        Select Case sel_user_conf.start_graph
            Case 0
                radioGraph1.Checked = True
            Case 1
                radioGraph2.Checked = True
            Case 2
                radioGraph3.Checked = True
            Case 3
                radioGraph4.Checked = True
            Case 4
                radioGraph5.Checked = True
            Case 5
                radioGraph6.Checked = True
        End Select
        Select Case sel_user_conf.start_dayweek
            Case 0
                radioWeek1.Checked = True
            Case 1
                radioWeek2.Checked = True
            Case 2
                radioWeek3.Checked = True
            Case 3
                radioWeek4.Checked = True
            Case 4
                radioWeek5.Checked = True
            Case 5
                radioWeek6.Checked = True
            Case 6
                radioWeek7.Checked = True
        End Select
        ' Enables or disables the graph group to match the stored range, because setting Checked
        ' above may not have raised the handler with the final state.
        GrpGraphSettingEnable(sel_user_conf.start_range)
    End Sub
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Saves to the database before closing, so OK always means the update has already run.
        UpDateNpConfig()

        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Normalizes total steps to 0-99999 and keeps aerobic steps no larger than total steps. For
    ''' example, with steps 8000 and aerobic 9000, aerobic becomes 8000; with steps 0, aerobic
    ''' becomes 0.
    ''' </summary>
    Private Sub txtWalk_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSteps.Leave
        'zero - 99999
        txtSteps.Text = CStr(StringToInt(txtSteps.Text))
        Dim CountBase As Decimal = Decimal.ToInt32(CDec(NumberLimit(txtSteps.Text, 0, 99999)))
        Dim CountMin As Decimal = Decimal.ToInt32(CDec(NumberLimit(txtAerobicSteps.Text, 0, 99999)))

        If CountMin <> 0 Then
            CountMin = Decimal.ToInt32(CDec(NumberLimit(txtAerobicSteps.Text, 0, 99999)))
        End If
        If CountBase = 0 Then
            CountMin = 0
        ElseIf CountBase < CountMin Then
            CountMin = CountBase
        End If
        '------------------------------------To Calculate Distance
        If sel_user_conf.Stride <> 0 Then
            Dim DistanceDoc As Decimal = CDec(CDbl(CountBase) * sel_user_conf.Stride)

            If libLocalize.GetDistanceType() = libLocalize.DISTANCE_TYPE.MILE Then
                lblDistance.Text = String.Format("{0:##0.00}", CDec(DistanceDoc / 633600))
            Else 'km
                lblDistance.Text = String.Format("{0:##0.00}", CDec(DistanceDoc / 1000000))
            End If
        End If
        txtSteps.Text = CStr(CountBase)
        txtAerobicSteps.Text = CStr(CountMin)
    End Sub
    ''' <summary>
    ''' Applies the same 0-99999 clamp and aerobic-not-above-total rule, but rewrites only the
    ''' aerobic box. Total steps and distance are left as they are.
    ''' </summary>
    Private Sub txtSWalk_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAerobicSteps.Leave
        'zero - 99999
        txtAerobicSteps.Text = CStr(StringToInt(txtAerobicSteps.Text))
        Dim CountBase As Decimal = Decimal.ToInt32(CDec(NumberLimit(txtSteps.Text, 0, 99999)))
        Dim CountMin As Decimal = Decimal.ToInt32(CDec(NumberLimit(txtAerobicSteps.Text, 0, 99999)))

        If CountMin <> 0 Then
            CountMin = Decimal.ToInt32(CDec(NumberLimit(txtAerobicSteps.Text, 0, 99999)))
        End If
        If CountBase = 0 Then
            CountMin = 0
        ElseIf CountBase < CountMin Then
            CountMin = CountBase
        End If
        txtAerobicSteps.Text = CStr(CountMin)
    End Sub
    ''' <summary>
    ''' Walking time is kept between 0 and 1440. Text that StringToInt reads as zero is reset
    ''' directly to "0".
    ''' </summary>
    Private Sub txtSWalkTime_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtWalkingTime.Leave
        'zero - 24hours(1440minites)
        If StringToInt(txtWalkingTime.Text) = 0 Then
            txtWalkingTime.Text = "0"
        Else
            txtWalkingTime.Text = CStr(Decimal.ToInt32(CDec(NumberLimit(txtWalkingTime.Text, 0, 1440))))
        End If
    End Sub

    Private Sub txtCalory_Leaved(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCalories.Leave
        'zero - 99999
        txtCalories.Text = CStr(Decimal.ToInt32(CDec(NumberLimit(txtCalories.Text, 0, 99999))))
    End Sub
    ''' <summary>
    ''' Clamps to 0-199.9 and formats to one decimal place, so "250" becomes "199.9". The
    ''' one-decimal value is what UpDateNpConfig later multiplies by 10.
    ''' </summary>
    Private Sub txtFatburn_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBurnedFat.Leave
        txtBurnedFat.Text = String.Format("{0:##0.0}", NumberLimit(txtBurnedFat.Text, 0, 199.9D))
    End Sub

    ''' <summary>
    ''' Every range button raises this when it changes, whether it is being checked or unchecked.
    ''' The loop looks for the button that is currently checked and maps its name to index 0-5,
    ''' falling back to 0 if no match is found. The loop requires every control in grpPageStartup to
    ''' be a RadioButton.
    ''' </summary>
    Private Sub radioRange1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radioRange1.CheckedChanged, radioRange2.CheckedChanged, radioRange3.CheckedChanged, radioRange4.CheckedChanged, radioRange5.CheckedChanged, radioRange6.CheckedChanged
        Dim i As Integer = 0
        For Each ra As RadioButton In grpPageStartup.Controls
            If ra.Checked Then
                Dim rname As String = ra.Name
                If rname = "radioRange1" Then
                    i = 0
                    Exit For
                ElseIf rname = "radioRange2" Then
                    i = 1
                    Exit For
                ElseIf rname = "radioRange3" Then
                    i = 2
                    Exit For
                ElseIf rname = "radioRange4" Then
                    i = 3
                    Exit For
                ElseIf rname = "radioRange5" Then
                    i = 4
                    Exit For
                ElseIf rname = "radioRange6" Then
                    i = 5
                    Exit For
                Else
                    Exit For
                End If
            End If
        Next

        GrpGraphSettingEnable(i)
    End Sub
    Private Sub GrpGraphSettingEnable(ByVal no As Integer)
        ' Range indexes 0 and 4 disable the graph-type choice; every other index enables it.
        If no = 0 Or no = 4 Then
            grpGraphStartup.Enabled = False
        Else
            grpGraphStartup.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Reads the checked button in each of the three groups as an index, with 0 when none is
    ''' checked, and writes all the targets for this user in one UPDATE. Distance is multiplied by
    ''' 100 and fat burn by 10, which reverses the scaling in SetUser: "12.5" is stored as 125. The
    ''' graph type is saved even when its group is disabled.
    ''' </summary>
    Private Sub UpDateNpConfig()
        Dim grp As Integer = 0
        Dim type As Integer = 0
        Dim dayweek As Integer = 0

        For Each ra As RadioButton In grpPageStartup.Controls
            If ra.Checked Then
                Select Case ra.Name
                    Case "radioRange1"
                        grp = 0
                        Exit For
                    Case "radioRange2"
                        grp = 1
                        Exit For
                    Case "radioRange3"
                        grp = 2
                        Exit For
                    Case "radioRange4"
                        grp = 3
                        Exit For
                    Case "radioRange5"
                        grp = 4
                        Exit For
                    Case "radioRange6"
                        grp = 5
                        Exit For
                    Case Else
                        Exit For
                End Select
            End If
        Next
        For Each ra As RadioButton In grpGraphStartup.Controls
            If ra.Checked Then
                Select Case ra.Name
                    Case "radioGraph1"
                        type = 0
                        Exit For
                    Case "radioGraph2"
                        type = 1
                        Exit For
                    Case "radioGraph3"
                        type = 2
                        Exit For
                    Case "radioGraph4"
                        type = 3
                        Exit For
                    Case "radioGraph5"
                        type = 4
                        Exit For
                    Case "radioGraph6"
                        type = 5
                        Exit For
                    Case Else
                        Exit For
                End Select
            End If
        Next

        For Each ra As RadioButton In grpWeek.Controls
            If ra.Checked Then
                Select Case ra.Name
                    Case "radioWeek1"
                        dayweek = 0
                        Exit For
                    Case "radioWeek2"
                        dayweek = 1
                        Exit For
                    Case "radioWeek3"
                        dayweek = 2
                        Exit For
                    Case "radioWeek4"
                        dayweek = 3
                        Exit For
                    Case "radioWeek5"
                        dayweek = 4
                        Exit For
                    Case "radioWeek6"
                        dayweek = 5
                        Exit For
                    Case "radioWeek7"
                        dayweek = 6
                        Exit For
                    Case Else
                        Exit For
                End Select
            End If
        Next

        ' Save data
        Dim sql As String = "update PersonalConfNP Set " + _
                            " TARGET_NS = " & CStr(StringToInt(txtSteps.Text)) & _
                            ",TARGET_SNS = " & CStr(StringToInt(txtAerobicSteps.Text)) & _
                            ",TARGET_TNS = " & CStr(StringToInt(txtWalkingTime.Text)) & _
                            ",TARGET_CNS = " & CStr(StringToInt(txtCalories.Text)) & _
                            ",TARGET_DISTANCE = " & CStr(CLng(CDbl(lblDistance.Text) * 100)) & _
                            ",TARGET_FATBURN = " & CStr(CLng(CDbl(txtBurnedFat.Text) * 10)) & _
                            ",PED_START_PERIOD = " & CStr(grp) & _
                            ",PED_START_TYPE = " & CStr(type) & _
                            ",PED_START_DAYWEEK = " & CStr(dayweek) & _
                            " where USER_ID = " & CStr(sel_user_data.user_id)
        'Save to DB
        Db.openDB()
        ' The connection is opened just before the statement runs and closed right after, so no
        ' connection stays open between saves.
        Db.execute(sql)
        Db.closeDB()
    End Sub

End Class
