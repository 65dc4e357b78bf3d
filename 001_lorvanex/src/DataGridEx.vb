''' <summary>
''' DataGrid that hands every command key to its form first (CmdKeyEvent); the form may cancel it.
''' </summary>
Public Class DataGridEx
    Inherits DataGrid

    Public Event CmdKeyEvent(ByRef keyData As System.Windows.Forms.Keys, ByRef Cancel As Boolean)

    ''' <summary>
    ''' Raised once the grid is drawn, as DataGrid raises Paint on Windows (Mono's draws without
    ''' raising it); the user list highlights the rows it keeps chosen there.
    ''' </summary>
    Public Shadows Event Paint As PaintEventHandler

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        MyBase.OnPaint(e)
        RaiseEvent Paint(Me, e)
    End Sub

    ''' <summary>
    ''' Highlights a listed row not yet highlighted. Mono's DataGrid would draw the row again on every
    ''' call, and so raise Paint again; and it draws while the user list is read again, when rows that
    ''' Paint highlights may be gone.
    ''' </summary>
    Public Shadows Sub [Select](ByVal row As Integer)
        If keySelected IsNot Nothing Then
            keySelected.Add(row)
        End If
        If ListManager IsNot Nothing AndAlso row < ListManager.Count AndAlso Not IsSelected(row) Then
            MyBase.Select(row)
        End If
    End Sub

    ''' <summary>
    ''' Drops the highlight of a listed row that has it, for the same reasons as Select.
    ''' </summary>
    Public Shadows Sub UnSelect(ByVal row As Integer)
        If ListManager IsNot Nothing AndAlso row < ListManager.Count AndAlso IsSelected(row) Then
            MyBase.UnSelect(row)
        End If
    End Sub

    ''' <summary>
    ''' The cell under the cursor shows its column's TextBox, and Mono's TextBox takes both clicks of a
    ''' double-click on it: the grid then gets the second press where it fell and its DoubleClick, as on
    ''' a cell without the TextBox.
    ''' </summary>
    Protected Overrides Sub OnControlAdded(ByVal e As ControlEventArgs)
        MyBase.OnControlAdded(e)
        If TypeOf e.Control Is DataGridTextBox Then
            AddHandler e.Control.MouseDoubleClick, AddressOf TextBox_MouseDoubleClick
        End If
    End Sub

    Private Sub TextBox_MouseDoubleClick(ByVal sender As Object, ByVal e As MouseEventArgs)
        OnMouseDown(New MouseEventArgs(e.Button, e.Clicks, sender.Left + e.X, sender.Top + e.Y, e.Delta))
        OnDoubleClick(e)
    End Sub

    ''' <summary>
    ''' Draws the grid again once the form has taken the new current cell. Mono's grid paints while it
    ''' moves the cursor, before CurrentCellChanged, when the user list still keeps its old selection.
    ''' </summary>
    Protected Overrides Sub OnCurrentCellChanged(ByVal e As EventArgs)
        MyBase.OnCurrentCellChanged(e)
        Invalidate()
    End Sub

    ''' <summary>
    ''' The second press of a double-click drops the rows' highlight in Mono's grid; the paint in which
    ''' the user list highlights them again comes first, as on Windows.
    ''' </summary>
    Protected Overrides Sub OnDoubleClick(ByVal e As EventArgs)
        Update()
        MyBase.OnDoubleClick(e)
    End Sub

    ''' <summary>
    ''' Ends the edit with every column's edit box or drop-down hidden. Mono hides only the box of the
    ''' current cell, which it has already moved to the first cell when a list read again was emptied,
    ''' and no drop-down: the grid would keep showing the old value over the new rows.
    ''' </summary>
    Protected Overrides Sub CancelEditing()
        MyBase.CancelEditing()
        For Each c As Control In Controls
            If TypeOf c Is TextBox Or TypeOf c Is ComboBox Then
                c.Visible = False
            End If
        Next
    End Sub

    ''' <summary>
    ''' The list manager of the listed rows. It stays set while the grid has let go of an emptied list.
    ''' </summary>
    Private WithEvents rowList As CurrencyManager
    Private emptiedSource As Object
    Private emptiedMember As String

    Protected Overrides Sub OnDataSourceChanged(ByVal e As EventArgs)
        MyBase.OnDataSourceChanged(e)
        If DataSource IsNot Nothing Then
            emptiedSource = Nothing
            rowList = ListManager
        ElseIf emptiedSource Is Nothing Then
            rowList = Nothing
        End If
    End Sub

    ''' <summary>
    ''' A list emptied while bound, to be filled again. Mono's grid keeps its old scroll position, and
    ''' moves its cursor to the first row added before it has a row for it; that throw leaves it
    ''' ignoring every later move of the cursor. The grid lets go of the emptied list and takes it again
    ''' from the top: at once where it shows a new-row line, otherwise once the first row is in.
    ''' </summary>
    Private Sub rowList_ItemChanged(ByVal sender As Object, ByVal e As ItemChangedEventArgs) Handles rowList.ItemChanged
        If e.Index <> -1 Then
            Return
        End If
        If rowList.Count = 0 And emptiedSource Is Nothing Then
            emptiedSource = DataSource
            emptiedMember = DataMember
            MyBase.SetDataBinding(Nothing, "")
        End If
        If emptiedSource IsNot Nothing And (rowList.Count > 0 Or Not [ReadOnly]) Then
            MyBase.SetDataBinding(emptiedSource, emptiedMember)
        End If
    End Sub

    ''' <summary>
    ''' Rows the form highlights while the grid handles a key.
    ''' </summary>
    Private keySelected As ArrayList

    ''' <summary>
    ''' A key that moves the cursor: Mono's grid drops every highlight after CurrentCellChanged, so the
    ''' rows the form highlighted there are highlighted again.
    ''' </summary>
    Protected Overrides Function ProcessKeyPreview(ByRef m As Message) As Boolean
        keySelected = New ArrayList
        Dim done As Boolean = MyBase.ProcessKeyPreview(m)
        Dim rows As ArrayList = keySelected
        keySelected = Nothing
        For Each row As Integer In rows
            [Select](row)
        Next
        Return done
    End Function

    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        Dim cancel As Boolean = False
        RaiseEvent CmdKeyEvent(keyData, cancel)
        If cancel Then
            Return True
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    ''' <summary>
    ''' 1 starts editing the current cell, so typing goes straight into the new-row line.
    ''' </summary>
    Public Sub SetEditFlg(ByVal flg As Integer)
        If flg = 1 Then
            BeginEdit(TableStyles(0).GridColumnStyles(CurrentCell.ColumnNumber), CurrentCell.RowNumber)
        End If
    End Sub

    ''' <summary>
    ''' Puts the cursor back on the cell whose value was refused.
    ''' </summary>
    Public Sub SetErrCell(ByVal row As Integer, ByVal col As Integer)
        CurrentCell = New DataGridCell(row, col)
    End Sub

    ''' <summary>
    ''' 1 shows the hand cursor over the rows, which are clicked to choose.
    ''' </summary>
    Public Sub SetOnCursor(ByVal flg As Integer)
        If flg = 1 Then
            Cursor = Cursors.Hand
        Else
            Cursor = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' Scrolls so that the row is in view. A row past the list (the form passes the count once the
    ''' cursor already stands on the new-row line, which has added a pending row) leaves the cursor
    ''' where it is.
    ''' </summary>
    Public Sub SetTopRow(ByVal row As Integer)
        If row < BindingContext(DataSource, DataMember).Count Then
            CurrentCell = New DataGridCell(row, CurrentCell.ColumnNumber)
        End If
    End Sub
End Class

''' <summary>
''' Text column that paints the rows holding a stored reading (add) on a tinted background,
''' so they stand apart from the new-row line.
''' </summary>
Public Class MyDataGridTextBoxColumn
    Inherits DataGridTextBoxColumn

    Private rows As New ArrayList

    Public Sub clear()
        rows.Clear()
    End Sub

    Public Sub add(ByVal row As Integer)
        rows.Add(row)
    End Sub

    ''' <summary>
    ''' Writes the text box's text only while the box is shown. Mono marks its hidden box as typed
    ''' in when a key's character reaches the box after the key (Tab) has moved the cursor on, and
    ''' would write that old text into whichever row is current at the next move: after a save
    ''' reloads the rows, into another reading.
    ''' </summary>
    Protected Overrides Function Commit(ByVal dataSource As CurrencyManager, ByVal rowNum As Integer) As Boolean
        If Not TextBox.Visible Then
            Return True
        End If
        Return MyBase.Commit(dataSource, rowNum)
    End Function

    Protected Overloads Overrides Sub Paint(ByVal g As Graphics, ByVal bounds As Rectangle, ByVal source As CurrencyManager, ByVal rowNum As Integer, ByVal backBrush As Brush, ByVal foreBrush As Brush, ByVal alignToRight As Boolean)
        If rows.Contains(rowNum) Then
            backBrush = Brushes.Honeydew
        End If
        MyBase.Paint(g, bounds, source, rowNum, backBrush, foreBrush, alignToRight)
    End Sub
End Class

''' <summary>
''' Check box column with the same stored-row marking as MyDataGridTextBoxColumn.
''' </summary>
Public Class MyDataGridBoolColumn
    Inherits DataGridBoolColumn

    Private rows As New ArrayList

    Public Sub clear()
        rows.Clear()
    End Sub

    Public Sub add(ByVal row As Integer)
        rows.Add(row)
    End Sub

    Protected Overloads Overrides Sub Paint(ByVal g As Graphics, ByVal bounds As Rectangle, ByVal source As CurrencyManager, ByVal rowNum As Integer, ByVal backBrush As Brush, ByVal foreBrush As Brush, ByVal alignToRight As Boolean)
        If rows.Contains(rowNum) Then
            backBrush = Brushes.Honeydew
        End If
        MyBase.Paint(g, bounds, source, rowNum, backBrush, foreBrush, alignToRight)
    End Sub
