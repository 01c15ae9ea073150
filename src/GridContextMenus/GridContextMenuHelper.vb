Namespace GridContextMenus
''' <summary>
''' Shows a grid's row menu on a right click.
''' </summary>
Module GridContextMenuHelper
    ''' <summary>
    ''' On a right click on a cell, selects that cell's row and shows the menu at the mouse.
    ''' </summary>
    Public Sub ShowRowContextMenu(ByVal sender As Object, ByVal e As DataGridViewCellMouseEventArgs, ByVal grid As DataGridView, ByVal menu As ContextMenuStrip)
        If e.Button <> MouseButtons.Right Then Exit Sub
        If e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Exit Sub
        grid.ClearSelection()
        grid.CurrentCell = grid.Rows(e.RowIndex).Cells(e.ColumnIndex)
        grid.Rows(e.RowIndex).Selected = True
        menu.Show(grid, grid.PointToClient(Cursor.Position))
    End Sub
End Module
End Namespace
