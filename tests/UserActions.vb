''' <summary>
''' Mouse actions that a test does as a user does them.
''' </summary>
Friend Module UserActions
    ''' <summary>
    ''' Selects one row of a list as a click does: the rows selected before are deselected first.
    ''' </summary>
    Public Sub Pick(ByVal list As ListView, ByVal index As Integer)
        list.SelectedItems.Clear()
        list.Items(index).Selected = True
    End Sub

    ''' <summary>
    ''' Clicks a cell of the grid, through the control's own click handling.
    ''' </summary>
    Public Sub ClickCell(ByVal table As XPTable.Models.Table, ByVal row As Integer, ByVal column As Integer)
        Dim x As Integer = table.ColumnModel.Columns.Take(column).Sum(Function(c) c.Width) + 2
        Dim y As Integer = table.ColumnModel.HeaderHeight + row * table.TableModel.RowHeight + 2
        GetType(Control).GetMethod("OnMouseClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance) _
            .Invoke(table, {New MouseEventArgs(MouseButtons.Left, 1, x, y, 0)})
    End Sub
End Module
