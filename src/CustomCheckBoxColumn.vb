''' <summary>
''' The "All" tick-box column: a click on its header ticks every row, or clears them all when all are ticked.
''' </summary>
Public Class CustomCheckBoxColumn
    Inherits Telerik.WinControls.UI.GridViewCheckBoxColumn

    Protected Overrides Sub OnHeaderClick(ByVal grid As Telerik.WinControls.UI.RadGridView)
        grid.EndEdit()
        Dim todas As Boolean = True
        For i As Integer = 0 To grid.RowCount - 1
            If grid.Rows(i).Cells(Name).Value <> True Then todas = False
        Next
        For i As Integer = 0 To grid.RowCount - 1
            grid.Rows(i).Cells(Name).Value = Not todas
        Next
    End Sub
End Class
