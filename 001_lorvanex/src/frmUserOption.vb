''' <summary>
''' User-list settings (ConfigTbl row 1): the captions of the name and memo fields, the two sort
''' keys and whether the list is filled at start. OK writes them and returns OK; the caller then
''' reads them back (ReadConfDB) and reloads the list.
''' </summary>
Public Class frmUserOption

    ''' <summary>
    ''' 0 opens the field-name page, 1 the list page.
    ''' </summary>
    Public Sub SetTab(ByVal tab As Integer)
        TabControl1.SelectedIndex = tab
    End Sub

    Private Sub form_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer
        Dim keys() As String

        lblSetName1.Text = GetResourceString("UmTitle2")
        lblSetName2.Text = GetResourceString("UmTitle3")
        lblSetName3.Text = GetResourceString("UmTitle4")
        txtSetName1.Text = appConf.user_set_name1
        txtSetName2.Text = appConf.user_set_name2
        txtSetName3.Text = appConf.user_set_name3

        ' Item i is sort code i: 0-3 number, name, memo 1, memo 2 ascending, 4-7 the same descending
        ' (frmUserManagement_Event SetUserList).
        keys = New String() {GetResourceString("UmTitle1"), appConf.user_set_name1, appConf.user_set_name2, appConf.user_set_name3}
        For i = 0 To 7
            cmbSort1.Items(i) = keys(i Mod 4) & cmbSort1.Items(i)
            cmbSort2.Items.Add(cmbSort1.Items(i))
        Next
        cmbSort1.SelectedIndex = appConf.user_sort1
        cmbSort2.SelectedIndex = appConf.user_sort2
        ' USER_LIST_VIEW 0 lists every user at start; any other value starts with an empty list.
        chkListView.Checked = (appConf.user_list_view = 0)
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim Db As New libDB

        appConf.user_set_name1 = txtSetName1.Text
        appConf.user_set_name2 = txtSetName2.Text
        appConf.user_set_name3 = txtSetName3.Text
        appConf.user_sort1 = cmbSort1.SelectedIndex
        appConf.user_sort2 = cmbSort2.SelectedIndex
        If chkListView.Checked Then
            appConf.user_list_view = 0
        Else
            appConf.user_list_view = 1
        End If

        Db.openDB()
        Db.execute("UPDATE ConfigTbl SET USER_SET_NAME1 = ?, USER_SET_NAME2 = ?, USER_SET_NAME3 = ?, USER_SORT1 = ?, USER_SORT2 = ?, USER_LIST_VIEW = ? WHERE CONFIG_ID = 1", _
                   New Object() {appConf.user_set_name1, appConf.user_set_name2, appConf.user_set_name3, _
                                 appConf.user_sort1, appConf.user_sort2, appConf.user_list_view})
        Db.closeDB()

        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

End Class
