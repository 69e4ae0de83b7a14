' Stand-in for Telerik UI for WinForms, written from the project's callers: RadGridView, a
' DataGridView inside a panel, with its own column, row and cell objects over the DataGridView's.
Namespace Telerik.WinControls.UI

    Public Enum GridViewAutoSizeColumnsMode
        None
        Fill
    End Enum

    Public Enum SystemRowPosition
        Bottom
    End Enum

    Public Class GridViewCellEventArgs
        Inherits EventArgs
        Public ReadOnly Property Row As GridViewRowInfo
        Public ReadOnly Property RowIndex As Integer
        Friend Sub New(row As GridViewRowInfo, rowIndex As Integer)
            Me.Row = row
            Me.RowIndex = rowIndex
        End Sub
    End Class

    Public Class CellValidatedEventArgs
        Inherits EventArgs
        Public ReadOnly Property RowIndex As Integer
        Friend Sub New(rowIndex As Integer)
            Me.RowIndex = rowIndex
        End Sub
    End Class

    Public Class CellValidatingEventArgs
        Inherits EventArgs
    End Class

    Public Class RowValidatedEventArgs
        Inherits EventArgs
    End Class

    ''' <summary>The editor of a tick box while its tick is being changed.</summary>
    Public Class RadCheckBoxEditor
        Public Property Value As Object
    End Class

    ''' <summary>A grid column, over a DataGridView column.</summary>
    Public Class GridViewDataColumn
        Friend ReadOnly Column As DataGridViewColumn
        Friend Sub New(column As DataGridViewColumn)
            Me.Column = column
            column.Tag = Me
        End Sub
        Friend Shared Function Wrap(column As DataGridViewColumn) As GridViewDataColumn
            Return If(TryCast(column.Tag, GridViewDataColumn), New GridViewDataColumn(column))
        End Function
        Public Property Name As String
            Get
                Return Column.Name
            End Get
            Set(value As String)
                Column.Name = value
            End Set
        End Property
        Public Property HeaderText As String
            Get
                Return Column.HeaderText
            End Get
            Set(value As String)
                Column.HeaderText = value
            End Set
        End Property
        Public WriteOnly Property Width As Integer
            Set(value As Integer)
                Column.Width = value
            End Set
        End Property
        Public WriteOnly Property [ReadOnly] As Boolean
            Set(value As Boolean)
                Column.ReadOnly = value
            End Set
        End Property
        Public WriteOnly Property IsVisible As Boolean
            Set(value As Boolean)
                Column.Visible = value
            End Set
        End Property
        Public WriteOnly Property FormatString As String
            Set(value As String)
                Column.DefaultCellStyle.Format = value
            End Set
        End Property
        Public WriteOnly Property AllowSort As Boolean
            Set(value As Boolean)
                Column.SortMode = If(value, DataGridViewColumnSortMode.Automatic, DataGridViewColumnSortMode.NotSortable)
            End Set
        End Property
        ''' <summary>Called when the column's header is clicked.</summary>
        Protected Friend Overridable Sub OnHeaderClick(grid As RadGridView)
        End Sub
    End Class

    Public Class GridViewTextBoxColumn
        Inherits GridViewDataColumn
        Public Sub New()
            MyBase.New(New DataGridViewTextBoxColumn())
        End Sub
    End Class

    Public Class GridViewCheckBoxColumn
        Inherits GridViewDataColumn
        Public Sub New()
            MyBase.New(New DataGridViewCheckBoxColumn())
        End Sub
    End Class

    Public Class GridViewColumnCollection
        Implements IEnumerable(Of GridViewDataColumn)
        Private ReadOnly grid As DataGridView
        Friend Sub New(grid As DataGridView)
            Me.grid = grid
        End Sub
        Default Public ReadOnly Property Item(index As Integer) As GridViewDataColumn
            Get
                Return GridViewDataColumn.Wrap(grid.Columns(index))
            End Get
        End Property
        ''' <summary>Found whatever the case; a missing name gives a column in no grid, so setting it changes nothing.</summary>
        Default Public ReadOnly Property Item(name As String) As GridViewDataColumn
            Get
                Dim i As Integer = IndexOf(name)
                Return If(i < 0, New GridViewDataColumn(New DataGridViewTextBoxColumn() With {.Name = name}), Item(i))
            End Get
        End Property
        Friend Function IndexOf(name As String) As Integer
            Dim c As DataGridViewColumn = grid.Columns.Cast(Of DataGridViewColumn)().FirstOrDefault(Function(x) String.Equals(x.Name, name, StringComparison.OrdinalIgnoreCase))
            Return If(c Is Nothing, -1, c.Index)
        End Function
        Public Sub Insert(index As Integer, column As GridViewDataColumn)
            grid.Columns.Insert(index, column.Column)
        End Sub
        Public Sub AddRange(ParamArray columns() As GridViewDataColumn)
            grid.Columns.AddRange(columns.Select(Function(c) c.Column).ToArray())
        End Sub
        Public Sub Clear()
            grid.Columns.Clear()
        End Sub
        Public Function GetEnumerator() As IEnumerator(Of GridViewDataColumn) Implements IEnumerable(Of GridViewDataColumn).GetEnumerator
            Return grid.Columns.Cast(Of DataGridViewColumn)().Select(AddressOf GridViewDataColumn.Wrap).ToList().GetEnumerator()
        End Function
        Private Function GetEnumerator1() As Collections.IEnumerator Implements Collections.IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function
    End Class

    Public Class GridViewCellInfo
        Private ReadOnly cell As DataGridViewCell
        Friend Sub New(cell As DataGridViewCell)
            Me.cell = cell
        End Sub
        Public Property Value As Object
            Get
                Return cell.Value
            End Get
            Set(value As Object)
                cell.Value = value
            End Set
        End Property
    End Class

    Public Class GridViewCellCollection
        Private ReadOnly row As DataGridViewRow
        Private ReadOnly columns As GridViewColumnCollection
        Friend Sub New(row As DataGridViewRow, columns As GridViewColumnCollection)
            Me.row = row
            Me.columns = columns
        End Sub
        Default Public ReadOnly Property Item(index As Integer) As GridViewCellInfo
            Get
                Return New GridViewCellInfo(row.Cells(index))
            End Get
        End Property
        ''' <summary>By column name, whatever the case; a missing name throws.</summary>
        Default Public ReadOnly Property Item(name As String) As GridViewCellInfo
            Get
                Return Item(columns.IndexOf(name))
            End Get
        End Property
    End Class

    Public Class GridViewRowInfo
        Public ReadOnly Property Cells As GridViewCellCollection
        Friend Sub New(row As DataGridViewRow, columns As GridViewColumnCollection)
            Cells = New GridViewCellCollection(row, columns)
        End Sub
    End Class

    Public Class GridViewRowCollection
        Private ReadOnly owner As RadGridView
        Friend Sub New(owner As RadGridView)
            Me.owner = owner
        End Sub
        Default Public ReadOnly Property Item(index As Integer) As GridViewRowInfo
            Get
                Return New GridViewRowInfo(owner.Grid.Rows(index), owner.Columns)
            End Get
        End Property
        Public Sub Add(ParamArray values() As Object)
            owner.Grid.Rows.Add(values)
        End Sub
        Public Sub Clear()
            owner.Grid.Rows.Clear()
        End Sub
    End Class

    Public Class GridViewTemplate
        Private ReadOnly owner As RadGridView
        Friend Sub New(owner As RadGridView)
            Me.owner = owner
        End Sub
        Public Property EnableFiltering As Boolean
        Public Property EnableGrouping As Boolean
        Public Property AddNewRowPosition As SystemRowPosition
        Public WriteOnly Property AllowAddNewRow As Boolean
            Set(value As Boolean)
                owner.AllowAddNewRow = value
            End Set
        End Property
        Public WriteOnly Property AllowDeleteRow As Boolean
            Set(value As Boolean)
                owner.AllowDeleteRow = value
            End Set
        End Property
        Public WriteOnly Property AutoSizeColumnsMode As GridViewAutoSizeColumnsMode
            Set(value As GridViewAutoSizeColumnsMode)
                owner.Grid.AutoSizeColumnsMode = If(value = GridViewAutoSizeColumnsMode.Fill, DataGridViewAutoSizeColumnsMode.Fill, DataGridViewAutoSizeColumnsMode.None)
            End Set
        End Property
        Public ReadOnly Property Columns As GridViewColumnCollection
            Get
                Return owner.Columns
            End Get
        End Property
        Public Sub BestFitColumns()
            owner.Grid.AutoResizeColumns(DataGridViewAutoSizeColumnsMode.AllCells)
        End Sub
    End Class

    Public Class GridTableElement
        Private ReadOnly owner As RadGridView
        Friend Sub New(owner As RadGridView)
            Me.owner = owner
        End Sub
        Public Sub UpdateView()
            owner.Grid.Invalidate()
        End Sub
    End Class

    ''' <summary>
    ''' Mono's DataGridView begins a new row in its source whenever the current cell lands on the new-row line,
    ''' also when ending or cancelling the new row's edit moves it there on the way to another cell; it takes
    ''' the line away with the current cell still on it, which cancels the row being begun and begins it
    ''' twice, writing the first, empty; and a move within an untouched new row cancels the row under the
    ''' cell moved to. In an empty grid it throws when it cancels the only row, and it begins the row in the
    ''' first column whatever cell was sent to. Here a row is begun only when the line was where the current cell
    ''' was sent, once that move is over, with the current cell off the line, which it also leaves before a
    ''' move within the line; the row is begun in the column sent to.
    ''' </summary>
    Friend Class NewRowGrid
        Inherits DataGridView
        Private depth As Integer
        Private toLine, begin, mouse As Boolean
        ''' <summary>The column sent to while a row is begun on the new-row line; otherwise -1.</summary>
        Private sentColumn As Integer = -1
        ''' <summary>The row clicked, or the row being edited that a move stays in, while that is handled; otherwise -1.</summary>
        Friend Staying As Integer = -1
        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            mouse = True
            Staying = HitTest(e.X, e.Y).RowIndex
            Try
                MyBase.OnMouseDown(e)
            Finally
                mouse = False
                Staying = -1
            End Try
        End Sub
        Protected Overrides Function SetCurrentCellAddressCore(columnIndex As Integer, rowIndex As Integer, setAnchorCellAddress As Boolean, validateCurrentCell As Boolean, throughMouseClick As Boolean) As Boolean
            If sentColumn >= 0 AndAlso rowIndex >= 0 Then columnIndex = sentColumn
            Dim within As Boolean = depth = 0 AndAlso IsCurrentCellInEditMode AndAlso CurrentCell.RowIndex = rowIndex
            If depth = 0 Then
                Dim line As Boolean = Not within AndAlso rowIndex >= 0 AndAlso rowIndex = NewRowIndex AndAlso (throughMouseClick OrElse Not mouse)
                If line Then LeaveLine()
                toLine = line
                begin = False
            End If
            Dim stayed As Integer = Staying
            If within Then Staying = rowIndex
            depth += 1
            Dim moved As Boolean
            Try
                moved = MyBase.SetCurrentCellAddressCore(columnIndex, rowIndex, setAnchorCellAddress, validateCurrentCell, throughMouseClick)
            Finally
                depth -= 1
                Staying = stayed
            End Try
            If depth = 0 AndAlso begin Then
                begin = False
                sentColumn = CurrentCell.ColumnIndex
                LeaveLine()
                Try
                    MyBase.OnUserAddedRow(New DataGridViewRowEventArgs(Rows(NewRowIndex)))
                Finally
                    sentColumn = -1
                End Try
            End If
            Return moved
        End Function
        Protected Overrides Sub OnUserAddedRow(e As DataGridViewRowEventArgs)
            begin = toLine
        End Sub
        ''' <summary>
        ''' Moves the current cell off the new-row line to the row above, in the same column; in an empty grid
        ''' to none, with the row begun there cancelled first in its source.
        ''' </summary>
        Private Sub LeaveLine()
            If CurrentCell IsNot Nothing AndAlso CurrentCell.RowIndex = NewRowIndex Then
                If NewRowIndex = 0 Then BindingContext(DataSource, DataMember).CancelCurrentEdit()
                CurrentCell = If(NewRowIndex > 0, Rows(NewRowIndex - 1).Cells(CurrentCell.ColumnIndex), Nothing)
            End If
        End Sub
    End Class

    ''' <summary>
    ''' A grid over a DataGridView. A tick is committed as soon as it is made, so CellValueChanged comes while
    ''' ActiveEditor is the tick box's editor; an empty grid shows the current grid provider's NoDataText.
    ''' </summary>
    Public Class RadGridView
        Inherits Panel
        Implements ISupportInitialize
        Friend WithEvents Grid As New NewRowGrid With {.Dock = DockStyle.Fill}
        Private checkEditor As RadCheckBoxEditor
        Private inCellValueChanged, inCellValidated As Boolean
        Public Event CellValueChanged(sender As Object, e As GridViewCellEventArgs)
        Public Event CellValidating(sender As Object, e As CellValidatingEventArgs)
        Public Event CellValidated(sender As Object, e As CellValidatedEventArgs)
        Public Event RowValidated(sender As Object, e As RowValidatedEventArgs)
        Public ReadOnly Property Columns As GridViewColumnCollection
        Public ReadOnly Property Rows As GridViewRowCollection
        Public ReadOnly Property MasterTemplate As GridViewTemplate
        Public ReadOnly Property TableElement As GridTableElement
        Public Property ThemeName As String
        Public Property RootElement As New RootElement
        Public Property AutoSizeRows As Boolean
        Public Property EnableFastScrolling As Boolean
        Public Property ShowGroupPanel As Boolean
        Public Property BeginEditMode As RadGridViewBeginEditMode

        Public Sub New()
            Columns = New GridViewColumnCollection(Grid)
            Rows = New GridViewRowCollection(Me)
            MasterTemplate = New GridViewTemplate(Me)
            TableElement = New GridTableElement(Me)
            Controls.Add(Grid)
        End Sub

        Public WriteOnly Property DataSource As Object
            Set(value As Object)
                Grid.DataSource = Nothing
                Grid.DataSource = value
            End Set
        End Property
        Public WriteOnly Property AllowAddNewRow As Boolean
            Set(value As Boolean)
                Grid.AllowUserToAddRows = value
            End Set
        End Property
        Public WriteOnly Property AllowDeleteRow As Boolean
            Set(value As Boolean)
                Grid.AllowUserToDeleteRows = value
            End Set
        End Property
        Public WriteOnly Property AllowEditRow As Boolean
            Set(value As Boolean)
                Grid.ReadOnly = Not value
            End Set
        End Property
        Public ReadOnly Property ColumnCount As Integer
            Get
                Return Grid.ColumnCount
            End Get
        End Property
        ''' <summary>The rows, the new-row line left out.</summary>
        Public ReadOnly Property RowCount As Integer
            Get
                Return Grid.Rows.Count - If(Grid.NewRowIndex >= 0, 1, 0)
            End Get
        End Property
        Public ReadOnly Property ActiveEditor As Object
            Get
                Return checkEditor
            End Get
        End Property
        Public Sub BeginEdit()
            Grid.BeginEdit(False)
        End Sub
        ''' <summary>Called by a CellValueChanged handler while the grid itself is committing the cell, it leaves the ending to the grid.</summary>
        Public Sub EndEdit()
            If inCellValueChanged AndAlso checkEditor Is Nothing Then Return
            Grid.EndEdit()
        End Sub

        Private Sub Grid_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles Grid.CellContentClick
            If Grid.IsCurrentCellInEditMode AndAlso TypeOf Grid.CurrentCell Is DataGridViewCheckBoxCell Then
                checkEditor = New RadCheckBoxEditor With {.Value = Grid.CurrentCell.EditedFormattedValue}
                Try
                    Grid.CommitEdit(DataGridViewDataErrorContexts.Commit)
                Finally
                    checkEditor = Nothing
                End Try
            End If
        End Sub
        ' A handler's EndEdit commits the cell again; the inner CellValueChanged and CellValidated are not raised.
        Private Sub Grid_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles Grid.CellValueChanged
            If e.RowIndex < 0 OrElse inCellValueChanged Then Return
            inCellValueChanged = True
            Try
                RaiseEvent CellValueChanged(Me, New GridViewCellEventArgs(Rows(e.RowIndex), e.RowIndex))
            Finally
                inCellValueChanged = False
            End Try
        End Sub
        Private Sub Grid_CellValidating(sender As Object, e As DataGridViewCellValidatingEventArgs) Handles Grid.CellValidating
            RaiseEvent CellValidating(Me, New CellValidatingEventArgs())
        End Sub
        Private Sub Grid_CellValidated(sender As Object, e As DataGridViewCellEventArgs) Handles Grid.CellValidated
            If e.RowIndex < 0 OrElse inCellValidated Then Return
            inCellValidated = True
            Try
                RaiseEvent CellValidated(Me, New CellValidatedEventArgs(e.RowIndex))
            Finally
                inCellValidated = False
            End Try
        End Sub
        ''' <summary>
        ''' A row left is written to its data source before RowValidated. Entering the new-row line
        ''' begins a new row in the source; while it is pending, only leaving that row ends it (Mono's
        ''' grid also leaves it when a click or move in it ends a cell's edit), and it is kept only when
        ''' something was typed into it.
        ''' </summary>
        Private Sub Grid_RowLeave(sender As Object, e As DataGridViewCellEventArgs) Handles Grid.RowLeave
            If Grid.DataSource IsNot Nothing Then
                Dim source As BindingManagerBase = Grid.BindingContext(Grid.DataSource, Grid.DataMember)
                Dim added As DataRowView = TryCast(If(source.Count > 0, source.Current, Nothing), DataRowView)
                If added Is Nothing OrElse Not added.IsNew Then
                    source.EndCurrentEdit()
                ElseIf e.RowIndex = source.Position AndAlso e.RowIndex <> Grid.Staying Then
                    If added.Row.ItemArray.All(Function(v) IsDBNull(v)) Then
                        source.CancelCurrentEdit()
                    Else
                        source.EndCurrentEdit()
                        ' Mono's grid shows the row written once more, at the end: that row goes.
                        Do While Grid.Rows.Count > source.Count + 1
                            Grid.Rows.RemoveAt(source.Count)
                        Loop
                    End If
                End If
            End If
            RaiseEvent RowValidated(Me, New RowValidatedEventArgs())
        End Sub
        Private Sub Grid_ColumnHeaderMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles Grid.ColumnHeaderMouseClick
            Columns(e.ColumnIndex).OnHeaderClick(Me)
        End Sub
        Private Sub Grid_Paint(sender As Object, e As PaintEventArgs) Handles Grid.Paint
            If RowCount = 0 Then
                Dim text As String = Global.Telerik.WinControls.Localization.LocalizationProvider(Of Localization.RadGridLocalizationProvider).CurrentProvider.GetLocalizedString("NoDataText")
                TextRenderer.DrawText(e.Graphics, text, Grid.Font, Grid.ClientRectangle, Grid.ForeColor, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
            End If
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