End Class

''' <summary>
''' Column that shows the display text of its value and edits it with a drop-down list
''' taken from a DataView (displayMember shown, valueMember stored).
''' </summary>
Public Class DataGridComboBoxColumn
    Inherits MyDataGridTextBoxColumn

    Private WithEvents combo As New ComboBox
    Private editRow As Integer = -1
    Private editSource As CurrencyManager

    Public Sub New(ByVal dataSource As DataView, ByVal displayMember As String, ByVal valueMember As String)
        combo.DropDownStyle = ComboBoxStyle.DropDownList
        ' A binding context of its own: Mono fills a list control from its DataSource only when it
        ' has one as the DataSource is set, and gives none to a control added to a shown grid.
        combo.BindingContext = New BindingContext
        combo.DataSource = dataSource
        combo.DisplayMember = displayMember
        combo.ValueMember = valueMember
        combo.Visible = False
    End Sub

    Protected Overrides Function GetColumnValueAtRow(ByVal source As CurrencyManager, ByVal rowNum As Integer) As Object
        Dim value As Object = MyBase.GetColumnValueAtRow(source, rowNum)
        Dim view As DataView = combo.DataSource
        For Each r As DataRowView In view
            If CStr(r(combo.ValueMember)) = CStr(value) Then
                Return r(combo.DisplayMember)
            End If
        Next
        Return value
    End Function

    Protected Overloads Overrides Sub Edit(ByVal source As CurrencyManager, ByVal rowNum As Integer, ByVal bounds As Rectangle, ByVal [readOnly] As Boolean, ByVal instantText As String, ByVal cellIsVisible As Boolean)
        If combo.Parent Is Nothing Then
            DataGridTableStyle.DataGrid.Controls.Add(combo)
        End If
        editSource = source
        editRow = rowNum
        Dim value As Object = MyBase.GetColumnValueAtRow(source, rowNum)
        If Not IsDBNull(value) Then
            combo.SelectedValue = value
        End If
        combo.Bounds = bounds
        combo.Visible = cellIsVisible And Not [readOnly]
        If combo.Visible Then
            combo.BringToFront()
            combo.Focus()
        End If
    End Sub

    Protected Overrides Function Commit(ByVal dataSource As CurrencyManager, ByVal rowNum As Integer) As Boolean
        If combo.Visible Then
            combo.Visible = False
            If combo.SelectedValue IsNot Nothing Then
                SetColumnValueAtRow(dataSource, rowNum, combo.SelectedValue)
            End If
        End If
        Return True
    End Function

    Protected Overrides Sub Abort(ByVal rowNum As Integer)
        combo.Visible = False
    End Sub

    Private Sub combo_SelectionChangeCommitted(ByVal sender As Object, ByVal e As EventArgs) Handles combo.SelectionChangeCommitted
        ColumnStartedEditing(combo)
    End Sub
End Class
