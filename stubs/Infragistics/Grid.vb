' Stand-in for Infragistics' WinForms suite (commercial, not served here): the grid, a
' DataGridView over its DataSource with a filter row, the child rows of a DataSet's relation below
' it and the sums of its summary columns at its foot.
Namespace Win.UltraWinGrid

    Public Enum UltraGridAction
        ToggleCheckSelectedRows
    End Enum

    Public Class InitializeLayoutEventArgs
        Inherits EventArgs

        Public ReadOnly Property Layout As UltraGridLayout

        Public Sub New(layout As UltraGridLayout)
            Me.Layout = layout
        End Sub
    End Class

    Public Class InitializeRowEventArgs
        Inherits EventArgs

        Public ReadOnly Property Row As UltraGridRow

        Public Sub New(row As UltraGridRow)
            Me.Row = row
        End Sub
    End Class

    Public Class BeforeSelectChangeEventArgs
        Inherits CancelEventArgs

        Public ReadOnly Property Type As Type
        Public ReadOnly Property NewSelections As Selected

        Public Sub New(type As Type, newSelections As Selected)
            Me.Type = type
            Me.NewSelections = newSelections
        End Sub
    End Class

    Public Class AfterSelectChangeEventArgs
        Inherits EventArgs

        Public ReadOnly Property Type As Type

        Public Sub New(type As Type)
            Me.Type = type
        End Sub
    End Class

    Public Class AfterRowFilterChangedEventArgs
        Inherits EventArgs
    End Class

    Public Class CellEventArgs
        Inherits EventArgs

        Public ReadOnly Property Cell As UltraGridCell

        Public Sub New(cell As UltraGridCell)
            Me.Cell = cell
        End Sub
    End Class

    Public Class RowScrollRegion
        Private ReadOnly mGrid As UltraGrid

        Friend Sub New(grid As UltraGrid)
            mGrid = grid
        End Sub

        Public Sub ScrollRowIntoView(row As UltraGridRow)
            Dim gridRow = row.GridRow
            If gridRow IsNot Nothing AndAlso Not gridRow.Displayed AndAlso row.Band.GridView.IsHandleCreated Then
                row.Band.GridView.FirstDisplayedScrollingRowIndex = gridRow.Index
            End If
        End Sub
    End Class

    Public Class UltraGrid
        Inherits UserControl
        Implements ISupportInitialize

        ''' <summary>
        ''' A DataGridView that tells whether the user's mouse or keys, or a sort, are at work in it,
        ''' and when it has handled a click or key of the user that changed the selection.
        ''' </summary>
        Private Class InputGrid
            Inherits DataGridView

            Friend blnUserInput As Boolean
            Friend blnSorting As Boolean
            Friend Event UserSelectionChanged As EventHandler
            Private mblnSelectionChanged As Boolean

            Private Sub byUser(action As Action)
                Dim blnOuter = Not blnUserInput
                blnUserInput = True
                Try
                    action()
                Finally
                    If blnOuter Then
                        blnUserInput = False
                        If mblnSelectionChanged Then
                            mblnSelectionChanged = False
                            RaiseEvent UserSelectionChanged(Me, EventArgs.Empty)
                        End If
                    End If
                End Try
            End Sub

            Protected Overrides Sub OnSelectionChanged(e As EventArgs)
                mblnSelectionChanged = mblnSelectionChanged OrElse blnUserInput
                MyBase.OnSelectionChanged(e)
            End Sub

            Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
                byUser(Sub() MyBase.OnMouseDown(e))
            End Sub

            Protected Overrides Sub OnMouseMove(e As MouseEventArgs)
                byUser(Sub() MyBase.OnMouseMove(e))
            End Sub

            Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
                byUser(Sub() MyBase.OnMouseUp(e))
            End Sub

            Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
                byUser(Sub() MyBase.OnKeyDown(e))
            End Sub

            Protected Overrides Function ProcessDataGridViewKey(e As KeyEventArgs) As Boolean
                Dim blnDone As Boolean
                byUser(Sub() blnDone = MyBase.ProcessDataGridViewKey(e))
                Return blnDone
            End Function

            Public Overrides Sub Sort(dataGridViewColumn As DataGridViewColumn, direction As ListSortDirection)
                blnSorting = True
                Try
                    MyBase.Sort(dataGridViewColumn, direction)
                Finally
                    blnSorting = False
                End Try
            End Sub
        End Class

        Private WithEvents mGrid As New InputGrid
        Private WithEvents mFilterGrid As New DataGridView
        Private ReadOnly mChildGrid As New DataGridView
        Private ReadOnly mSummaryLabel As New Label
        Private WithEvents mSource As New BindingSource
        Private ReadOnly mChildSource As New BindingSource
        Private mDataSource As Object
        Private mblnSuppress As Boolean
        Private mLastSelection As New List(Of UltraGridRow)
        Private ReadOnly mRowCache As New Dictionary(Of DataRow, UltraGridRow)

        Public Event InitializeLayout(sender As Object, e As InitializeLayoutEventArgs)
        Public Event InitializeRow(sender As Object, e As InitializeRowEventArgs)
        Public Event BeforeSelectChange(sender As Object, e As BeforeSelectChangeEventArgs)
        Public Event AfterSelectChange(sender As Object, e As AfterSelectChangeEventArgs)
        Public Event AfterRowFilterChanged(sender As Object, e As AfterRowFilterChangedEventArgs)
        Public Event AfterSortChange As EventHandler
        Public Event AfterColPosChanged As EventHandler
        Public Event AfterGroupPosChanged As EventHandler
        Public Event ClickCellButton(sender As Object, e As CellEventArgs)

        Public ReadOnly Property DisplayLayout As UltraGridLayout
        Public ReadOnly Property Rows As RowsCollection
        Public ReadOnly Property ActiveRowScrollRegion As RowScrollRegion

        Public Sub New()
            DisplayLayout = New UltraGridLayout(Me)
            Rows = New RowsCollection(Me)
            ActiveRowScrollRegion = New RowScrollRegion(Me)
            DisplayLayout.Bands.Add(New UltraGridBand(Me, mGrid, mSource))
            For Each view In {mGrid, mFilterGrid, mChildGrid}
                view.BindingContext = New BindingContext()
                view.AllowUserToAddRows = False
                view.AllowUserToDeleteRows = False
                view.BackgroundColor = SystemColors.Window
            Next
            mGrid.Dock = DockStyle.Fill
            mGrid.AllowUserToOrderColumns = True
            mFilterGrid.Dock = DockStyle.Top
            mFilterGrid.ColumnHeadersVisible = False
            mFilterGrid.ScrollBars = ScrollBars.None
            mFilterGrid.Visible = False
            mChildGrid.Dock = DockStyle.Bottom
            mChildGrid.ReadOnly = True
            mChildGrid.Visible = False
            mSummaryLabel.Dock = DockStyle.Bottom
            mSummaryLabel.Visible = False
            Controls.AddRange(New Control() {mGrid, mFilterGrid, mSummaryLabel, mChildGrid})
        End Sub

        ''' <summary>
        ''' A DataTable, DataView or DataSet; of a DataSet the first table is band 0 and the rows of
        ''' its first child relation form band 1.
        ''' </summary>
        Public Property DataSource As Object
            Get
                Return mDataSource
            End Get
            Set(value As Object)
                mDataSource = value
                bind()
            End Set
        End Property

        Public ReadOnly Property Selected As Selected
            Get
                Return New Selected(New SelectedRowsCollection(Me, currentSelection()))
            End Get
        End Property

        Public Property ActiveRow As UltraGridRow
            Get
                If mGrid.CurrentRow Is Nothing Then Return Nothing
                Return rowFor(DisplayLayout.Bands(0), mGrid.CurrentRow)
            End Get
            Set(value As UltraGridRow)
                If value Is Nothing Then
                    mGrid.CurrentCell = Nothing
                ElseIf value.GridRow IsNot Nothing Then
                    mGrid.CurrentCell = value.GridRow.Cells.Cast(Of DataGridViewCell).First(Function(c) c.Visible)
                End If
                selectOnly(mLastSelection)
            End Set
        End Property

        ''' <summary>
        ''' Toggles the check boxes (the Boolean cells) of the selected rows.
        ''' </summary>
        Public Sub PerformAction(action As UltraGridAction)
            ' This stub ignores the action argument: every call toggles the Boolean cells of the
            ' selected rows.
            Dim band = DisplayLayout.Bands(0)
            For Each row In currentSelection()
                For Each column In band.Columns.Where(Function(c) band.Table.Columns(c.Key).DataType Is GetType(Boolean))
                    row.Cells(column.Key).Value = Not (TypeOf row.Cells(column.Key).Value Is Boolean AndAlso CBool(row.Cells(column.Key).Value))
                Next
            Next
        End Sub

        Friend Function rowFor(band As UltraGridBand, dataRow As DataRow) As UltraGridRow
            If Not mRowCache.ContainsKey(dataRow) Then mRowCache(dataRow) = New UltraGridRow(band, dataRow)
            Return mRowCache(dataRow)
        End Function

        ''' <summary>
        ''' The row that a row of the inner grid shows, or Nothing while the grid holds it unbound.
        ''' </summary>
        Friend Function rowFor(band As UltraGridBand, gridRow As DataGridViewRow) As UltraGridRow
            Dim rowView = TryCast(gridRow.DataBoundItem, DataRowView)
            Return If(rowView Is Nothing, Nothing, rowFor(band, rowView.Row))
        End Function

        Private Sub bind()
            Dim blnSuppress = mblnSuppress
            mblnSuppress = True
            mRowCache.Clear()
            Dim table As DataTable = Nothing
            Dim relation As DataRelation = Nothing
            ' Of a DataSet, this stub uses only the first table and its first child relation, and
            ' shows the child rows of the current parent row in a separate grid below.
            ' Infragistics instead nests the rows of every relation as bands under each parent
            ' row.
            If TypeOf mDataSource Is DataSet Then
                table = CType(mDataSource, DataSet).Tables(0)
                If table.ChildRelations.Count > 0 Then relation = table.ChildRelations(0)
            ElseIf TypeOf mDataSource Is DataView Then
                ' For a DataView, this stub binds the view's whole table, so the view's RowFilter
                ' and Sort are not applied; Infragistics shows the rows of the view itself.
                table = CType(mDataSource, DataView).Table
            Else
                table = TryCast(mDataSource, DataTable)
            End If

            Dim bands = DisplayLayout.Bands
            bands.RemoveRange(1, bands.Count - 1)
            mSource.DataSource = table
            bindView(mGrid, mSource, table)
            If table IsNot Nothing Then bands(0).attach(table)
            bands(0).applyFilter()
            bindView(mChildGrid, Nothing, Nothing)
            If relation IsNot Nothing Then
                mChildSource.DataSource = mSource
                mChildSource.DataMember = relation.RelationName
                bindView(mChildGrid, mChildSource, relation.ChildTable)
                Dim childBand As New UltraGridBand(Me, mChildGrid, mChildSource)
                childBand.attach(relation.ChildTable)
                bands.Add(childBand)
            End If
            mChildGrid.Visible = relation IsNot Nothing
            mLastSelection.Clear()
            selectOnly(mLastSelection)

            ' Any other kind of source leaves this grid empty and raises neither event, whereas
            ' Infragistics binds any list and raises InitializeLayout. InitializeRow is raised
            ' only here, once for each row at binding; Infragistics raises it again for rows that
            ' are added or changed later.
            If table IsNot Nothing Then
                RaiseEvent InitializeLayout(Me, New InitializeLayoutEventArgs(DisplayLayout))
                applyLayout()
                For Each row In Rows
                    RaiseEvent InitializeRow(Me, New InitializeRowEventArgs(row))
                Next
            End If
            mblnSuppress = blnSuppress
        End Sub

        ''' <summary>
        ''' Binds the inner grid with a column of its own for each column of the table, so that the
        ''' columns keep their settings when the rows are sorted or the parent row changes.
        ''' </summary>
        Private Shared Sub bindView(view As DataGridView, source As BindingSource, table As DataTable)
            view.DataSource = Nothing
            view.Columns.Clear()
            view.AutoGenerateColumns = False
            If table Is Nothing Then Return
            For Each dataColumn As DataColumn In table.Columns
                Dim gridColumn As DataGridViewColumn = If(dataColumn.DataType Is GetType(Boolean), New DataGridViewCheckBoxColumn(), New DataGridViewTextBoxColumn())
                gridColumn.Name = dataColumn.ColumnName
                gridColumn.DataPropertyName = dataColumn.ColumnName
                gridColumn.HeaderText = dataColumn.Caption
                gridColumn.SortMode = DataGridViewColumnSortMode.Automatic
                view.Columns.Add(gridColumn)
            Next
            view.DataSource = source
        End Sub

        ''' <summary>
        ''' Brings the layout's settings onto the inner grids.
        ''' </summary>
        Private Sub applyLayout()
            Dim override = DisplayLayout.Override
            mGrid.MultiSelect = override.SelectTypeRow = SelectType.Extended
            mGrid.SelectionMode = If(override.CellClickAction = CellClickAction.RowSelect, DataGridViewSelectionMode.FullRowSelect, DataGridViewSelectionMode.RowHeaderSelect)
            mGrid.RowHeadersVisible = override.RowSelectors <> DefaultableBoolean.False
            mFilterGrid.RowHeadersVisible = mGrid.RowHeadersVisible
            If Not override.RowAppearance.BackColor.IsEmpty Then mGrid.DefaultCellStyle.BackColor = override.RowAppearance.BackColor
            If Not override.ActiveRowAppearance.BackColor.IsEmpty Then mGrid.DefaultCellStyle.SelectionBackColor = override.ActiveRowAppearance.BackColor
            If Not override.ActiveRowAppearance.ForeColor.IsEmpty Then mGrid.DefaultCellStyle.SelectionForeColor = override.ActiveRowAppearance.ForeColor
            If Not DisplayLayout.Appearance.BackColor.IsEmpty Then mGrid.BackgroundColor = DisplayLayout.Appearance.BackColor
            mGrid.ColumnHeadersDefaultCellStyle.Alignment = override.HeaderAppearance.CellAlignment()
            For Each band In DisplayLayout.Bands
                For Each column In band.Columns
                    column.apply(override)
                Next
            Next
            DisplayLayout.applyLoaded()
            mFilterGrid.Visible = override.AllowRowFiltering = DefaultableBoolean.True AndAlso override.FilterUIType = FilterUIType.FilterRow
            buildFilterRow()
            showSummaries()
        End Sub

        ''' <summary>
        ''' One text cell above each column of band 0, holding the text that its rows must contain.
        ''' </summary>
        Private Sub buildFilterRow()
            Dim band = DisplayLayout.Bands(0)
            mFilterGrid.Columns.Clear()
            For Each column In band.Columns
                mFilterGrid.Columns.Add(column.Key, column.GridColumn.HeaderText)
            Next
            If mFilterGrid.Columns.Count = 0 Then Return
            mFilterGrid.Rows.Add()
            For Each column In band.Columns
                Dim text As String = Nothing
                band.ColumnFilters.Conditions.TryGetValue(column.Key, text)
                mFilterGrid.Rows(0).Cells(column.Key).Value = text
            Next
            syncFilterColumns()
            mFilterGrid.Height = mFilterGrid.Rows(0).Height + 2
        End Sub

        Private Sub syncFilterColumns() Handles mGrid.ColumnWidthChanged, mGrid.ColumnStateChanged, mGrid.ColumnDisplayIndexChanged, mGrid.Scroll
            For Each gridColumn As DataGridViewColumn In mGrid.Columns
                If Not mFilterGrid.Columns.Contains(gridColumn.Name) Then Continue For
                With mFilterGrid.Columns(gridColumn.Name)
                    .Visible = gridColumn.Visible
                    .Width = gridColumn.Width
                    .DisplayIndex = gridColumn.DisplayIndex
                End With
            Next
        End Sub

        ''' <summary>
        ''' A filter text that the user has entered, or that was set in a filter cell, filters band 0.
        ''' </summary>
        Private Sub mFilterGrid_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles mFilterGrid.CellValueChanged, mFilterGrid.CellEndEdit
            If e.RowIndex < 0 Then Return
            Dim band = DisplayLayout.Bands(0)
            If Not band.ColumnFilters.setCondition(mFilterGrid.Columns(e.ColumnIndex).Name, Convert.ToString(mFilterGrid.Rows(e.RowIndex).Cells(e.ColumnIndex).Value)) Then Return
            band.applyFilter()
            RaiseEvent AfterRowFilterChanged(Me, New AfterRowFilterChangedEventArgs())
        End Sub

        ''' <summary>
        ''' This stub shows every summary as the sum of its source column, all in one label at the
        ''' foot of the control. In Infragistics each summary sits under its own column and can be
        ''' of another kind, such as a count or an average.
        ''' </summary>
        Private Sub showSummaries() Handles mSource.ListChanged
            Dim band = DisplayLayout.Bands(0)
            mSummaryLabel.Text = String.Join("    ", band.Summaries.Select(
                Function(s) "Σ " & s.SourceColumn.GridColumn.HeaderText & ": " & band.sum(s.SourceColumn.Key).ToString()))
            mSummaryLabel.Visible = band.Summaries.Count > 0
        End Sub

        ''' <summary>
        ''' The selected rows of band 0 in their shown order.
        ''' </summary>
        Private Function currentSelection() As List(Of UltraGridRow)
            Dim band = DisplayLayout.Bands(0)
            Return mGrid.Rows.Cast(Of DataGridViewRow).Where(Function(r) r.Selected).Select(
                Function(r) rowFor(band, r)).Where(Function(r) r IsNot Nothing).ToList()
        End Function

        Friend Sub selectRow(row As UltraGridRow, blnSelected As Boolean)
            Dim rows = If(blnSelected AndAlso Not mGrid.MultiSelect, New List(Of UltraGridRow), currentSelection())
            rows.Remove(row)
            If blnSelected Then rows.Add(row)
            selectOnly(rows)
            checkSelection()
        End Sub

        Friend Sub clearSelection()
            selectOnly(New List(Of UltraGridRow))
            checkSelection()
        End Sub

        ''' <summary>
        ''' The user's selection is checked once the inner grid has handled the click or key, which
        ''' may change it in several steps; one that the inner grid makes by itself, as when it is
        ''' bound, shown, filtered or sorted, is taken back.
        ''' </summary>
        Private Sub mGrid_SelectionChanged(sender As Object, e As EventArgs) Handles mGrid.SelectionChanged
            If mblnSuppress OrElse Disposing OrElse mGrid.blnSorting OrElse mGrid.blnUserInput Then Return
            selectOnly(mLastSelection)
        End Sub

        Private Sub mGrid_UserSelectionChanged(sender As Object, e As EventArgs) Handles mGrid.UserSelectionChanged
            If Not (mblnSuppress OrElse Disposing OrElse IsDisposed) Then checkSelection()
        End Sub

        ''' <summary>
        ''' Runs the action with no selection events.
        ''' </summary>
        Private Sub suppressed(action As Action)
            Dim blnSuppress = mblnSuppress
            mblnSuppress = True
            Try
                action()
            Finally
                mblnSuppress = blnSuppress
            End Try
        End Sub

        ''' <summary>
        ''' Runs a change of the shown rows, such as a filter or a sort, and then selects again the
        ''' selected rows that are still shown.
        ''' </summary>
        Friend Sub changeRows(change As Action)
            suppressed(change)
            selectOnly(mLastSelection)
        End Sub

        ''' <summary>
        ''' Selects exactly these rows of band 0, those that are shown, with no selection events.
        ''' </summary>
        Private Sub selectOnly(rows As List(Of UltraGridRow))
            suppressed(Sub()
                           Dim band = DisplayLayout.Bands(0)
                           For Each gridRow As DataGridViewRow In mGrid.Rows
                               gridRow.Selected = rows.Contains(rowFor(band, gridRow))
                           Next
                       End Sub)
        End Sub

        ''' <summary>
        ''' Raises BeforeSelectChange and, unless it is cancelled, AfterSelectChange, whenever the
        ''' selected rows are no longer those of the last change; a cancel brings those back.
        ''' </summary>
        Private Sub checkSelection()
            ' Infragistics raises BeforeSelectChange before the selection changes, but this stub
            ' raises it only after the inner grid has already changed it. Selected, read in a
            ' handler here, therefore already gives the new rows.
            Dim newSelection = currentSelection()
            If newSelection.SequenceEqual(mLastSelection) Then Return
            Dim before As New BeforeSelectChangeEventArgs(GetType(UltraGridRow), New Selected(New SelectedRowsCollection(Me, newSelection)))
            RaiseEvent BeforeSelectChange(Me, before)
            If before.Cancel Then
                selectOnly(mLastSelection)
                Return
            End If
            mLastSelection = newSelection
            RaiseEvent AfterSelectChange(Me, New AfterSelectChangeEventArgs(GetType(UltraGridRow)))
        End Sub

        Private Sub mGrid_Sorted(sender As Object, e As EventArgs) Handles mGrid.Sorted
            selectOnly(mLastSelection)
            RaiseEvent AfterSortChange(Me, e)
        End Sub

        Private Sub mGrid_ColumnDisplayIndexChanged(sender As Object, e As DataGridViewColumnEventArgs) Handles mGrid.ColumnDisplayIndexChanged
            RaiseEvent AfterColPosChanged(Me, e)
        End Sub

        Private Sub mGrid_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles mGrid.CellContentClick
            If e.RowIndex < 0 OrElse TypeOf mGrid.Columns(e.ColumnIndex) IsNot DataGridViewButtonColumn Then Return
            Dim row = rowFor(DisplayLayout.Bands(0), mGrid.Rows(e.RowIndex))
            RaiseEvent ClickCellButton(Me, New CellEventArgs(row.Cells(mGrid.Columns(e.ColumnIndex).Name)))
        End Sub

        ''' <summary>
        ''' Draws CellButtonAppearance.Image in the middle of a button cell.
        ''' </summary>
        Private Sub mGrid_CellPainting(sender As Object, e As DataGridViewCellPaintingEventArgs) Handles mGrid.CellPainting
            If e.RowIndex < 0 OrElse e.ColumnIndex < 0 OrElse TypeOf mGrid.Columns(e.ColumnIndex) IsNot DataGridViewButtonColumn Then Return
            Dim image = TryCast(DisplayLayout.Bands(0).Columns(mGrid.Columns(e.ColumnIndex).Name).CellButtonAppearance.Image, Image)
            If image Is Nothing Then Return
            e.Paint(e.ClipBounds, DataGridViewPaintParts.All And Not DataGridViewPaintParts.ContentForeground)
            Dim size = Math.Min(Math.Min(image.Width, e.CellBounds.Width - 6), e.CellBounds.Height - 6)
            e.Graphics.DrawImage(image, e.CellBounds.X + (e.CellBounds.Width - size) \ 2, e.CellBounds.Y + (e.CellBounds.Height - size) \ 2, size, size)
            e.Handled = True
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            SuspendLayout()
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            ResumeLayout()
        End Sub
    End Class

End Namespace
