Imports System.Linq
Imports System.Reflection
Imports System.Windows.Forms

' The program's own database is System\omron.mdb in the tests' folder; FreshDb makes it anew from
' the schema beside it. Other tests set other languages; these work in US formats (M/dd/yyyy,
' 12-hour, ",").
Friend Module TestUsers
    Friend Sub FreshDb()
        File.Delete(Path.Combine(System.Windows.Forms.Application.StartupPath, "System", "omron.mdb"))
        libLocalize.InitLanguage(1)
    End Sub

    Friend Function NewUser(ByVal name As String, Optional ByVal memo1 As String = "m1", Optional ByVal pass As String = "") As Integer
        Dim db As New libDB
        Dim udata As libDefine.sUserData
        udata.user_name = name
        udata.memo1 = memo1
        udata.memo2 = "m2"
        udata.pass = pass
        db.openDB()
        Dim id As Integer = AddUserInfo(db, udata)
        db.closeDB()
        Return id
    End Function
End Module

' The user list window (frmUserManagement) and the dialogs it opens, driven through its menus,
' buttons and keys as a user runs them, on the program's database (TestUsers).
Public Class UserManagementTests
    Implements IDisposable

    Private ReadOnly answers As New Queue(Of Action(Of Form))
    Private ReadOnly said As New List(Of String)
    Private ReadOnly seen As New HashSet(Of Form)
    Private WithEvents watch As New Timer With {.Interval = 50}

    Public Sub New()
        TestUsers.FreshDb()
        ' The import's file dialog opens on the desktop folder, which a Windows user always has.
        IO.Directory.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.Desktop))
        watch.Start()
    End Sub

    ' The dialogs are disposed while the windows that own them live: Mono finalizes an owned form
    ' by laying out its owner, which fails once the owner's fonts are gone, and that ends the run.
    ' Closing the graph window or the view chooser opens the user list again, so this closes until
    ' no window is left.
    Public Sub Dispose() Implements IDisposable.Dispose
        watch.Stop()
        Hold(Keys.None)
        For Each f As Form In seen.Reverse()
            f.Dispose()
        Next
        For i As Integer = 1 To 5
            For Each f As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                f.Close()
            Next
        Next
    End Sub

    ' Each dialog that opens gets the next answer (a dialog no answer is left for is cancelled);
    ' said keeps what each one showed: a message box its text, any other dialog its title.
    Private Sub Answer(ByVal ParamArray steps() As Action(Of Form))
        For Each s As Action(Of Form) In steps
            answers.Enqueue(s)
        Next
    End Sub

    Private Sub watch_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles watch.Tick
        For Each f As Form In Application.OpenForms
            If f.Modal AndAlso Not seen.Contains(f) Then
                seen.Add(f)
                Dim text As FieldInfo = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                said.Add(If(text Is Nothing, f.Text, CStr(text.GetValue(f))))
                Dim a As Action(Of Form) = If(answers.Count > 0, answers.Dequeue(), Reply(DialogResult.Cancel))
                f.BeginInvoke(New Action(Sub()
                                             Try
                                                 a(f)
                                             Catch ex As Exception
                                                 said.Add(ex.ToString())
                                             End Try
                                         End Sub))
                Return
            End If
        Next
    End Sub

    ' A message box's button, or closing a dialog.
    Private Shared Function Reply(ByVal r As DialogResult) As Action(Of Form)
        Return Sub(f) f.DialogResult = r
    End Function

    ' A dialog that runs and closes by itself, left to it.
    Private Shared ReadOnly Untouched As Action(Of Form) = Sub(f)
                                                           End Sub

    ' The password box that guards a user: the password typed, then OK.
    Private Shared Function Login(ByVal pass As String) As Action(Of Form)
        Return Sub(f)
                   CType(f, frmLoginPassword).txtPassword.Text = pass
                   CType(f, frmLoginPassword).btnOK.PerformClick()
               End Sub
    End Function

    ' Holds Ctrl or Shift down (or neither) as X11 tells it to Mono's WinForms: Control.ModifierKeys
    ' reads this key table.
    Private Shared Sub Hold(ByVal key As Keys)
        Dim kb As Object = GetType(Form).Assembly.GetType("System.Windows.Forms.XplatUIX11").GetField("Keyboard", BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing)
        Dim table() As Byte = kb.GetType().GetField("key_state_table", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(kb)
        table(Keys.ShiftKey) = If(key = Keys.Shift, &H80, 0)
        table(Keys.ControlKey) = If(key = Keys.Control, &H80, 0)
    End Sub

    ' A mouse event (or a window message) raised on a control, as Windows Forms raises it.
    Private Shared Sub Raise(ByVal c As Control, ByVal name As String, ByVal e As Object)
        GetType(Control).GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, New Object() {e})
    End Sub

    ' A left click on a row of the list, pressed in the row's cell of another column than the cursor's
    ' (so the cell changes), then the repaint in which the list highlights the rows it keeps selected.
    Friend Shared Sub ClickRow(ByVal frm As frmUserManagement, ByVal row As Integer, Optional ByVal key As Keys = Keys.None)
        Dim g As DataGridEx = frm.gridUserList
        Dim cell As Drawing.Rectangle = g.GetCellBounds(row, 3 - g.CurrentCell.ColumnNumber Mod 2)
        Dim press As New MouseEventArgs(MouseButtons.Left, 1, cell.X + 5, cell.Y + 5, 0)
        Hold(key)
        Raise(g, "OnMouseDown", press)
        Raise(g, "OnClick", press)
        Raise(g, "OnMouseUp", press)
        Hold(Keys.None)
        Application.DoEvents()
    End Sub

    Private Shared Sub Config(ByVal sort1 As Integer, ByVal sort2 As Integer, ByVal list_view As Integer)
        Dim db As New libDB
        db.openDB()
        db.execute("insert into ConfigTbl (CONFIG_ID, USER_SET_NAME1, USER_SET_NAME2, USER_SET_NAME3, USER_SORT1, USER_SORT2, USER_LIST_VIEW) values (1, ?, ?, ?, ?, ?, ?)", _
                   "Name", "Memo 1", "Memo 2", sort1, sort2, list_view)
        db.closeDB()
    End Sub

    Private Shared Function Count(ByVal sql As String, ByVal ParamArray values() As Object) As Integer
        Dim db As New libDB
        db.openDB()
        Dim n As Integer = db.get_count(sql, values)
        db.closeDB()
        Return n
    End Function

    Private Shared Function Open() As frmUserManagement
        Dim frm As New frmUserManagement
        frm.Show()
        Application.DoEvents()
        Return frm
    End Function

    ' The names the list shows, top down.
    Private Shared Function Names(ByVal frm As frmUserManagement) As String
        Dim v As DataView = frm.gridUserList.DataSource
        Return String.Join(",", Enumerable.Range(0, v.Count).Select(Function(i) CStr(frm.gridUserList.Item(i, 1))))
    End Function

    <Fact>
    Public Sub StartListsTheUsersInTheStoredOrderAndClosingTheListEnds()
        Config(5, 0, 0)
        TestUsers.NewUser("Bo") : TestUsers.NewUser("Cy") : TestUsers.NewUser("Al")
        Dim shown As String = Nothing
        Dim ticks As Integer = 0
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               ticks += 1
                               Dim f As frmUserManagement = Application.OpenForms.OfType(Of frmUserManagement)().FirstOrDefault()
                               If f IsNot Nothing AndAlso f.Visible Then
                                   shown = Names(f) & " " & f.lblNumberUsers.Text & " " & f.Text
                                   f.Close()
                               ElseIf ticks > 100 Then
                                   Application.OpenForms.Cast(Of Form)().ToList().ForEach(Sub(w) w.Close())
                               End If
                           End Sub
        t.Start()
        appMain.Main()
        t.Stop()
        Assert.Equal("Cy,Bo,Al 3 Lorvanex", shown)
    End Sub

    <Fact>
    Public Sub ListAtStartOffWaitsForDisplayList()
        Config(1, 0, 1)
        TestUsers.NewUser("Bo") : TestUsers.NewUser("Al")
        Dim frm As frmUserManagement = Open()
        Assert.Equal("", Names(frm))
        Assert.False(frm.mnEdit.Enabled)
        frm.btnDisplayList.PerformClick()
        Assert.Equal("Al,Bo", Names(frm))
        Assert.Equal("2", frm.lblNumberUsers.Text)
        Assert.True(frm.mnEdit.Enabled)
    End Sub

    <Fact>
    Public Sub SearchFindsNamesByTheirStartAndMemosAnywhere()
        Config(1, 0, 0)
        TestUsers.NewUser("O'Neil", "ward 50% A") : TestUsers.NewUser("Olsen", "ward 500") : TestUsers.NewUser("Bo O'Neil", "50%")
        Dim frm As frmUserManagement = Open()
        frm.txtUserName.Text = "O'"
        frm.btnStartSearch.PerformClick()
        Assert.Equal("O'Neil", Names(frm))

        frm.btnClearConditions.PerformClick()
        Assert.Equal("", frm.txtUserName.Text)
        frm.txtMemo1.Text = "50%"
        frm.btnStartSearch.PerformClick()
        Assert.Equal("Bo O'Neil,O'Neil", Names(frm))
        ' A user added while the search stands: the list is read again with the same search.
        Answer(Sub(f)
                   CType(f, frmUserNew).txtUserName.Text = "Zed"
                   CType(f, frmUserNew).btnOK.PerformClick()
               End Sub)
        frm.mnAdd.PerformClick()
        Assert.Equal("Bo O'Neil,O'Neil", Names(frm))

        frm.btnDisplayList.PerformClick()
        Assert.Equal("", frm.txtMemo1.Text)
        Assert.Equal("Bo O'Neil,O'Neil,Olsen,Zed", Names(frm))
    End Sub

    <Fact>
    Public Sub AddUserChecksTheNameAndRefusesADuplicate()
        Config(0, 1, 0)
        ' No user yet: the list is empty, and so is the user-only menu.
        Dim frm As frmUserManagement = Open()
        Assert.True(frm.Visible)
        Assert.Equal("0", frm.lblNumberUsers.Text)
        Assert.False(frm.mnDelete.Enabled Or frm.mnCsvImport.Enabled)
        Dim state As String = ""
        Answer(Sub(f)
                   Dim d As frmUserNew = f
                   state = d.btnOK.Enabled & " " & d.btnPassword.Enabled
                   Dim typed As New KeyPressEventArgs("/"c)
                   GetType(Control).GetMethod("OnKeyPress", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(d.txtUserName, New Object() {typed})
                   state &= " " & typed.Handled
                   ' Pasted text loses the characters a name or a memo may not hold.
                   d.txtUserName.Text = "Ann/Lee"
                   d.txtMemo1.Text = "a;b,c"
                   d.btnOK.PerformClick()
               End Sub)
        frm.mnAdd.PerformClick()
        Assert.Equal("False False True", state)
        Assert.Equal("AnnLee", Names(frm))
        Assert.Equal("abc", frm.gridUserList.Item(0, 2))
        Assert.True(frm.mnDelete.Enabled And frm.mnCsvImport.Enabled)

        Answer(Sub(f)
                   Dim d As frmUserNew = f
                   d.txtUserName.Text = "AnnLee"
                   d.btnOK.PerformClick()
                   state = "open " & d.Visible
                   ' A name that only begins as another does is no duplicate.
                   d.txtUserName.Text = "Ann"
                   d.btnOK.PerformClick()
               End Sub, Reply(DialogResult.OK))
        frm.mnAdd.PerformClick()
        Assert.Equal("open True", state)
        Assert.Equal("AnnLee is already registered.    ", said.Last())
        Assert.Equal(1, Count("select * from PersonalInfo where SEI = ?", "AnnLee"))
        Assert.Equal("AnnLee,Ann", Names(frm))
    End Sub

    <Fact>
    Public Sub EditAsksThePasswordAndRefusesAnotherUsersName()
        Config(1, 0, 0)
        Dim kim As Integer = TestUsers.NewUser("Kim", "m", "pw")
        TestUsers.NewUser("Lee")
        Dim frm As frmUserManagement = Open()
        Answer(Login("nope"), Reply(DialogResult.OK))
        frm.mnEdit.PerformClick()
        Assert.Equal({"Password Confirmation for Kim", "The password is not correct."}, said)

        Answer(Login("pw"),
               Sub(f)
                   Dim d As frmUserEdit = f
                   d.txtUserName.Text = "Lee"
                   d.btnOK.PerformClick()
                   d.txtUserName.Text = "Kimberly"
                   d.btnOK.PerformClick()
               End Sub, Reply(DialogResult.OK))
        frm.mnEdit.PerformClick()
        Assert.Equal("Lee is already registered.    ", said(4))
        Assert.Equal("Kimberly,Lee", Names(frm))
        Assert.Equal(1, Count("select * from PersonalInfo where USER_ID = ? and SEI = ? and PASSWORD_CODE = ?", kim, "Kimberly", "pw"))
    End Sub

    <Fact>
    Public Sub PasswordIsSetThenClearedPastItsChecks()
        Config(0, 1, 0)
        Dim frm As frmUserManagement = Open()
        Dim state As String = ""
        ' Set in the new user's dialog; the two new boxes must agree.
        Answer(Sub(f)
                   Dim d As frmUserNew = f
                   d.txtUserName.Text = "Pat"
                   d.btnPassword.PerformClick()
                   d.btnOK.PerformClick()
               End Sub,
               Sub(f)
                   Dim p As frmUserPassword = f
                   state = p.txtCurPassword.Enabled & " " & p.btnOK.Enabled
                   p.txtNewPassword.Text = "a1"
                   p.txtNewPassword2.Text = "a2"
                   p.btnOK.PerformClick()
                   p.txtNewPassword2.Text = "a1"
                   p.btnOK.PerformClick()
               End Sub, Reply(DialogResult.OK))
        frm.mnAdd.PerformClick()
        Assert.Equal("False True", state)
        Assert.Equal("The two new passwords do not match.", said(2))
        Dim pat As Integer = CType(frm.gridUserList.Item(0, 0), Integer)
        Assert.Equal(1, Count("select * from PersonalInfo where USER_ID = ? and PASSWORD_CODE = ?", pat, "a1"))

        ' Changed, then cleared, in the edit dialog behind the password box; the current password
        ' must be right.
        Answer(Login("a1"),
               Sub(f)
                   CType(f, frmUserEdit).btnPassword.PerformClick()
                   CType(f, frmUserEdit).btnOK.PerformClick()
               End Sub,
               Sub(f)
                   Dim p As frmUserPassword = f
                   p.txtCurPassword.Text = "zz"
                   p.btnOK.PerformClick()
                   p.txtCurPassword.Text = "a1"
                   p.btnOK.PerformClick()
               End Sub, Reply(DialogResult.OK))
        frm.mnEdit.PerformClick()
        Assert.Equal("The password is not correct.", said(6))
        Assert.Equal(1, Count("select * from PersonalInfo where USER_ID = ? and PASSWORD_CODE = ?", pat, ""))

        ' Each of the program's dialogs is disposed once closed: left to Mono's finalizer, a dialog
        ' is disposed after its owner window and that ends the program.
        Assert.Empty(seen.Where(Function(f) f.GetType().Assembly Is frm.GetType().Assembly And Not f.IsDisposed))
        frm.Close()
        GC.Collect()
        GC.WaitForPendingFinalizers()
    End Sub

    ' A user's rows in each table a delete empties.
    Private Shared Function Rows(ByVal id As Integer) As String
        Return String.Join(" ", {"BPData", "CommentTbl", "DrugTbl", "MonthlyBPData", "NPData", "PersonalConfBP", "PersonalConfNP", "PersonalInfo", "WeeklyBPData"} _
                           .Select(Function(t) Count("select * from " & t & " where USER_ID = ?", id)))
    End Function

    ' A reading, a comment, a drug, its week and month, a walking day, and the settings AddUserInfo made.
    Private Shared Function UserWithData(ByVal name As String, Optional ByVal pass As String = "") As Integer
        Dim id As Integer = TestUsers.NewUser(name, "", pass)
        Dim w As New sBpSumData
        Dim conf As New sNPUserConf
        modBpDB.SetDBuser(id)
        BpDataTests.Device("2024/03/05", "07:00:00", 120, 80, 60, 0)
        modBpDB.BpGetWeekData("2024/03/05", w)
        modBpDB.BpRegistWeekData(w)
        modBpDB.BpGetMonthData("2024/03/05", w)
        modBpDB.BpRegistMonthData(w)
        Dim db As New libDB
        db.openDB()
        db.execute("insert into CommentTbl (USER_ID, COMMENT_DATE, COMMENT_KBN) values (?, ?, ?)", id, 20240305, 2)
        db.execute("insert into DrugTbl (USER_ID) values (?)", id)
        db.closeDB()
        conf.user_id = id
        GetUserConf(conf)
        NpRegistData(NpDataTests.NpDay("2024/03/05", 5000, 1000, 20, 100, 567, 123, 7, 1200, 300))
        Return id
    End Function

    <Fact>
    Public Sub DeleteRemovesTheSelectedUsersWithAllTheirData()
        Config(1, 0, 0)
        Dim al As Integer = UserWithData("Al")
        Dim bo As Integer = UserWithData("Bo", "b")
        Dim cy As Integer = UserWithData("Cy")
        Dim full As String = Rows(cy)
        Assert.DoesNotContain("0", full)
        Dim frm As frmUserManagement = Open()
        ClickRow(frm, 1, Keys.Control)
        Answer(Reply(DialogResult.No))
        frm.mnDelete.PerformClick()
        Assert.Equal("Al,Bo,Cy", Names(frm))

        ClickRow(frm, 0)
        ClickRow(frm, 1, Keys.Control)
        Answer(Reply(DialogResult.Yes), Login("b"))
        frm.mnDelete.PerformClick()
        Assert.Equal({"The selected 2 user(s) will be deleted with all their data." & vbCr & "Are you sure?", "Password Confirmation for Bo"}, said.Skip(1))
        Assert.Equal("Cy", Names(frm))
        Assert.Equal("0 0 0 0 0 0 0 0 0", Rows(al))
        Assert.Equal("0 0 0 0 0 0 0 0 0", Rows(bo))
        Assert.Equal(full, Rows(cy))

        ' A delete that fails part way, here at a table the database lacks, is undone and told.
        Dim db As New libDB
        db.openDB()
        db.execute("drop table MonthlyBPData")
        db.closeDB()
        full = Rows(cy)
        Answer(Reply(DialogResult.Yes))
        frm.mnDelete.PerformClick()
        Assert.Equal("The user(s) could not be deleted.", said.Last())
        Assert.Equal("Cy", Names(frm))
        Assert.Equal(full, Rows(cy))
    End Sub

    ' A No to the question leaves the highlight where it was: the next delete removes that user
    ' alone.
    <Fact>
    Public Sub DeleteAfterANoRemovesOnlyTheHighlightedUser()
        Config(1, 0, 0)
        TestUsers.NewUser("Al") : TestUsers.NewUser("Bo")
        Dim frm As frmUserManagement = Open()
        ClickRow(frm, 1)
        Answer(Reply(DialogResult.No), Reply(DialogResult.Yes))
        frm.mnDelete.PerformClick()
        frm.mnDelete.PerformClick()
        Assert.Equal("Al", Names(frm))
    End Sub

    ' A search into a shorter list highlights the user the cursor stands on, and Delete counts and
    ' deletes that user alone.
    <Fact>
    Public Sub ASearchHighlightsTheUserThatDeleteRemoves()
        Config(1, 0, 0)
        For Each n As String In {"Al", "Bo", "Cy", "Di", "Ed", "Zed", "Zoe"}
            TestUsers.NewUser(n)
        Next
        Dim frm As frmUserManagement = Open()
        ClickRow(frm, 6)
        frm.txtUserName.Text = "Z"
        NewFormTests.ClickOn(frm.btnStartSearch)
        Application.DoEvents()
        Assert.Equal({True, False}, {frm.gridUserList.IsSelected(0), frm.gridUserList.IsSelected(1)})
        Answer(Reply(DialogResult.Yes))
        frm.mnDelete.PerformClick()
        Assert.Equal("The selected 1 user(s) will be deleted with all their data." & vbCr & "Are you sure?", said.Single())
        Assert.Equal("Zoe", Names(frm))
        Assert.Equal(6, Count("select * from PersonalInfo"))
    End Sub

    ' Ctrl+clicks can leave the cursor on one row and the highlight on another: the password asked
    ' for is the one of the row that would be deleted.
    <Fact>
    Public Sub DeleteAsksThePasswordOfTheHighlightedRow()
        Config(1, 0, 0)
        TestUsers.NewUser("Al") : TestUsers.NewUser("Bo", "", "b")
        Dim frm As frmUserManagement = Open()
        ClickRow(frm, 1, Keys.Control)
        ClickRow(frm, 0, Keys.Control)
        Assert.Equal(0, frm.gridUserList.CurrentRowIndex)
        Answer(Reply(DialogResult.Yes), Login("x"), Reply(DialogResult.OK))
        frm.mnDelete.PerformClick()
        Assert.Equal("Password Confirmation for Bo", said(1))
        Assert.Equal("Al,Bo", Names(frm))
    End Sub

    ' After the list is read again, clicks on two rows leave the last one alone highlighted, and a
    ' single highlighted user can be edited.
    <Fact>
    Public Sub AClickAfterAReloadHighlightsItsRowAlone()
        Config(1, 0, 0)
        TestUsers.NewUser("Al") : TestUsers.NewUser("Bo")
        Dim frm As frmUserManagement = Open()
        NewFormTests.ClickOn(frm.btnDisplayList)
        Application.DoEvents()
        ClickRow(frm, 0)
        ClickRow(frm, 1)
        Assert.Equal({False, True}, {frm.gridUserList.IsSelected(0), frm.gridUserList.IsSelected(1)})
        Assert.True(frm.mnEdit.Enabled)
    End Sub

    ' Once the list is read again, the cursor's cell shows its text box, which takes a double-click on
    ' that row: the user's graph opens (through the view chooser) as for a double-click on the grid.
    <Fact>
    Public Sub DoubleClickOnARowOpensItsGraph()
        Config(1, 0, 0)
        TestUsers.NewUser("Al")
        Dim frm As frmUserManagement = Open()
        NewFormTests.ClickOn(frm.btnDisplayList)
        Application.DoEvents()
        Dim column As DataGridTextBoxColumn = frm.gridUserList.TableStyles(0).GridColumnStyles(frm.gridUserList.CurrentCell.ColumnNumber)
        Dim box As TextBox = column.TextBox
        Assert.True(box.Visible)
        Dim press As New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)
        Dim again As New MouseEventArgs(MouseButtons.Left, 2, 5, 5, 0)
        Raise(box, "OnMouseDown", press) : Raise(box, "OnClick", press) : Raise(box, "OnMouseUp", press)
        Raise(box, "OnMouseDown", again) : Raise(box, "OnDoubleClick", again) : Raise(box, "OnMouseDoubleClick", again) : Raise(box, "OnMouseUp", again)
        Application.DoEvents()
        Assert.True(frm.IsDisposed)
        Assert.Single(Application.OpenForms.OfType(Of frmAppSelect)())
    End Sub

    ' A double-click where a user points on a cell of a row of any column: each press goes to the
    ' control shown there (the grid or its cell's text box), the list repainting between the clicks.
    <Fact>
    Public Sub DoubleClickOnANameOpensItsGraph()
        Config(1, 0, 0)
        TestUsers.NewUser("Al") : TestUsers.NewUser("Bo")
        Dim frm As frmUserManagement = Open()
        Dim g As DataGridEx = frm.gridUserList
        Dim cell As Drawing.Rectangle = g.GetCellBounds(1, 1)
        Dim p As New Drawing.Point(cell.X + 5, cell.Y + 5)
        For clicks As Integer = 1 To 2
            Dim c As Control = g
            Dim e As New MouseEventArgs(MouseButtons.Left, clicks, p.X, p.Y, 0)
            For Each box As Control In g.Controls
                If box.Visible And box.Bounds.Contains(p) Then
                    c = box
                    e = New MouseEventArgs(MouseButtons.Left, clicks, p.X - box.Left, p.Y - box.Top, 0)
                End If
            Next
            Raise(c, "OnMouseDown", e)
            If clicks = 1 Then
                Raise(c, "OnClick", e)
            Else
                Raise(c, "OnDoubleClick", e) : Raise(c, "OnMouseDoubleClick", e)
            End If
            Raise(c, "OnMouseUp", e)
            Application.DoEvents()
        Next
        Assert.True(frm.IsDisposed)
        Assert.Single(Application.OpenForms.OfType(Of frmAppSelect)())
    End Sub

    ' Each edit box or drop-down a grid shows, as "shown=value of the cell under it", where the two differ.
    Friend Shared Function StaleEdits(ByVal g As DataGrid) As String
        Dim s As String = ""
        For Each c As Control In g.Controls
            If c.Visible And (TypeOf c Is TextBox Or TypeOf c Is ComboBox) Then
                Dim hit As DataGrid.HitTestInfo = g.HitTest(c.Left + 1, c.Top + 1)
                Dim value As String = Convert.ToString(g.Item(hit.Row, hit.Column))
                If c.Text <> value Then s &= c.Text & "=" & value & " "
            End If
        Next
        Return s
    End Function

    ' A user added while the cursor's Name cell shows its box (a key typed in the list shows it): the
    ' list read again shows no old name over the new first row.
    <Fact>
    Public Sub NewUserLeavesNoOldNameOverTheList()
        Config(1, 0, 0)
        TestUsers.NewUser("Yan")
        Dim frm As frmUserManagement = Open()
        Dim cell As Drawing.Rectangle = frm.gridUserList.GetCellBounds(0, 1)
        Dim press As New MouseEventArgs(MouseButtons.Left, 1, cell.X + 5, cell.Y + 5, 0)
        Raise(frm.gridUserList, "OnMouseDown", press) : Raise(frm.gridUserList, "OnClick", press) : Raise(frm.gridUserList, "OnMouseUp", press)
        Application.DoEvents()
        Dim box As TextBox = CType(frm.gridUserList.TableStyles(0).GridColumnStyles(1), DataGridTextBoxColumn).TextBox
        Raise(box, "WndProc", Message.Create(box.Handle, &H100, New IntPtr(CInt(Keys.ControlKey)), IntPtr.Zero))
        Assert.True(box.Visible)
        Answer(Sub(f)
                   CType(f, frmUserNew).txtUserName.Text = "Abe"
                   CType(f, frmUserNew).btnOK.PerformClick()
               End Sub)
        frm.mnAdd.PerformClick()
        Application.DoEvents()
        Assert.Equal("Abe,Yan", Names(frm))
        Assert.Equal("", StaleEdits(frm.gridUserList))
    End Sub

    <Fact>
    Public Sub GraphWindowOpensThroughTheChooserOnceAndGoesBackToTheList()
        TestPrinter.Ready()
        Config(1, 0, 0)
        TestUsers.NewUser("Al") : Dim bo As Integer = TestUsers.NewUser("Bo")
        Dim frm As frmUserManagement = Open()
        ClickRow(frm, 1)
        frm.gridUserList.PreProcessMessage(Message.Create(IntPtr.Zero, &H100, New IntPtr(CInt(Keys.Enter)), IntPtr.Zero))
        Application.DoEvents()
        Assert.True(frm.IsDisposed)
        Dim chooser As frmAppSelect = Application.OpenForms.OfType(Of frmAppSelect)().Single()
        NewFormTests.ClickOn(chooser.lblBP)
        Application.DoEvents()
        Dim graph As frmGraphMain = Application.OpenForms.OfType(Of frmGraphMain)().Single()
        graph.Close()
        Application.DoEvents()

        ' Back in the list on the same user, whose view is now stored: Enter opens it straight away.
        frm = Application.OpenForms.OfType(Of frmUserManagement)().Single()
        Assert.Equal(1, frm.gridUserList.CurrentRowIndex)
        Assert.Equal(1, Count("select * from PersonalInfo where USER_ID = ? and FIRST_VIEW_GRAPH = ?", bo, 1))
        frm.gridUserList.PreProcessMessage(Message.Create(IntPtr.Zero, &H100, New IntPtr(CInt(Keys.Enter)), IntPtr.Zero))
        Application.DoEvents()
        Assert.Empty(Application.OpenForms.OfType(Of frmAppSelect)())
        Assert.Single(Application.OpenForms.OfType(Of frmGraphMain)())
    End Sub

    <Fact>
    Public Sub SettingsAreSavedAndAppliedToTheList()
        Config(0, 1, 0)
        TestUsers.NewUser("Al", "2") : TestUsers.NewUser("Bo", "3") : TestUsers.NewUser("Cy", "1")
        Dim frm As frmUserManagement = Open()
        Dim sort As String = ""
        Answer(Sub(f)
                   Dim o As frmUserOption = f
                   sort = o.cmbSort1.Items(6)
                   o.txtSetName1.Text = "Patient"
                   o.txtSetName2.Text = "Doctor's ward"
                   o.cmbSort1.SelectedIndex = 6
                   o.chkListView.Checked = False
                   o.btnOK.PerformClick()
               End Sub)
        frm.MenuItem5.PerformClick()
        Assert.Equal("Memo 1 (descending)", sort)
        Assert.Equal("Bo,Al,Cy", Names(frm))
        Assert.Equal("Patient", frm.gridUserList.TableStyles(0).GridColumnStyles(1).HeaderText)
        Assert.Equal("Patient", frm.lblSearchUser.Text)
        Assert.Equal(1, Count("select * from ConfigTbl where USER_SET_NAME1 = ? and USER_SET_NAME2 = ? and USER_SORT1 = ? and USER_LIST_VIEW = ?", "Patient", "Doctor's ward", 6, 1))
        ' Cancel changes nothing.
        Answer(Sub(f)
                   CType(f, frmUserOption).cmbSort1.SelectedIndex = 0
                   f.DialogResult = DialogResult.Cancel
               End Sub)
        frm.MenuItem6.PerformClick()
        Assert.Equal("Bo,Al,Cy", Names(frm))
    End Sub

    <Fact>
    Public Sub VersionAndManualFromTheHelpMenu()
        Dim frm As frmUserManagement = Open()
        Dim version As String = ""
        Answer(Sub(f)
                   version = CType(f, frmVersion).lblCopyright.Text
                   f.Close()
               End Sub)
        frm.MenuItem14.PerformClick()
        Assert.Equal(VerCopyright, version)

        ' The manual ships with the program; where it can't be opened the list says so.
        Dim manual As String = Path.Combine(Application.StartupPath, HelpFileName.Replace("\", "/"))
        Assert.StartsWith("%PDF-", File.ReadAllText(manual))
        File.Move(manual, manual & ".away")
        Try
            Answer(Reply(DialogResult.OK))
            frm.MenuItem12.PerformClick()
        Finally
            File.Move(manual & ".away", manual)
        End Try
        Assert.Equal("The help file could not be opened.", said.Last())
    End Sub

    ' A file dialog's name box filled in, then Open.
    Private Shared Function Choose(ByVal file As String) As Action(Of Form)
        Return Sub(f)
                   Dim d As Object = f.GetType().GetField("owner", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)
                   Dim field = Function(n As String) GetType(FileDialog).GetField(n, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(d)
                   CType(field("fileNameComboBox"), ComboBox).Text = file
                   CType(field("openSaveButton"), Button).PerformClick()
               End Sub
    End Function

    <Fact>
    Public Sub ImportGoesIntoTheSelectedUser()
        Config(1, 0, 0)
        Dim al As Integer = UserWithData("Al")
        Dim bo As Integer = TestUsers.NewUser("Bo")
        Dim cy As Integer = TestUsers.NewUser("Cy")
        Dim bp As String = Path.GetTempFileName(), np As String = Path.GetTempFileName()
        modBpDefine.OutPutFormat = 1
        muMakeBpCSV(bp, CStr(al), 1)
        muMakeBpCSV(np, CStr(al), 2)
        ' The list as it comes back from Bo's graph window, with Cy then chosen.
        Dim frm As New frmUserManagement
        Dim u As libDefine.sUserData
        u.user_id = bo
        frm.SetUser(u)
        frm.Show()
        Application.DoEvents()
        Assert.Equal(1, frm.gridUserList.CurrentRowIndex)
        ClickRow(frm, 2)

        Answer(Choose(bp), Choose(np), Untouched, Untouched, Reply(DialogResult.OK))
        frm.mnCsvImport.PerformClick()
        Assert.Equal("The import is complete.", said.Last())
        Assert.Equal("1 0 0 1 1 1 1 1 1", Rows(cy))
        Assert.Equal("0 0 0 0 0 1 1 1 0", Rows(bo))
        ' The pedometer day comes back in every column.
        Dim cols As String = "REGIST_DATE, TOTAL_NS, TOTAL_SNS, TOTAL_TNS, TOTAL_CNS, TOTAL_DISTANCE, TOTAL_FATBURN"
        For h As Integer = 0 To 23
            cols &= ", NS" & h & ", SNS" & h & ", EQUIP" & h & ", EVENT" & h
        Next
        Assert.Equal(CsvTests.Rows("SELECT * FROM NPData WHERE USER_ID = ?", cols, al), CsvTests.Rows("SELECT * FROM NPData WHERE USER_ID = ?", cols, cy))
        Assert.Equal(2, frm.gridUserList.CurrentRowIndex)
    End Sub

    ' A blood-pressure file whose second line has a time that can't be read: the import says it
    ' failed and ended with errors, and the reading of the first line keeps its week's and month's sums.
    <Fact>
    Public Sub ImportStoppedByABadLineKeepsTheSumsOfTheReadingsBeforeIt()
        Config(1, 0, 0)
        Dim al As Integer = TestUsers.NewUser("Al")
        Dim src As Integer = TestUsers.NewUser("Src")
        Dim bp As String = Path.GetTempFileName()
        modBpDB.SetDBuser(src)
        BpDataTests.Device("2024/03/05", "07:00:00", 120, 80, 60, 0)
        modBpDefine.OutPutFormat = 1
        muMakeBpCSV(bp, CStr(src), 1)
        Dim lines As List(Of String) = IO.File.ReadAllLines(bp).ToList()
        Dim bad() As String = lines.Last().Split(","c)
        bad(1) = "25:99"
        lines.Add(String.Join(",", bad))
        IO.File.WriteAllLines(bp, lines)
        Dim frm As frmUserManagement = Open()

        Answer(Choose(bp), Reply(DialogResult.Cancel), Untouched, Reply(DialogResult.OK), Reply(DialogResult.OK))
        frm.mnCsvImport.PerformClick()
        Assert.Equal({"The import failed.", "The import ended with errors."}, said.Skip(3))
        Assert.Equal("1 0 0 1 0 1 1 1 1", Rows(al))
    End Sub

End Class
