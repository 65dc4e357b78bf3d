' Hosts three graph views (MDIChild1 to MDIChild3) as child forms inside GraphPanel1 and switches
' between them by number through SetMdiClient, which also stores that number in
' sel_user_data.view_graph. A pop-up panel opened by btnIcon6 offers the view choices and Close,
' and a timer hides it again when the left button is pressed outside it. Load sets the header
' labels and print objects, builds the views and shows the stored one. Close ends the NP and
' combined views, saves the current view and NP settings to the database and opens the
' user-management form. FormHaltFlg blocks most icon handlers during loading and modal work, and
' LastClick, set on MouseDown, lets Click handlers ignore right clicks.
Imports System.Data.OleDb
Imports System.Drawing.Color
Imports System.Runtime.InteropServices
Imports System.Drawing.Printing

Partial Public Class frmGraphMain
	Inherits System.Windows.Forms.Form

    ' PrintPage用変数

    Public Sub SetUser(ByVal udata As libDefine.sUserData)
        ' Load reads these fields for the header labels and the initial view, so the value must be
        ' in place before the form loads.
        sel_user_data = udata
    End Sub

    Public Sub BpSetUserConf(ByRef uconf As modBpDefine.sBpUserConf)
        bpuserconf = uconf
    End Sub

    Public Sub SetFormHaltFlg(ByVal flg As Boolean)
        ' While True, the hover, MouseDown and Click handlers that check it return at once; the
        ' Leave and MouseUp handlers do not check it.
        FormHaltFlg = flg
    End Sub
    Public Function CheckFormHaltFlg()
        Return FormHaltFlg
    End Function

    Private Sub frmGraphMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim ps As PaperSize

        ' Input is halted for the whole load and released only at its end.
        SetFormHaltFlg(True)
        ' SetMdiClient sets each of these to 1 when its view is first shown; DispAlreadyNp later
        ' decides whether the NP settings are saved on close.
        DispAlreadyBp = 0
        DispAlreadyNp = 0
        DispAlreadyBi = 0

        LastFolder = ""


        ' Language serial 3 gets a different title, app-icon image and menu text; the leading "&"
        ' makes the menu text's first letter an access key.
        If GetLanguageSerial() = 3 Then
            Me.Text = libLocalize.GetResourceString("AppTitle2")
            btnAppIcon3.ImageIndex = 8
            mnOpBp2.Text = "&" + libLocalize.GetResourceString("BpSetTabPage3Title2")
        Else
            Me.Text = libLocalize.GetResourceString("AppTitle")
        End If

        'Labelの親コントロールをpboxTopにする
        lblUserName.Parent = pboxTop
        ' With pboxTop as parent, each label's Location is measured from the picture box and the
        ' label is drawn inside it.
        lblMemo1.Parent = pboxTop
        lblMemo2.Parent = pboxTop
        lblUserName_Label.Parent = pboxTop
        lblMemo1_Label.Parent = pboxTop
        lblMemo2_Label.Parent = pboxTop

        '文字列を設定
        lblUserName_Label.Text = appConf.user_set_name1.Replace("&", "&&")
        ' Doubling "&" makes each label show a literal ampersand instead of treating it as a
        ' mnemonic prefix, e.g. "A&B" becomes "A&&B" and displays as "A&B".
        lblMemo1_Label.Text = appConf.user_set_name2.Replace("&", "&&")
        lblMemo2_Label.Text = appConf.user_set_name3.Replace("&", "&&")
        lblUserName.Text = sel_user_data.user_name.Replace("&", "&&")
        lblMemo1.Text = sel_user_data.memo1.Replace("&", "&&")
        lblMemo2.Text = sel_user_data.memo2.Replace("&", "&&")

        ' The document shares printerSetting with the print dialog later, and the PrintPage
        ' handler is attached once per form load.
        pageSetting = New PageSettings()
        printerSetting = New PrinterSettings()
        printDocument = New PrintDocument()
        printDocument.PrinterSettings = printerSetting
        AddHandler printDocument.PrintPage, AddressOf PrintDocument1_PrintPage

        Dim targetKind As PaperKind
        ' A print_size of 1 selects Letter; any other value selects A4.
        If CulInfo.print_size = 1 Then
            targetKind = PaperKind.Letter
        Else
            targetKind = PaperKind.A4
        End If

        ' The first matching paper size the printer reports is used; if none matches, the document
        ' keeps its default paper size.
        For Each ps In printDocument.PrinterSettings.PaperSizes
            If ps.Kind = targetKind Then
                printDocument.DefaultPageSettings.PaperSize = ps
                Exit For
            End If
        Next

        ' The page-setup dialog works on the same settings and document, so choices made there
        ' apply to the next print.
        PageSetupDialog1.PageSettings = pageSetting
        PageSetupDialog1.PrinterSettings = printerSetting
        PageSetupDialog1.Document = printDocument

        MdiSet()
        Me.Refresh()
        ' The views must exist before SetMdiClient, which calls Show, SetTimer and MenuInit on all
        ' of them.
        MakeClient()
        SetMdiClient(sel_user_data.view_graph)

        If GetLanguageSerial() = 3 Then
            btnAppIcon3.ImageIndex = 8
        End If

        SetFormHaltFlg(False)

        ' Restores a normal window state once loading is finished.
        Me.WindowState = FormWindowState.Normal

    End Sub

    Private Sub frmGraphMain_Close(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Closed

        ' 期間分析画面は閉じる
        MDIChild2.NP_END()
        ' The views are ended first, then the panel and its timer are stopped, the view settings
        ' saved, and the user-management form handed to addFormProcess.
        MDIChild3.BPNP_END()
        SetAppSelPanel(False)

        ' BP/NP期間略推移画面の構成要素をデータベースに更新


        Call SetEndViewGraph()

        Dim userMenu As New frmUserManagement
        userMenu.SetUser(sel_user_data)
        Call addFormProcess(userMenu)


    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim curPosx, curPosy As Integer
        ' Runs only while the selection panel is open; a held left button with both position
        ' checks returning False closes the panel, so a press on the panel or on btnIcon6 keeps it
        ' open.
        If System.Windows.Forms.Control.MouseButtons = MouseButtons.Left Then
            If GetControlMousePosition(panelAppSel, curPosx, curPosy) = False Then
                If GetControlMousePosition(btnIcon6, curPosx, curPosy) = False Then
                    SetAppSelPanel(False)
                End If
            End If
        End If

    End Sub

    Private Sub SetAppSelPanel(ByVal sw As Boolean)
        ' The panel and Timer1 are switched together, so the timer runs only while the panel is
        ' open.
        panelAppSel.Enabled = sw
        panelAppSel.Visible = sw
        If sw = True Then
            Timer1.Enabled = True
        Else
            Timer1.Enabled = False
        End If
    End Sub


    ''' <summary>
    ''' Mono draws no text in a label shorter than its font's line height (the views' date and
    ''' scale labels are sized for Windows), so such labels are made one line tall.
    ''' </summary>
    Private Sub FitLabelHeights(ByVal parent As Control)
        For Each c As Control In parent.Controls
            ' The recursion walks the whole control tree, reaching labels inside the child views;
            ' e.g. a label 12 pixels high with a 15-pixel font becomes 15 high.
            If TypeOf c Is Label AndAlso c.Height < c.Font.Height Then c.Height = c.Font.Height
            FitLabelHeights(c)
        Next
    End Sub

    Public Sub MakeClient()

        ' Each view gets the same user data and is made non-top-level, because a top-level form
        ' cannot be added to another control's Controls collection.
        MDIChild1 = New frmGraphBP
        MDIChild1.SetUser(sel_user_data)

        MDIChild2 = New frmGraphNP
        MDIChild2.SetUser(sel_user_data)

        MDIChild3 = New frmCombBpNp
        MDIChild3.SetUser(sel_user_data)

        MDIChild1.TopLevel = False
        GraphPanel1.Controls.Add(MDIChild1)
        MDIChild2.TopLevel = False
        GraphPanel1.Controls.Add(MDIChild2)
        MDIChild3.TopLevel = False
        GraphPanel1.Controls.Add(MDIChild3)
        FitLabelHeights(GraphPanel1)

        ' All three start hidden; SetMdiClient shows the selected one.
        MDIChild1.Hide()
        MDIChild2.Hide()
        MDIChild3.Hide()

    End Sub

    Public Sub SetMdiClient(ByVal grphNo As Integer)
        ' The number is stored before the checks, so a value other than 1, 2 or 3 is still saved
        ' but changes no view.
        sel_user_data.view_graph = grphNo
        If grphNo = 1 Then
            MDIChild = MDIChild1
            MDIChild1.Show()
            MDIChild2.Hide()
            MDIChild3.Hide()

            btnIcon1.ImageIndex = 0
            btnIcon1.Cursor = Cursors.Hand
            btnIcon3.ImageIndex = 0
            btnIcon3.Cursor = Cursors.Hand
            mnDownload.Enabled = True
            mnOption.Enabled = True
            ' Only the shown NP or combined view keeps its timer running; MDIChild1's timer is not
            ' touched here.
            MDIChild2.SetTimer(False)
            MDIChild3.SetTimer(False)
            MDIChild1.MenuInit()
            DispAlreadyBp = 1
        ElseIf grphNo = 2 Then
            MDIChild = MDIChild2
            MDIChild2.Show()
            MDIChild1.Hide()
            MDIChild3.Hide()

            btnIcon1.ImageIndex = 0
            btnIcon1.Cursor = Cursors.Hand
            btnIcon3.ImageIndex = 0
            btnIcon3.Cursor = Cursors.Hand
            mnDownload.Enabled = True
            mnOption.Enabled = True
            MDIChild2.SetTimer(True)
            MDIChild3.SetTimer(False)
            MDIChild2.MenuInit()
            DispAlreadyNp = 1
        ElseIf grphNo = 3 Then
            MDIChild = MDIChild3
            MDIChild3.Show()
            MDIChild1.Hide()
            MDIChild2.Hide()

            ' In the combined view both icons lose the hand cursor and the download and option
            ' menu items are disabled.
            btnIcon1.ImageIndex = 3
            btnIcon1.Cursor = Cursors.Default
            btnIcon3.ImageIndex = 3
            btnIcon3.Cursor = Cursors.Default

            mnDownload.Enabled = False
            mnOption.Enabled = False

            MDIChild2.SetTimer(False)
            MDIChild3.SetTimer(True)
            MDIChild3.MenuInit()
            Me.Refresh()
            MDIChild3.Refresh()
            ' A DispAlreadyBi of 2 makes the combined view reload its data before the flag is set
            ' back to 1.
            If DispAlreadyBi = 2 Then
                MDIChild3.ReLoadDataGraph()
            End If
            DispAlreadyBi = 1
        End If
    End Sub

    Public Shared Function GetMdiClient(ByVal f As Form) As MdiClient
        'MdiClientをすべて探す
        For Each c As Control In f.Controls
            If TypeOf c Is MdiClient Then
                'MdiClientならば、返す
                Return DirectCast(c, MdiClient)
            End If
        Next

        Return Nothing
    End Function

    Private Sub MdiSet()
        'MdiClientを探す
        Dim mdi As MdiClient = GetMdiClient(Me)
        ' If no MdiClient exists nothing is changed.
        If Not mdi Is Nothing Then
            'MdiClientの背景色を変える
            mdi.BackColor = Me.BackColor
            '必要ならば再描画
            mdi.Invalidate()
        End If
    End Sub

    Public Sub MdiClientClose()
    End Sub

    Private Sub btnIcon_Enter(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles btnIcon1.MouseHover, btnIcon2.MouseHover, _
    btnIcon3.MouseHover, btnIcon4.MouseHover, btnIcon6.MouseHover, _
    btnIcon5.MouseHover
        ' The image is left alone while it shows DISABLE or MOUSE_DOWN, so a held button keeps its
        ' pressed look; sender is Object, so ImageIndex is resolved at run time.
        If CheckFormHaltFlg() = True Then
            Exit Sub
        End If
        If sender.ImageIndex <> libDefine.ICON_TYPE.DISABLE Then
            If sender.ImageIndex <> libDefine.ICON_TYPE.MOUSE_DOWN Then
                sender.ImageIndex = libDefine.ICON_TYPE.MOUSE_OVER
            End If
        End If
    End Sub

    Private Sub btnIcon_Leave(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles btnIcon1.MouseLeave, btnIcon2.MouseLeave, _
    btnIcon3.MouseLeave, btnIcon4.MouseLeave, btnIcon6.MouseLeave, _
    btnIcon5.MouseLeave
        ' Every icon except a disabled one returns to NORMAL, even while input is halted.
        If sender.ImageIndex <> libDefine.ICON_TYPE.DISABLE Then
            sender.ImageIndex = libDefine.ICON_TYPE.NORMAL
        End If
    End Sub

    Private Sub btnIcon_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
   Handles btnIcon1.MouseDown, btnIcon2.MouseDown, _
   btnIcon3.MouseDown, btnIcon4.MouseDown, btnIcon6.MouseDown, _
    btnIcon5.MouseDown
        If CheckFormHaltFlg() = True Then
            Exit Sub
        End If
        ' LastClick is recorded before the right-button exit, so the following Click handler can
        ' tell the click was a right click and skip it.
        LastClick = e.Button
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            Exit Sub
        End If
        If sender.ImageIndex <> libDefine.ICON_TYPE.DISABLE Then
            sender.ImageIndex = libDefine.ICON_TYPE.MOUSE_DOWN
        End If
    End Sub

    Private Sub btnIcon_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
    Handles btnIcon1.MouseUp, btnIcon2.MouseUp, _
    btnIcon3.MouseUp, btnIcon4.MouseUp, btnIcon6.MouseUp, _
    btnIcon5.MouseUp
        ' A pressed or hovered icon goes back to MOUSE_OVER on release; an icon already NORMAL
        ' stays NORMAL.
        If sender.ImageIndex <> libDefine.ICON_TYPE.DISABLE Then
            If sender.ImageIndex <> libDefine.ICON_TYPE.NORMAL Then
                sender.ImageIndex = libDefine.ICON_TYPE.MOUSE_OVER
            End If
        End If

    End Sub

    Private Sub btnIcon6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIcon6.Click
        If CheckFormHaltFlg() = True Then
            Exit Sub
        End If
        If LastClick = System.Windows.Forms.MouseButtons.Right Then
            Exit Sub
        End If
        ' Opening starts the timer that later closes the panel; a click while it is already open
        ' does nothing.
        If panelAppSel.Enabled = False Then
            SetAppSelPanel(True)
        End If
    End Sub

    Private Sub btnAppIcon_Enter(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles btnAppIcon1.MouseHover, btnAppIcon2.MouseHover, _
    btnAppIcon3.MouseHover, btnAppIcon4.MouseHover
        ' App icons use paired images, an even index for normal and the next odd one for hover;
        ' e.g. 8 becomes 9 here and the Leave handler's And &HE turns 9 back into 8.
        sender.ImageIndex = sender.ImageIndex Or 1
    End Sub

    Private Sub btnAppIcon_Leave(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles btnAppIcon1.MouseLeave, btnAppIcon2.MouseLeave, _
    btnAppIcon3.MouseLeave, btnAppIcon4.MouseLeave
        sender.ImageIndex = sender.ImageIndex And &HE
    End Sub

    Private Sub btnAppIcon_Down(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
    Handles btnAppIcon1.MouseDown, btnAppIcon2.MouseDown, _
    btnAppIcon3.MouseDown, btnAppIcon4.MouseDown
        ' Shares LastClick with the other icons, so the app-icon Click handlers can ignore right
        ' clicks.
        LastClick = e.Button
    End Sub

    Private Sub btnAppIcon1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAppIcon1.Click
        If LastClick = System.Windows.Forms.MouseButtons.Right Then
            Exit Sub
        End If
        SetAppSelPanel(False)
        Me.Refresh()
        ' Closing raises frmGraphMain_Close, which saves the view and opens user management.
        Call Me.Close()
    End Sub

    Private Sub btnAppIcon2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAppIcon2.Click
        If LastClick = System.Windows.Forms.MouseButtons.Right Then
            Exit Sub
        End If
        ' Selecting the view already shown only hides the panel.
        If sel_user_data.view_graph <> 1 Then
            Call MdiClientClose()
            Call SetMdiClient(1)
            SetAppSelPanel(False)
        Else
            SetAppSelPanel(False)
        End If
    End Sub

    Private Sub btnAppIcon3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAppIcon3.Click
        If LastClick = System.Windows.Forms.MouseButtons.Right Then
            Exit Sub
        End If
        If sel_user_data.view_graph <> 2 Then
            Call MdiClientClose()
            Call SetMdiClient(2)
            SetAppSelPanel(False)
        Else
            SetAppSelPanel(False)
        End If
    End Sub

    Private Sub btnAppIcon4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAppIcon4.Click
        If LastClick = System.Windows.Forms.MouseButtons.Right Then
            Exit Sub
        End If
        If sel_user_data.view_graph <> 3 Then
            Call MdiClientClose()
            Call SetMdiClient(3)
            SetAppSelPanel(False)
        Else
            SetAppSelPanel(False)
        End If
    End Sub

    Private Sub SetEndViewGraph()
        Dim rslt_first_view_start_upd As Object
        Dim rslt_first_view_np_upd As Object
        Dim upd_sql As String
        Dim upd_np_sql As String
        Dim np_user_id, np_range, np_type As Integer

        ' The NP values are read from MDIChild2 even when that view was never shown; only the
        ' check further down decides whether they are written.
        np_user_id = MDIChild2.sel_user_conf.user_id
        np_range = MDIChild2.pgw.targetRange
        np_type = MDIChild2.pgw.targetGraph

        ' Stores the view showing at close, e.g. 2 after the NP view was last selected.
        upd_sql = "UPDATE PersonalInfo SET FIRST_VIEW_GRAPH = " & CStr(sel_user_data.view_graph) & _
        " WHERE USER_ID = " & sel_user_data.user_id

        upd_np_sql = "UPDATE PersonalConfNP SET PED_LAST_PERIOD = " & CStr(np_range) & _
        ",PED_LAST_TYPE = " & CStr(np_type) & _
        " WHERE USER_ID = " & CStr(np_user_id)

        ' The results of both updates are not checked, and the form closes either way. The NP
        ' period and type are written only when the NP view was shown in this window; until then
        ' they are 0 and the stored ones stay.
        Call Db.openDB()
        rslt_first_view_start_upd = Db.execute(upd_sql)
        If DispAlreadyNp <> 0 Then
            rslt_first_view_np_upd = Db.execute(upd_np_sql)
        End If
        Call Db.closeDB()

    End Sub

    Private Sub btnIcon2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIcon2.Click, MenuItem25.Click
        If CheckFormHaltFlg() = True Then
            Exit Sub
        End If
        If LastClick = System.Windows.Forms.MouseButtons.Right Then
            Exit Sub
        End If
        Dim pDlg As New PrintDialog

        ' Input is halted while the dialog is open and released after it, whether or not printing
        ' ran.
        SetFormHaltFlg(True)

        '印刷ダイアログにプリンタとドキュメント設定
        pDlg.PrinterSettings = printerSetting
        ' The dialog edits printerSetting, which printDocument also uses, so the printer chosen
        ' there is the one Print uses.
        pDlg.Document = printDocument

        '印刷ダイアログを表示して、
        'ユーザーが印刷キャンセルしなかったら印刷
        If pDlg.ShowDialog() = DialogResult.OK Then
            'フォームをキャプチャして印刷する

            Me.Refresh()
            ' The closed dialog's area is painted again before the capture copies the screen.
            Application.DoEvents()
            Try
                ' Any exception from capture or printing is reported with the Error_006 message,
                ' and the dialog is still disposed afterwards.
                PrintForm(Me)
            Catch ex As Exception
                Dim msgstr As String

                msgstr = libLocalize.GetResourceString("Error_006")
                fncShowMessageBox(msgstr, 5)
            End Try
        End If
        pDlg.Dispose()
        SetFormHaltFlg(False)
    End Sub

    Public Sub PrintForm(ByVal frm As Form)
        ' Capture must come first, because the PrintPage handler draws memoryImage; the image is
        ' disposed after Print returns.
        CaptureScreen(frm) 'フォーム上の情報をキャプチャする
        printDocument.Print()
        memoryImage.Dispose()
    End Sub

    Private Sub CaptureScreen(ByVal frm As Form)
        Dim myGraphics As Graphics = frm.CreateGraphics()
        Dim s As Size = frm.Size
        ' The bitmap has the form's outer size, but only the client rectangle is copied from the
        ' client area's device context, so any part beyond it stays blank.
        memoryImage = New Bitmap(s.Width, s.Height, myGraphics)
        Dim memoryGraphics As Graphics = Graphics.FromImage(memoryImage)
        Dim dc1 As IntPtr = myGraphics.GetHdc
        Dim dc2 As IntPtr = memoryGraphics.GetHdc

        ' The copy reads what is on screen at that moment, which is why the print handler
        ' refreshes the form and processes pending messages first.
        BitBlt(dc2, 0, 0, frm.ClientRectangle.Width, frm.ClientRectangle.Height, dc1, 0, 0, 13369376)

        ' Each device context is released, then its Graphics, before the image is disposed.
        myGraphics.ReleaseHdc(dc1)
        memoryGraphics.ReleaseHdc(dc2)
        memoryGraphics.Dispose()
        myGraphics.Dispose()

    End Sub

    '印刷ドキュメントのイベント
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        ' The captured image is drawn at the page origin. PrintForm disposes it once the job has
        ' ended, as the page may be rendered only then, so every Print needs a fresh CaptureScreen.
        e.Graphics.DrawImage(memoryImage, 0, 0)
    End Sub


    Private Sub btnIcon3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIcon3.Click, mnOption.Click
        If CheckFormHaltFlg() = True Then
            Exit Sub
        End If
        If LastClick = System.Windows.Forms.MouseButtons.Right Then
            Exit Sub
        End If
        ' The menu item shares this handler but checks btnIcon3's state, so both are blocked
        ' together.
        If btnIcon3.ImageIndex <> libDefine.ICON_TYPE.DISABLE Then
            OpenOptionForm(0)
        End If

    End Sub

    Private Sub btnIcon4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIcon4.Click, MenuItem23.Click

        If CheckFormHaltFlg() = True Then
            Exit Sub
        End If
        If LastClick = System.Windows.Forms.MouseButtons.Right Then
            Exit Sub
        End If
        Dim op_form As frmBPCSVdataout
        Dim exp_form As frmCSVdataout

        ' OutPutFormat 1 is set before the dialog opens; btnIcon5_Click sets 2 and otherwise uses
        ' the same dispatch.
        SetFormHaltFlg(True)
        OutPutFormat = 1
        ' Views 1 and 3 both use frmBPCSVdataout; a view number outside 1 to 3 opens no dialog.
        If sel_user_data.view_graph = 1 Then
            op_form = New frmBPCSVdataout
            op_form.SetUser(sel_user_data)
            op_form.ShowDialog()
            op_form.Dispose()
        ElseIf sel_user_data.view_graph = 2 Then
            ' The pedometer view exports through its own dialog (NpMakeFile).
            exp_form = New frmCSVdataout
            exp_form.SetUser(sel_user_data)
            exp_form.ShowDialog()
            exp_form.Dispose()
        ElseIf sel_user_data.view_graph = 3 Then
            op_form = New frmBPCSVdataout
            op_form.SetUser(sel_user_data)
            op_form.ShowDialog()
            op_form.Dispose()
        End If
        SetFormHaltFlg(False)
    End Sub

    Private Sub btnIcon5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIcon5.Click, MenuItem24.Click
        If CheckFormHaltFlg() = True Then
            Exit Sub
        End If
        If LastClick = System.Windows.Forms.MouseButtons.Right Then
            Exit Sub
        End If
        Dim op_form As frmBPCSVdataout
        Dim exp_form As frmCSVdataout

        ' Same per-view dispatch as btnIcon4_Click with OutPutFormat 2; the halt flag is cleared
        ' at the end.
        OutPutFormat = 2

        If sel_user_data.view_graph = 1 Then
            op_form = New frmBPCSVdataout
            op_form.SetUser(sel_user_data)
            op_form.ShowDialog()
            op_form.Dispose()
        ElseIf sel_user_data.view_graph = 2 Then
            exp_form = New frmCSVdataout
            exp_form.SetUser(sel_user_data)
            exp_form.ShowDialog()
            exp_form.Dispose()
        ElseIf sel_user_data.view_graph = 3 Then
            op_form = New frmBPCSVdataout
            op_form.SetUser(sel_user_data)
            op_form.ShowDialog()
            op_form.Dispose()
        End If

        SetFormHaltFlg(False)
    End Sub

    Private Sub btnIcon1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIcon1.Click
        If CheckFormHaltFlg() = True Then
            Exit Sub
        End If
        If LastClick = System.Windows.Forms.MouseButtons.Right Then
            Exit Sub
        End If
        ' The icon's own image state decides availability, so a disabled icon ignores clicks even
        ' though hover and release handlers still run.
        If sender.ImageIndex = libDefine.ICON_TYPE.DISABLE Then
            Exit Sub
        End If

        DataDownload()
    End Sub

End Class
