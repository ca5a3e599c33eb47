' Pairs a selection grid (ugSelectList), bound to a caller-supplied DataTable, with a tab control
' whose tabs come from a Hashtable, and hosts one caller-supplied control in the selected tab
' page. Callers set SelectListData and then call setDataSource, and set ListForTabs and then call
' setTabs. Row selection runs through BeforeSelectChange and then AfterSelectChange, which
' together maintain mSelectedObject, mSelectedGridRow, mintSelRowIdx and the Auswahl check column.
' Grid and tab events are re-raised as the control's own events. Some of these events pass shared
' fields ByRef, so handlers can change the control's state.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinTabControl

Namespace Controls

Public Class ucSelectListAndTabs

#Region "Events"

    Public Event SelectList_InitializeLayout(sender As Object, ByVal e As UltraWinGrid.InitializeLayoutEventArgs)
    Public Event SelectList_InitializeRow(sender As Object, ByVal e As UltraWinGrid.InitializeRowEventArgs)
    Public Event SelectList_BeforeSelectChange(sender As Object, ByVal e As UltraWinGrid.BeforeSelectChangeEventArgs)
    ''' <summary>
    ''' The blnEnableControls argument is the mblnEnableControl field passed ByRef, so a value a
    ''' handler writes is kept in the field.
    ''' </summary>
    Public Event SelectList_AfterSelectChange(sender As Object, ByVal e As UltraWinGrid.AfterSelectChangeEventArgs, ByRef blnEnableControls As Boolean)
    ''' <summary>
    ''' mSelectedObject and mblnEnableControl are passed ByRef, so handlers can replace the selected
    ''' object and the enable flag.
    ''' </summary>
    Public Event SelectList_SelectedTabChanged(sender As Object, ByVal e As UltraWinTabControl.SelectedTabChangedEventArgs, ByRef objSelectedObject As Object, ByRef blnEnableControls As Boolean)
    Public Event SelectList_AfterLayoutChanged()
    Public Event SelectList_AfterRowFilterChanged(sender As Object, ByVal e As UltraWinGrid.AfterRowFilterChangedEventArgs)

    ''' <summary>
    ''' setControl and exportList raise this event with the exception text instead of letting the
    ''' exception escape.
    ''' </summary>
    Public Event ErrorOccurred(ByRef strErrorMessage As String)

#End Region

#Region "Deklarationen"

    Private mdtSelectListData As DataTable

    ''' <summary>
    ''' Captures mSelectedObject at the start of each row selection change, before the new row's
    ''' object replaces it.
    ''' </summary>
    Private mSelectedObjectBefore As Object
    ''' <summary>
    ''' Set from the "Object" cell of the first newly selected row in BeforeSelectChange, or
    ''' directly through the SelectedObject setter.
    ''' </summary>
    Private mSelectedObject As Object
    Private mSelectedGridRow As UltraWinGrid.UltraGridRow

    ''' <summary>
    ''' Becomes True when a selected row's band has no "Object" column, and is handed ByRef to the
    ''' AfterSelectChange and SelectedTabChanged events.
    ''' </summary>
    Private mblnEnableControl As Boolean

    ''' <summary>
    ''' Index of the first selected row after each selection change, or -1 when nothing is selected;
    ''' ActiveRow reads it.
    ''' </summary>
    Private mintSelRowIdx As Integer

    Private mblnHideList As Boolean
    Private mTitel As String


#End Region

