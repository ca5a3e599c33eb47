' Stand-in for Infragistics' WinForms suite (commercial, not served here): the grid's layout, its
' bands and columns, on plain WinForms.
Imports System.IO
Imports System.Xml

Namespace Win.UltraWinGrid

    ''' <summary>
    ''' Models the grid layout, its bands and its columns on WinForms DataGridView columns bound
    ''' through a BindingSource. Filters and sorts are passed to the band's BindingSource through
    ''' the grid's changeRows. A layout loaded from XML is kept and applied again by applyLoaded, so
    ''' it also holds for sources bound later. Most override, appearance and box settings are plain
    ''' properties, and the code shown here never reads them; UltraGridColumn.apply reads only
    ''' CellClickAction and AllowUpdate.
    ''' </summary>
    Public Enum SelectType
        [Default]
        [Single]
        Extended
    End Enum

    Public Enum CellClickAction
        [Default]
        Edit
        EditAndSelectText
        RowSelect
    End Enum

    Public Enum Activation
        AllowEdit
        NoEdit
    End Enum

    Public Enum ColumnStyle
        [Default]
        Button
    End Enum

    Public Enum ButtonDisplayStyle
        [Default]
        Always
    End Enum

    Public Enum ColumnAutoSizeMode
        [Default]
        AllRowsInBand
    End Enum

    Public Enum PerformAutoSizeType
        VisibleRows
    End Enum

    Public Enum FilterOperandStyle
        [Default]
        Combo
    End Enum

    Public Enum FilterOperatorDefaultValue
        [Default]
        Contains
    End Enum

    Public Enum FilterUIType
        [Default]
        FilterRow
    End Enum

    Public Enum HeaderClickAction
        [Default]
        SortSingle
        SortMulti
    End Enum

    Public Enum ScrollBounds
        [Default]
        ScrollToFill
    End Enum

    Public Enum ScrollStyle
        [Default]
        Immediate
    End Enum

    Public Enum ViewStyleBand
        [Default]
        OutlookGroupBy
    End Enum

    Public Enum AddNewBoxStyle
        [Default]
        Compact
    End Enum

    Public Enum AllowAddNew
        [Default]
        No
    End Enum

    Public Enum AllowRowSummaries
        [Default]
        BasedOnDataType
    End Enum

    Public Enum SummaryType
        Sum
    End Enum

    Public Enum PropertyCategories
        All
    End Enum

    ''' <summary>
    ''' Settings for every band; the grid applies them each time a source is bound.
    ''' </summary>
    Public Class UltraGridOverride
        Public Property ActiveCellAppearance As New Appearance
        Public Property ActiveRowAppearance As New Appearance
        Public Property ActiveRowCellAppearance As New Appearance
        Public Property CardAreaAppearance As New Appearance
        Public Property CellAppearance As New Appearance
        Public Property GroupByRowAppearance As New Appearance
        Public Property HeaderAppearance As New Appearance
        Public Property RowAppearance As New Appearance
        Public Property TemplateAddRowAppearance As New Appearance
        Public Property AllowAddNew As AllowAddNew
        Public Property AllowRowFiltering As DefaultableBoolean
        Public Property AllowRowSummaries As AllowRowSummaries
        Public Property AllowUpdate As DefaultableBoolean
        Public Property BorderStyleCell As UIElementBorderStyle
        Public Property BorderStyleRow As UIElementBorderStyle
        Public Property CellClickAction As CellClickAction
        Public Property CellPadding As Integer
        Public Property ColumnAutoSizeMode As ColumnAutoSizeMode
        Public Property FilterOperandStyle As FilterOperandStyle
        Public Property FilterOperatorDefaultValue As FilterOperatorDefaultValue
        Public Property FilterUIType As FilterUIType
        Public Property HeaderClickAction As HeaderClickAction
        Public Property HeaderStyle As HeaderStyle
        Public Property RowSelectors As DefaultableBoolean
        Public Property RowSizingAutoMaxLines As Integer
        Public Property SelectTypeRow As SelectType
    End Class

    Public Class GroupByBox
        Public Property Appearance As New Appearance
        Public Property BandLabelAppearance As New Appearance
        Public Property PromptAppearance As New Appearance
        Public Property BorderStyle As UIElementBorderStyle
    End Class

    Public Class AddNewBox
        Public Property Style As AddNewBoxStyle
    End Class

    Public Class UltraGridLayout
        Private ReadOnly mGrid As UltraGrid
        Private mLoaded As XmlDocument

        Public Property Appearance As New Appearance
        Public Property BorderStyle As UIElementBorderStyle
        Public Property CaptionVisible As DefaultableBoolean
        Public Property MaxColScrollRegions As Integer
        Public Property MaxRowScrollRegions As Integer
        Public Property ScrollBounds As ScrollBounds
        Public Property ScrollStyle As ScrollStyle
        Public Property ViewStyleBand As ViewStyleBand
        Public ReadOnly Property GroupByBox As New GroupByBox
        Public ReadOnly Property AddNewBox As New AddNewBox
        Public ReadOnly Property Override As New UltraGridOverride
        Public ReadOnly Property Bands As New List(Of UltraGridBand)

        Friend Sub New(grid As UltraGrid)
            mGrid = grid
        End Sub

        Public Sub RefreshFilters()
            For Each band In Bands
                band.applyFilter()
            Next
        End Sub

        ''' <summary>
        ''' Writes each band's sort and its columns' order, width and hidden state as XML.
        ''' </summary>
        Public Sub Save(stream As Stream, categories As PropertyCategories)
            ' The categories argument is ignored here. Infragistics saves the layout properties of
            ' the categories it is given, but this stub always writes only each band's sort and
            ' each column's key, position, width and hidden flag.
            Using writer = XmlWriter.Create(stream, New XmlWriterSettings With {.CloseOutput = False})
                writer.WriteStartElement("layout")
                For Each band In Bands
                    writer.WriteStartElement("band")
                    writer.WriteAttributeString("sort", band.View.Sort)
                    For Each column In band.Columns
                        writer.WriteStartElement("column")
                        writer.WriteAttributeString("key", column.Key)
                        writer.WriteAttributeString("position", column.GridColumn.DisplayIndex.ToString())
                        writer.WriteAttributeString("width", column.GridColumn.Width.ToString())
                        writer.WriteAttributeString("hidden", column.Hidden.ToString())
                        writer.WriteEndElement()
                    Next
                    writer.WriteEndElement()
                Next
                writer.WriteEndElement()
            End Using
        End Sub

        ''' <summary>
        ''' Reads a layout that Save wrote; it holds for the bound source and each one bound later.
        ''' </summary>
        Public Sub Load(stream As Stream, categories As PropertyCategories)
            ' The categories argument is ignored here as in Save. Unlike Infragistics, loading
            ' restores only the sort and the columns' hidden flag, width and position, and only
            ' for keys the band still has.
            mLoaded = New XmlDocument()
            mLoaded.Load(stream)
            applyLoaded()
        End Sub

        Friend Sub applyLoaded()
            If mLoaded Is Nothing Then Return
            Dim bandNodes = mLoaded.DocumentElement.SelectNodes("band")
            For i = 0 To Math.Min(bandNodes.Count, Bands.Count) - 1
                Dim band = Bands(i)
                If band.View Is Nothing Then Continue For
                For Each node As XmlElement In bandNodes(i).SelectNodes("column")
                    If Not band.Columns.Exists(node.GetAttribute("key")) Then Continue For
                    Dim column = band.Columns(node.GetAttribute("key"))
                    column.Hidden = Boolean.Parse(node.GetAttribute("hidden"))
                    column.GridColumn.Width = Integer.Parse(node.GetAttribute("width"))
                    column.GridColumn.DisplayIndex = Math.Min(Integer.Parse(node.GetAttribute("position")), band.Columns.Count - 1)
                Next
                Dim sort = CType(bandNodes(i), XmlElement).GetAttribute("sort")
                mGrid.changeRows(Sub() band.Source.Sort = sort)
            Next
        End Sub
    End Class

    ''' <summary>
    ''' One table of the source: band 0 is the grid's own list, band 1 the child rows of the
    ''' selected parent.
    ''' </summary>
    Public Class UltraGridBand
        Friend ReadOnly Grid As UltraGrid
        Friend GridView As DataGridView
        Friend Source As BindingSource
        Friend Table As DataTable

        Public ReadOnly Property Columns As New ColumnsCollection
        Public ReadOnly Property ColumnFilters As New ColumnFiltersCollection
        Public ReadOnly Property SortedColumns As SortedColumnsCollection
        Public ReadOnly Property Summaries As New SummariesCollection

        Friend Sub New(grid As UltraGrid, gridView As DataGridView, source As BindingSource)
            Me.Grid = grid
            Me.GridView = gridView
            Me.Source = source
            SortedColumns = New SortedColumnsCollection(Me)
        End Sub

        Friend ReadOnly Property View As DataView
            Get
                Return TryCast(Source.List, DataView)
            End Get
        End Property

        ''' <summary>
        ''' Takes the columns of a newly bound table.
        ''' </summary>
        Friend Sub attach(table As DataTable)
            Me.Table = table
            Columns.Clear()
            Summaries.Clear()
            For Each gridColumn As DataGridViewColumn In GridView.Columns
                Columns.Add(New UltraGridColumn(Me, gridColumn.Name, gridColumn))
            Next
        End Sub

        ''' <summary>
        ''' Shows only the rows in which every filtered column contains its filter text, in any case.
        ''' </summary>
        Friend Sub applyFilter()
            If View Is Nothing Then Return
            Dim strFilter = String.Join(" AND ", ColumnFilters.Conditions.Select(
                Function(c) String.Format("CONVERT([{0}], 'System.String') LIKE '%{1}%'",
                    c.Key.Replace("]", "\]"), escapeLike(c.Value))))
            Grid.changeRows(Sub() Source.Filter = strFilter)
        End Sub

        Private Shared Function escapeLike(text As String) As String
            Dim escaped As New Text.StringBuilder
            For Each c In text
                If "*%[]".Contains(c) Then
                    escaped.Append("[").Append(c).Append("]")
                ElseIf c = "'"c Then
                    escaped.Append("''")
                Else
                    escaped.Append(c)
                End If
            Next
            Return escaped.ToString()
        End Function

        ''' <summary>
        ''' Sizes the visible columns to their shown cells (and headers), or all to the widest.
        ''' </summary>
        Public Sub PerformAutoResizeColumns(blnSameWidth As Boolean, autoSizeType As PerformAutoSizeType, Optional blnIncludeHeader As Boolean = False)
            GridView.AutoResizeColumns(If(blnIncludeHeader, DataGridViewAutoSizeColumnsMode.DisplayedCells, DataGridViewAutoSizeColumnsMode.DisplayedCellsExceptHeader))
            Dim visible = Columns.Where(Function(c) Not c.Hidden).ToList()
            If blnSameWidth AndAlso visible.Count > 0 Then
                Dim widest = visible.Max(Function(c) c.GridColumn.Width)
                visible.ForEach(Sub(c) c.GridColumn.Width = widest)
            End If
            visible.ForEach(Sub(c) c.applyWidthLimits())
        End Sub

        ''' <summary>
        ''' The sum of a column over the rows that the filter shows; text that is no number counts 0.
        ''' </summary>
        Friend Function sum(key As String) As Decimal
            Dim total As Decimal
            For Each rowView As DataRowView In View
                Dim value As Decimal
                If Decimal.TryParse(Convert.ToString(rowView(key)), value) Then total += value
            Next
            Return total
        End Function
    End Class

    Public Class UltraGridColumn
        Private mblnHidden As Boolean

        Public ReadOnly Property Band As UltraGridBand
        Public ReadOnly Property Key As String
        Friend Property GridColumn As DataGridViewColumn

        Public Property CellAppearance As New Appearance
        Public Property CellButtonAppearance As New Appearance
        Public Property CellActivation As Activation
        Public Property CellClickAction As CellClickAction
        Public Property CellMultiLine As DefaultableBoolean
        Public Property VertScrollBar As Boolean
        Public Property MinWidth As Integer
        Public Property MaxWidth As Integer
        Public Property Style As ColumnStyle
        Public Property ButtonDisplayStyle As ButtonDisplayStyle

        Friend Sub New(band As UltraGridBand, key As String, gridColumn As DataGridViewColumn)
            Me.Band = band
            Me.Key = key
            Me.GridColumn = gridColumn
        End Sub

        Public Property Hidden As Boolean
            Get
                Return mblnHidden
            End Get
            Set(value As Boolean)
                mblnHidden = value
                GridColumn.Visible = Not value
            End Set
        End Property

        Friend Sub applyWidthLimits()
            If MinWidth > 0 Then GridColumn.MinimumWidth = MinWidth
            If MaxWidth > 0 AndAlso GridColumn.Width > MaxWidth Then GridColumn.Width = MaxWidth
        End Sub

        ''' <summary>
        ''' Brings the column's settings onto its grid column; a button column becomes one.
        ''' </summary>
        Friend Sub apply(override As UltraGridOverride)
            If Style = ColumnStyle.Button AndAlso TypeOf GridColumn IsNot DataGridViewButtonColumn Then
                Dim buttonColumn As New DataGridViewButtonColumn With {
                    .Name = GridColumn.Name, .DataPropertyName = GridColumn.DataPropertyName,
                    .HeaderText = GridColumn.HeaderText, .Width = GridColumn.Width}
                Dim index = GridColumn.Index
                Band.GridView.Columns.RemoveAt(index)
                Band.GridView.Columns.Insert(index, buttonColumn)
                GridColumn = buttonColumn
                GridColumn.Visible = Not mblnHidden
            End If
            GridColumn.DefaultCellStyle.Alignment = CellAppearance.CellAlignment()
            If CellMultiLine <> DefaultableBoolean.Default Then
                GridColumn.DefaultCellStyle.WrapMode = If(CellMultiLine = DefaultableBoolean.True, DataGridViewTriState.True, DataGridViewTriState.False)
            End If
            Dim action = If(CellClickAction = CellClickAction.Default, override.CellClickAction, CellClickAction)
            GridColumn.ReadOnly = override.AllowUpdate = DefaultableBoolean.False OrElse action = CellClickAction.RowSelect OrElse CellActivation = Activation.NoEdit
            applyWidthLimits()
        End Sub
    End Class

    Public Class ColumnsCollection
        Inherits ObjectModel.KeyedCollection(Of String, UltraGridColumn)

        Protected Overrides Function GetKeyForItem(item As UltraGridColumn) As String
            Return item.Key
        End Function

        Public Overloads Function IndexOf(key As String) As Integer
            Return If(Contains(key), IndexOf(Item(key)), -1)
        End Function

        Public Function Exists(key As String) As Boolean
            Return Contains(key)
        End Function
    End Class

    Public Class ColumnFiltersCollection
        Friend ReadOnly Conditions As New Dictionary(Of String, String)

        ''' <summary>
        ''' The number of columns that filter the rows.
        ''' </summary>
        Public ReadOnly Property Count As Integer
            Get
                Return Conditions.Count
            End Get
        End Property

        ''' <summary>
        ''' Sets the column's filter text, none for an empty one; False when it stays as it was.
        ''' </summary>
        Friend Function setCondition(key As String, text As String) As Boolean
            Dim oldText As String = Nothing
            Conditions.TryGetValue(key, oldText)
            If String.IsNullOrEmpty(text) Then Conditions.Remove(key) Else Conditions(key) = text
            Return If(oldText, "") <> If(text, "")
        End Function
    End Class

    Public Class SortedColumnsCollection
        Private ReadOnly mBand As UltraGridBand

        Friend Sub New(band As UltraGridBand)
            mBand = band
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                If mBand.View Is Nothing OrElse String.IsNullOrEmpty(mBand.View.Sort) Then Return 0
                Return mBand.View.Sort.Split(","c).Length
            End Get
        End Property

        ''' <summary>
        ''' Sorts the rows again by the sorted columns.
        ''' </summary>
        Public Sub RefreshSort(blnRegroup As Boolean)
            ' blnRegroup is ignored. Infragistics can also rebuild group-by rows on a refresh, but
            ' this stub only clears the source's sort and sets the same sort string again.
            Dim sort = mBand.View.Sort
            mBand.Grid.changeRows(Sub()
                                      mBand.Source.RemoveSort()
                                      mBand.Source.Sort = sort
                                  End Sub)
        End Sub
    End Class

    Public Class SummarySettings
        Public Property Key As String
        Public ReadOnly Property SummaryType As SummaryType
        Public ReadOnly Property SourceColumn As UltraGridColumn

        Friend Sub New(summaryType As SummaryType, sourceColumn As UltraGridColumn)
            Me.SummaryType = summaryType
            Me.SourceColumn = sourceColumn
        End Sub
    End Class

    Public Class SummariesCollection
        Inherits List(Of SummarySettings)

        Public Overloads Function Add(summaryType As SummaryType, column As UltraGridColumn) As SummarySettings
            Dim summary As New SummarySettings(summaryType, column)
            Add(summary)
            Return summary
        End Function
    End Class

End Namespace
