Imports System.Windows.Forms

' The graph window's children and the grid control they list readings in.
Public Class GraphFormTests

    Private WithEvents grid As DataGridEx
    Private cancelKey As Keys
    Private seenKeys As New List(Of Keys)

    Private Sub grid_CmdKeyEvent(ByRef keyData As Keys, ByRef Cancel As Boolean) Handles grid.CmdKeyEvent
        seenKeys.Add(keyData)
        Cancel = (keyData = cancelKey)
    End Sub

    ' A key the form cancels never reaches the grid; any other key moves the cursor as usual.
    <Fact>
    Public Sub GridHandsKeysToItsFormWhichMayCancelThem()
        Dim t As New DataTable("t")
        t.Columns.Add("a")
        t.Rows.Add("1") : t.Rows.Add("2") : t.Rows.Add("3")
        Dim frm As New Form
        grid = New DataGridEx With {.Dock = DockStyle.Fill}
        frm.Controls.Add(grid)
        frm.Show()
        grid.SetDataBinding(t.DefaultView, "")
        grid.Focus()

        cancelKey = Keys.Down
        Assert.True(grid.PreProcessMessage(KeyDown(Keys.Down)))
        Assert.Equal(0, grid.CurrentCell.RowNumber)

        cancelKey = Keys.None
        grid.PreProcessMessage(KeyDown(Keys.Down))
        Assert.Equal(1, grid.CurrentCell.RowNumber)
        Assert.Equal({Keys.Down, Keys.Down}, seenKeys.ToArray())
        frm.Close()
    End Sub

    Private Function KeyDown(ByVal k As Keys) As Message
        Return Message.Create(IntPtr.Zero, &H100, New IntPtr(CInt(k)), IntPtr.Zero)
    End Function
End Class