#Region "Eigenschaften"

    ''' <summary>
    ''' Stays True until the Load event, and while True, tab changes are not relayed as
    ''' SelectList_SelectedTabChanged.
    ''' </summary>
    Public Property IsInitializing As Boolean = True
    Public Property AutoObjectLock As Boolean = True

    ''' <summary>
    ''' Copied into GroupBox1.Text only during Load, so setting it later does not change the
    ''' caption.
    ''' </summary>
    Public Property gBoxTitel As String
        Get
            Return mTitel
        End Get
        Set(value As String)
            mTitel = value
        End Set
    End Property

    ''' <summary>
    ''' Assigning a table does not rebind the grid; setDataSource does that.
    ''' </summary>
    Public Property SelectListData As DataTable
        Get
            Return mdtSelectListData
        End Get
        Set(value As DataTable)
            mdtSelectListData = value
        End Set
    End Property

    ''' <summary>
    ''' A non-Nothing value must expose getID (late bound); selectRowByID then selects the matching
    ''' row, and the resulting BeforeSelectChange overwrites mSelectedObject with that row's
    ''' "Object" cell.
    ''' </summary>
    Public Property SelectedObject As Object
        Get
            Return mSelectedObject
        End Get
        Set(value As Object)
            mSelectedObject = value
            If mSelectedObject IsNot Nothing Then
                Me.selectRowByID(mSelectedObject.getID)
            Else
                ugSelectList.Selected.Rows.Clear()
                ' Clearing the selection also empties the selected tab page and disposes its controls.
                If Me.SelectedTab IsNot Nothing AndAlso Me.SelectedTab.TabPage IsNot Nothing Then
                    ' ToArray takes a snapshot so disposing controls does not alter the collection
                    ' being enumerated.
                    For Each ctlOld As Control In Me.SelectedTab.TabPage.Controls.Cast(Of Control).ToArray()
                        ctlOld.Dispose()
                    Next
                    Me.SelectedTab.TabPage.Controls.Clear()
                End If
            End If
        End Set
    End Property

    ''' <summary>
    ''' Reads the "Object" cell of each row from SelectedGridRows and skips Nothing entries, so a
    ''' single-select list with no selected row yields an empty list.
    ''' </summary>
    Public ReadOnly Property SelectedObjects As ArrayList
        Get
            Dim objReturn As New ArrayList

            For Each singleRow As UltraWinGrid.UltraGridRow In SelectedGridRows
                If singleRow IsNot Nothing Then
                    objReturn.Add(singleRow.Cells("Object").Value)
                End If
            Next

            Return objReturn
        End Get
    End Property

    Public Property SelectedGridRow As UltraGridRow
        Get
            Return mSelectedGridRow
        End Get
        Set(value As UltraGridRow)
            mSelectedGridRow = value
        End Set
    End Property

    ''' <summary>
    ''' In multi-select mode with an Auswahl column, this returns every visible data row that is
    ''' checked or selected. Otherwise it returns a one-element list holding SelectedGridRow, which
    ''' may be Nothing.
    ''' </summary>
    Public ReadOnly Property SelectedGridRows As ArrayList
        Get
            Dim arrListSelectedRows As New ArrayList

            If AllowMultiSelect Then
                ugSelectList.PerformAction(UltraGridAction.ToggleCheckSelectedRows)

                Dim intIdxColumn As Integer = ugSelectList.DisplayLayout.Bands(0).Columns.IndexOf("Auswahl")

                If intIdxColumn >= 0 Then
                    For Each singleRow As UltraWinGrid.UltraGridRow In ugSelectList.Rows
                        ' Example: a checked row that is not selected is included, but a checked
                        ' row hidden by the grid is not.
                        If singleRow.IsDataRow AndAlso Not singleRow.Hidden AndAlso (singleRow.Cells(intIdxColumn).Value = True OrElse singleRow.Selected) Then
                            arrListSelectedRows.Add(singleRow)
                        End If
                    Next
                Else
                    arrListSelectedRows.Add(Me.SelectedGridRow)
                End If
            Else
                arrListSelectedRows.Add(Me.SelectedGridRow)
            End If

            Return arrListSelectedRows

        End Get
    End Property

    Public ReadOnly Property RowCount As Integer
        Get
            ' Counts top-level rows, including rows that are filtered out; FilteredInRowCount
            ' counts only the rows that pass the filters.
            Return ugSelectList.Rows.Count
        End Get
    End Property

    Public ReadOnly Property FilteredInRowCount As Integer
        Get
            Return ugSelectList.Rows.FilteredInRowCount
        End Get
    End Property

    ''' <summary>
    ''' setTabs uses each key as a tab key and the CStr of its value as the tab caption.
    ''' </summary>
    Public Property ListForTabs As Hashtable
    Public Property ListForTabControls As Hashtable

    Public ReadOnly Property SelectedTab As Infragistics.Win.UltraWinTabControl.UltraTab
        Get
            Return utabCtrl.SelectedTab
        End Get
    End Property

    ''' <summary>
    ''' InitializeLayout resets this to False when the bound table has no Auswahl column.
    ''' </summary>
    Public Property AllowMultiSelect As Boolean
    Public Property AllowSummary As Boolean
    Public Property SummaryColumns As ArrayList

    Public Property HideList As Boolean
        Get
            Return mblnHideList
        End Get
        Set(value As Boolean)
            ' Applies immediately; setDataSource also auto-selects the first row while the list is
            ' hidden.
            mblnHideList = value
            setListVisibility()
        End Set
    End Property

#End Region

#Region "Methoden"

    Private Sub setListVisibility()
        ' Only writes Panel1Collapsed when it differs from the requested state.
        If Not mblnHideList AndAlso SplitContainer1.Panel1Collapsed Then
            SplitContainer1.Panel1Collapsed = False
        ElseIf mblnHideList AndAlso Not SplitContainer1.Panel1Collapsed Then
            SplitContainer1.Panel1Collapsed = True
        End If
    End Sub

    Public Sub setSplitterDistance(intPercent As Integer)
        ' Example: a client height of 400 and 25 percent give 400*25/100 = 100 pixels; CInt rounds
        ' any fractional result.
        SplitContainer1.SplitterDistance = CInt(SplitContainer1.ClientSize.Height * intPercent / 100)
    End Sub

    Public Function selectTab(strTabKey As String) As UltraTab
        Dim tabs As UltraTabsCollection = utabCtrl.Tabs
        ' Setting SelectedTab fires SelectedTabChanged, which is relayed once loading has
        ' finished.
        utabCtrl.SelectedTab = tabs(strTabKey)
        Return utabCtrl.SelectedTab
    End Function


#End Region

    Public Sub setDataSource()
        ' Binding fires InitializeLayout, which hides the key columns and sets up multi-select and
        ' summaries before the rows appear.
        ugSelectList.DataSource = Me.SelectListData

        ' With the list hidden the user cannot pick a row, so the first row is selected to drive
        ' the selection events.
        If mblnHideList AndAlso ugSelectList.Rows.Count > 0 Then
            ugSelectList.Rows(0).Selected = True
        End If

        ' Re-applies any existing column filters and sort order to the newly bound rows.
        If ugSelectList.DisplayLayout.Bands(0).ColumnFilters.Count > 0 Then
            ugSelectList.DisplayLayout.RefreshFilters()
        End If

        If ugSelectList.DisplayLayout.Bands(0).SortedColumns.Count > 0 Then
            ugSelectList.DisplayLayout.Bands(0).SortedColumns.RefreshSort(False)
        End If
    End Sub

    Public Sub setTabs()
        ' Rebuilds all tabs from scratch; an unset ListForTabs leaves the control with no tabs.
        utabCtrl.Tabs.Clear()

        If ListForTabs IsNot Nothing Then
            Dim arrListKeys As New ArrayList
            arrListKeys.AddRange(ListForTabs.Keys)
            ' The keys are sorted with the default comparer and enumerated As String, so they must
            ' all be strings.
            arrListKeys.Sort()

            For Each singleTabKey As String In arrListKeys
                utabCtrl.Tabs.Add(singleTabKey, CStr(ListForTabs(singleTabKey)))
            Next

            utabCtrl.VisibleTabs.Sort()
        End If
    End Sub

    Public Sub selectFirstRow()

        ' Selects the first row that is not filtered out, after scrolling it into view; if every
        ' row is filtered out, nothing changes.
        For Each objSingleRow As UltraGridRow In ugSelectList.Rows
            If Not objSingleRow.IsFilteredOut Then
                ugSelectList.ActiveRowScrollRegion.ScrollRowIntoView(objSingleRow)
                objSingleRow.Selected = True
                Exit For
            End If
        Next

    End Sub

    Public Sub selectRowByID(intID As Integer)

        ' IDs of zero or less are ignored. Otherwise the first row whose "ID" cell equals the ID
        ' is selected; with no match, the selection stays as it was.
        If intID > 0 Then
            For Each singleRow As UltraGridRow In ugSelectList.Rows
                If singleRow.Cells("ID").Value = intID Then
                    ugSelectList.ActiveRowScrollRegion.ScrollRowIntoView(singleRow)
                    singleRow.Selected = True
                    Exit For
                End If
            Next
        End If

    End Sub

    Public Sub New()

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.

    End Sub

    Private Sub ucSelectListAndTabs_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Setup done before Load, such as calling setTabs, therefore raises no
        ' SelectList_SelectedTabChanged.
        IsInitializing = False
        Me.GroupBox1.Text = gBoxTitel
    End Sub

    ''' <summary>
    ''' A filter change is also handled by ugSelectList_AfterLayoutChanged, so it raises both this
    ''' event and SelectList_AfterLayoutChanged.
    ''' </summary>
    Private Sub ugSelectList_AfterRowFilterChanged(sender As Object, e As AfterRowFilterChangedEventArgs) Handles ugSelectList.AfterRowFilterChanged
        RaiseEvent SelectList_AfterRowFilterChanged(sender, e)
    End Sub

    Private Sub ugSelectList_InitializeLayout(sender As Object, e As UltraWinGrid.InitializeLayoutEventArgs) Handles ugSelectList.InitializeLayout
        ' Sets the defaults (single-row selection, clicking selects the whole row, filters default
        ' to Contains) before any changes from the host.
        With e.Layout.Override
            .ActiveRowAppearance.Reset()
            .ActiveRowCellAppearance.Reset()
            .SelectTypeRow = UltraWinGrid.SelectType.Single
            .CellClickAction = UltraWinGrid.CellClickAction.RowSelect
            .FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.Contains
        End With

        With e.Layout.Bands(0)

            For Each singleColumn As UltraWinGrid.UltraGridColumn In .Columns
                ' Columns named id, obj or object are hidden in any letter case.
                If singleColumn.Key.ToLower = "id" Or singleColumn.Key.ToLower = "obj" Or singleColumn.Key.ToLower = "object" Then
                    singleColumn.Hidden = True
                End If
            Next

        End With

        ' Multi-select needs an Auswahl column: Extended selection plus editable Auswahl cells let
        ' clicks toggle the checkbox; without the column the control falls back to single
        ' selection.
        If Me.AllowMultiSelect Then
            If e.Layout.Bands(0).Columns.IndexOf("Auswahl") >= 0 Then
                e.Layout.Override.SelectTypeRow = UltraWinGrid.SelectType.Extended
                e.Layout.Override.AllowUpdate = DefaultableBoolean.True
                e.Layout.Bands(0).Columns("Auswahl").CellClickAction = UltraWinGrid.CellClickAction.Edit
            Else
                Me.AllowMultiSelect = False
            End If
        End If

        If Me.AllowSummary AndAlso Me.SummaryColumns IsNot Nothing AndAlso Me.SummaryColumns.Count > 0 Then
            e.Layout.Override.AllowRowSummaries = UltraWinGrid.AllowRowSummaries.BasedOnDataType
            With e.Layout.Bands(0)
                For Each strColKey As String In Me.SummaryColumns
                    ' Summary column keys not present in the band are skipped; each sum summary
                    ' takes its column's key.
                    If .Columns.IndexOf(strColKey) >= 0 Then .Summaries.Add(UltraWinGrid.SummaryType.Sum, .Columns(strColKey)).Key = strColKey
                Next
            End With
        End If

        ' Raised last, so a host handler can override any of the settings above.
        RaiseEvent SelectList_InitializeLayout(sender, e)
    End Sub

    Private Sub ugSelectList_BeforeSelectChange(sender As Object, e As UltraWinGrid.BeforeSelectChangeEventArgs) Handles ugSelectList.BeforeSelectChange
        Dim blnSelectAllowed As Boolean = True

        ' Only row selections are processed; cell or column selections pass through untouched.
        If e.Type Is GetType(UltraGridRow) Then
            mSelectedObjectBefore = Me.mSelectedObject

            If e.NewSelections.Rows.Count > 0 Then
                ' Ends editing in the control hosted in the current tab, so its pending edits are
                ' committed before the selection moves on.
                callEndEditMode(Me.utabCtrl.SelectedTab)

                If blnSelectAllowed Then
                    RaiseEvent SelectList_BeforeSelectChange(sender, e)

                    ' A host handler can cancel the change; the cached row and object then keep
                    ' their previous values.
                    If Not e.Cancel Then

                        ' With Extended selection, several rows may be new, but only the first is
                        ' cached.
                        Dim singleGridRow As UltraGridRow = e.NewSelections.Rows(0)
                        mSelectedGridRow = singleGridRow

                        If singleGridRow.Band.Columns.Exists("Object") Then
                            mSelectedObject = singleGridRow.Cells("Object").Value
                        Else
                            mblnEnableControl = True
                        End If

                    End If
                End If
            End If
        End If
    End Sub

    Private Sub ugSelectList_AfterSelectChange(sender As Object, e As UltraWinGrid.AfterSelectChangeEventArgs) Handles ugSelectList.AfterSelectChange
        If ugSelectList.Selected.Rows.Count > 0 Then
            mintSelRowIdx = ugSelectList.Selected.Rows(0).Index
        Else
            mintSelRowIdx = -1
        End If

        ' Mirrors each row's Selected state into its Auswahl cell and commits it with Update. For
        ' example, ctrl-clicking two rows leaves exactly those two checked.
        If AllowMultiSelect AndAlso ugSelectList.DisplayLayout.Bands(0).Columns.Exists("Auswahl") Then
            For Each singleRow As Infragistics.Win.UltraWinGrid.UltraGridRow In ugSelectList.Rows
                If singleRow.IsDataRow Then
                    singleRow.Cells("Auswahl").Value = singleRow.Selected
                    singleRow.Update()
                End If
            Next
        End If

        ' The selection event is relayed only when a tab is selected.
        If utabCtrl.SelectedTab IsNot Nothing Then
            RaiseEvent SelectList_AfterSelectChange(sender, e, mblnEnableControl)
        End If
    End Sub

    Private Sub callEndEditMode(ByRef uTabSelected As UltraTab)
        Try
            If uTabSelected IsNot Nothing AndAlso uTabSelected.TabPage IsNot Nothing AndAlso uTabSelected.TabPage.Controls.Count > 0 Then
                ' EndEditMode is called late bound on the page's first control. A control without
                ' that method throws, and the exception is logged rather than propagated.
                CObj(uTabSelected.TabPage.Controls(0)).EndEditMode()
            End If
        Catch ex As Exception
            Globals.logMessage(ex.ToString)
        End Try
    End Sub

    Private Sub utabCtrl_SelectedTabChanged(sender As Object, e As SelectedTabChangedEventArgs) Handles utabCtrl.SelectedTabChanged
        ' The event is relayed only after Load and when a tab is selected.
        If Not IsInitializing Then
            If utabCtrl.SelectedTab IsNot Nothing Then
                RaiseEvent SelectList_SelectedTabChanged(sender, e, mSelectedObject, mblnEnableControl)
            End If
        End If
    End Sub

    Public ReadOnly Property ActiveRow As UltraGridRow
        Get
            ' Example: a stored index of 5 when the grid now has 3 rows returns Nothing, as does
            ' -1.
            If mintSelRowIdx >= 0 AndAlso ugSelectList.Rows.Count > mintSelRowIdx Then
                Return ugSelectList.Rows(mintSelRowIdx)
            Else
                Return Nothing
            End If
        End Get
    End Property

    Private Sub ugSelectList_InitializeRow(sender As Object, e As UltraWinGrid.InitializeRowEventArgs) Handles ugSelectList.InitializeRow
        RaiseEvent SelectList_InitializeRow(sender, e)
    End Sub

    Public Sub setControl(ByRef ctl As Control)
        ' A tab must be selected, since its TabPage is used directly. Errors while disposing the
        ' old controls are reported through ErrorOccurred, and the new control is still added.
        With utabCtrl.SelectedTab.TabPage
            Try
                For Each singleControl As Control In (.Controls)
                    singleControl.Dispose()
                Next
                .Controls.Clear()
            Catch ex As Exception
                RaiseEvent ErrorOccurred(ex.ToString)
            End Try

            .Controls.Add(ctl)

        End With
    End Sub

    ''' <summary>
    ''' One handler covers column moves, group moves, sort changes and filter changes, and raises a
    ''' single parameterless event for all of them.
    ''' </summary>
    Private Sub ugSelectList_AfterLayoutChanged() Handles ugSelectList.AfterColPosChanged,
            ugSelectList.AfterGroupPosChanged, ugSelectList.AfterSortChange, ugSelectList.AfterRowFilterChanged
        RaiseEvent SelectList_AfterLayoutChanged()
    End Sub

    Public Sub loadDisplayLayout(ByRef ms As IO.MemoryStream, Optional propCat As PropertyCategories = PropertyCategories.All)
        ' Restores only the layout property categories given, which default to all categories.
        ugSelectList.DisplayLayout.Load(ms, propCat)
    End Sub

    Public Sub saveDisplayLayout(ByRef ms As IO.MemoryStream, Optional propCat As PropertyCategories = PropertyCategories.All)
        ' Writes the grid layout to the caller's stream; loadDisplayLayout reads the same format
        ' back.
        ugSelectList.DisplayLayout.Save(ms, propCat)
    End Sub

    Public Sub exportList(ByRef strFileName As String)
        Try
            Dim grdExp As New UltraWinGrid.ExcelExport.UltraGridExcelExporter

            ' Exports the grid in the Excel 2007 workbook format; any failure is reported through
            ' ErrorOccurred.
            grdExp.Export(ugSelectList, strFileName, Infragistics.Documents.Excel.WorkbookFormat.Excel2007)
        Catch ex As Exception
            RaiseEvent ErrorOccurred(ex.ToString)
        End Try

    End Sub

End Class
End Namespace
