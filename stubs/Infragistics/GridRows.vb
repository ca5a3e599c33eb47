' Stand-in for Infragistics' WinForms suite (commercial, not served here): the grid's rows and
' cells, each a view of a row of the bound DataTable.
Namespace Win.UltraWinGrid

    Public Class UltraGridRow
        Friend ReadOnly DataRow As DataRow

        Public ReadOnly Property Band As UltraGridBand
        Public ReadOnly Property Cells As CellsCollection

        Friend Sub New(band As UltraGridBand, dataRow As DataRow)
            Me.Band = band
            Me.DataRow = dataRow
            Cells = New CellsCollection(Me)
        End Sub

        ''' <summary>
        ''' The row of the inner grid that shows this row, or Nothing while a filter hides it.
        ''' </summary>
        Friend ReadOnly Property GridRow As DataGridViewRow
            Get
                For Each row As DataGridViewRow In Band.GridView.Rows
                    If TryCast(row.DataBoundItem, DataRowView)?.Row Is DataRow Then Return row
                Next
                Return Nothing
            End Get
        End Property

        Public ReadOnly Property Index As Integer
            Get
                Return Band.Grid.Rows.IndexOf(Me)
            End Get
        End Property

        Public ReadOnly Property IsDataRow As Boolean
            Get
                ' Always True in this stub, which builds a row only for each DataRow; in
                ' Infragistics it is False for rows that are not data rows, such as group-by rows.
                Return True
            End Get
        End Property

        Public ReadOnly Property IsFilteredOut As Boolean
            Get
                Return GridRow Is Nothing
            End Get
        End Property

        ''' <summary>
        ''' Here it only follows the filter and cannot be set, whereas in Infragistics Hidden is a
        ''' settable property of the row.
        ''' </summary>
        Public ReadOnly Property Hidden As Boolean
            Get
                Return IsFilteredOut
            End Get
        End Property

        Public Property Selected As Boolean
            Get
                Return GridRow IsNot Nothing AndAlso GridRow.Selected
            End Get
            Set(value As Boolean)
                Band.Grid.selectRow(Me, value)
            End Set
        End Property

        ''' <summary>
        ''' Ends a pending edit of the row and writes it into its DataRow.
        ''' </summary>
        Public Sub Update()
            If Band.GridView.CurrentRow IsNot Nothing AndAlso Band.GridView.CurrentRow Is GridRow Then Band.GridView.EndEdit()
            DataRow.EndEdit()
        End Sub

        ''' <summary>
        ''' Fits the row's height to its text, up to Override.RowSizingAutoMaxLines lines.
        ''' </summary>
        Public Sub PerformAutoSize()
            Dim row = GridRow
            If row Is Nothing Then Return
            Band.GridView.AutoResizeRow(row.Index, DataGridViewAutoSizeRowMode.AllCells)
            Dim maxLines = Band.Grid.DisplayLayout.Override.RowSizingAutoMaxLines
            If maxLines > 0 Then row.Height = Math.Min(row.Height, maxLines * Band.GridView.Font.Height + 6)
        End Sub
    End Class

    Public Class UltraGridCell
        Public ReadOnly Property Row As UltraGridRow
        Public ReadOnly Property Column As UltraGridColumn

        Friend Sub New(row As UltraGridRow, column As UltraGridColumn)
            Me.Row = row
            Me.Column = column
        End Sub

        Public Property Value As Object
            Get
                Return Row.DataRow(Column.Key)
            End Get
            Set(value As Object)
                Row.DataRow(Column.Key) = If(value, DBNull.Value)
            End Set
        End Property
    End Class

    Public Class CellsCollection
        Private ReadOnly mRow As UltraGridRow

        Friend Sub New(row As UltraGridRow)
            mRow = row
        End Sub

        Default Public ReadOnly Property Item(key As String) As UltraGridCell
            Get
                Return New UltraGridCell(mRow, mRow.Band.Columns(key))
            End Get
        End Property

        Default Public ReadOnly Property Item(index As Integer) As UltraGridCell
            Get
                Return New UltraGridCell(mRow, mRow.Band.Columns(index))
            End Get
        End Property
    End Class

    ''' <summary>
    ''' The rows of band 0 in their sorted order, the filtered-out ones included.
    ''' </summary>
    Public Class RowsCollection
        Implements IEnumerable(Of UltraGridRow)

        Private ReadOnly mGrid As UltraGrid

        Friend Sub New(grid As UltraGrid)
            mGrid = grid
        End Sub

        Private Function all() As List(Of UltraGridRow)
            Dim band = mGrid.DisplayLayout.Bands(0)
            If band.Table Is Nothing Then Return New List(Of UltraGridRow)
            Dim view As New DataView(band.Table, "", band.View.Sort, DataViewRowState.CurrentRows)
            Return view.Cast(Of DataRowView).Select(Function(r) mGrid.rowFor(band, r.Row)).ToList()
        End Function

        Default Public ReadOnly Property Item(index As Integer) As UltraGridRow
            Get
                Return all()(index)
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return all().Count
            End Get
        End Property

        Public ReadOnly Property FilteredInRowCount As Integer
            Get
                Return mGrid.DisplayLayout.Bands(0).GridView.Rows.Count
            End Get
        End Property

        Public Function IndexOf(row As UltraGridRow) As Integer
            Return all().IndexOf(row)
        End Function

        Public Function GetEnumerator() As IEnumerator(Of UltraGridRow) Implements IEnumerable(Of UltraGridRow).GetEnumerator
            Return all().GetEnumerator()
        End Function

        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function
    End Class

    ''' <summary>
    ''' The selected rows of band 0 in their shown order; Clear takes the selection away.
    ''' </summary>
    Public Class SelectedRowsCollection
        Inherits ObjectModel.ReadOnlyCollection(Of UltraGridRow)

        Private ReadOnly mGrid As UltraGrid

        Friend Sub New(grid As UltraGrid, rows As IList(Of UltraGridRow))
            MyBase.New(rows)
            mGrid = grid
        End Sub

        Public Sub Clear()
            mGrid.clearSelection()
        End Sub
    End Class

    Public Class Selected
        Public ReadOnly Property Rows As SelectedRowsCollection

        Friend Sub New(rows As SelectedRowsCollection)
            Me.Rows = rows
        End Sub
    End Class

End Namespace
