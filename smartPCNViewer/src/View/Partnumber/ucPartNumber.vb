' Shows a list of part numbers in a grid and, for the selected one, a detail control on one of
' three tabs. The constructor stores the collection, and Load runs init. init builds the
' DataTable, fills it from the collection, hands it to UcSelectListAndTabs1, defines the tabs and
' opens the customer part numbers tab. A change of row or of tab both lead to showTabContent. It
' builds a new control from a sub-collection of the selected Partnumber and puts it on the tab
' page in place of the old one. mobjSelected holds the selection that is shown.
Imports smartPCN.Objects

Namespace View.Partnumber
Public Class ucPartNumber
    ''' <summary>
    ''' Backing table for the grid; initDataTable creates it, and loadList clears and refills it.
    ''' </summary>
    Private mdt As DataTable
    ''' <summary>
    ''' Holds the enable flag last passed in by either list event, and is forwarded to
    ''' showTabContent.
    ''' </summary>
    Dim mblnEnableControls As Boolean = True
    ''' <summary>
    ''' Current part number; showTabContent sets it from the list's SelectedObject, and
    ''' renewSelectedObject swaps it for a new instance when the list is reloaded.
    ''' </summary>
    Public Property mobjSelected As smartPCN.Objects.Partnumber
    Private mPartnumbers As Partnumbers


    ''' <summary>
    ''' The reference is kept, not copied, so loadList iterates the caller's collection as it is at
    ''' Load time.
    ''' </summary>
    Public Sub New(ByRef objPartnumbers As Partnumbers)

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        mPartnumbers = objPartnumbers
    End Sub

    Private Sub ucPartNumber_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        init()
    End Sub
    ''' <summary>
    ''' ID and Object are filled by loadList but hidden here. The Object cell is still read back in
    ''' AfterSelectChange to get the row's Partnumber.
    ''' </summary>
    Private Sub UcSelectListAndTabs1_SelectList_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UcSelectListAndTabs1.SelectList_InitializeLayout
        With e.Layout.Override
            .ActiveRowAppearance.Reset()
            .ActiveRowCellAppearance.Reset()
            .SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Extended
            .CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
            .ColumnAutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.AllRowsInBand
        End With
        With e.Layout.Bands(0)
            With .Columns
                .Item("ID").Hidden = True
                .Item("Object").Hidden = True
                .Item("anzCustPartNumber").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            End With
            .PerformAutoResizeColumns(False, Infragistics.Win.UltraWinGrid.PerformAutoSizeType.VisibleRows, True)
        End With
    End Sub
    ''' <summary>
    ''' The IsInitializing flag stays raised while the data and tabs are set up, and is lowered only
    ''' after the start tab is selected.
    ''' </summary>
    Private Sub init()
        UcSelectListAndTabs1.IsInitializing = True
        UcSelectListAndTabs1.AllowMultiSelect = False
        ' First: Define Taballocation for MainTabControl:
        Dim htblTaballocation As New Hashtable
        initDataTable()
        loadList()
        With htblTaballocation
            ' Each key is matched literally by the Case labels in showTabContent, so renaming one
            ' here needs the same change there.
            .Add("1|qualifikation", "Qualifikation")
            .Add("2|endoflife", "End of Life")
            .Add("3|customerpartnumbers", "Customer Part Numbers")
        End With

        With Me.UcSelectListAndTabs1
            .ListForTabs = htblTaballocation
            .setTabs()
            .selectTab("3|customerpartnumbers")
            .IsInitializing = False
        End With
    End Sub
    Private Sub initDataTable()
        mdt = New DataTable("Partnumbers")
        With mdt.Columns
            .Add("ID")
            .Add("manfPartnumber").Caption = "Manufacturer Partnumber"
            .Add("internalPartnumber").Caption = "Manufacturer Internal Partnumber"
            .Add("partname").Caption = "Manufacturer Part Name"
            .Add("description").Caption = "Manufacturer Part Description"
            .Add("packageName").Caption = "Manufacturer Part Package"
            .Add("additionalInfo").Caption = "Additional Part Information"
            .Add("lastManufactureDate").Caption = "Last Date of manufacture unchanged product"
            ' Typed as Integer, unlike the untyped string columns, and centred in the layout
            ' handler.
            .Add("anzCustPartNumber", GetType(Integer)).Caption = "# Customer Partnumbers"
            ' Stores the Partnumber itself, so a selected row maps straight back to its object
            ' without a lookup by ID.
            .Add("Object", GetType(smartPCN.Objects.Partnumber))
        End With

    End Sub
    Private Sub loadList()
        Dim row As DataRow
        Me.mdt.Clear()
        ' Each part number becomes one row. If filling a row throws, the error is logged and that
        ' row is skipped, while the rest are still added.
        For Each objPartnumber As smartPCN.Objects.Partnumber In mPartnumbers
            Try
                row = Me.mdt.NewRow
                row.Item("ID") = objPartnumber.ID
                row.Item("manfPartnumber") = objPartnumber.ManfPartnumber
                row.Item("internalPartnumber") = objPartnumber.InternalPartnumber
                row.Item("partname") = objPartnumber.Partname
                row.Item("packageName") = objPartnumber.PackageName
                row.Item("description") = objPartnumber.Description
                row.Item("additionalInfo") = objPartnumber.AdditionalInfo
                row.Item("lastManufactureDate") = objPartnumber.LastManufactureDate
                ' A missing collection is shown as a count of 0 rather than left empty.
                If objPartnumber.CustomerPartnumbers IsNot Nothing Then
                    row.Item("anzCustPartNumber") = objPartnumber.CustomerPartnumbers.Count
                Else
                    row.Item("anzCustPartNumber") = 0
                End If
                row.Item("Object") = objPartnumber
                Me.mdt.Rows.Add(row)
            Catch ex As Exception
                Globals.logMessage(ex.ToString, True, "")
            End Try
        Next
        With Me.UcSelectListAndTabs1
            .SelectListData = mdt
            .setDataSource()
            ' Restores the earlier selection, if any, after the data source has been replaced.
            .SelectedObject = renewSelectedObject()
        End With

    End Sub
    ''' <summary>
    ''' Returns Nothing when nothing was selected. Otherwise a new Partnumber is built from the old
    ''' ID, stored back into mobjSelected and returned.
    ''' </summary>
    Private Function renewSelectedObject() As Object
        If mobjSelected IsNot Nothing Then
            mobjSelected = New smartPCN.Objects.Partnumber(mobjSelected.ID)
        End If

        Return mobjSelected
    End Function
    ''' <summary>
    ''' Takes the Partnumber from the active row's Object cell. If there is no active row or the
    ''' cast fails, the exception is logged and the tab content is left as it was.
    ''' </summary>
    Private Sub UcSelectListAndTabs1_SelectList_AfterSelectChange(sender As Object, e As Infragistics.Win.UltraWinGrid.AfterSelectChangeEventArgs, ByRef blnEnableControls As Boolean) Handles UcSelectListAndTabs1.SelectList_AfterSelectChange
        mblnEnableControls = blnEnableControls
        Try

            Me.UcSelectListAndTabs1.SelectedObject = CType(Me.UcSelectListAndTabs1.ActiveRow.Cells("Object").Value, smartPCN.Objects.Partnumber)
            showTabContent(Me.UcSelectListAndTabs1.SelectedTab, mblnEnableControls)

        Catch ex As Exception
            Globals.logMessage(ex.ToString, True, "")
        End Try
    End Sub
    ''' <summary>
    ''' A tab change with no tab is ignored; otherwise the selected tab's content is rebuilt.
    ''' </summary>
    Private Sub UcSelectListAndTabs1_SelectList_SelectedTabChanged(sender As Object, e As Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs, ByRef objSelectedObject As Object, ByRef blnEnableControls As Boolean) Handles UcSelectListAndTabs1.SelectList_SelectedTabChanged

        mblnEnableControls = blnEnableControls
        If e.Tab IsNot Nothing Then
            showTabContent(e.Tab, mblnEnableControls)
        End If

    End Sub
    Private Sub showTabContent(ByRef utabSelected As Infragistics.Win.UltraWinTabControl.UltraTab, blnEnableControl As Boolean)
        Dim uCtl As Control = Nothing
        'Clear old Tab Pages
        If Me.UcSelectListAndTabs1.SelectedObject IsNot Nothing And utabSelected IsNot Nothing Then
            mobjSelected = CType(Me.UcSelectListAndTabs1.SelectedObject, smartPCN.Objects.Partnumber)
            ' For example, key "2|endoflife" builds a ucEndofLife from the part's EndOfLife data.
            Select Case utabSelected.Key
                Case "1|qualifikation"
                    uCtl = New ucQualifikation(mobjSelected.Qualification)
                Case "2|endoflife"
                    uCtl = New ucEndofLife(mobjSelected.EndOfLife)
                Case "3|customerpartnumbers"
                    uCtl = New ucCustomerPartNumbers(mobjSelected.CustomerPartnumbers)
                ' An unknown key leaves uCtl as Nothing, so the page is not touched below.
                Case Else

            End Select
        Else
            ' With no selection, every tab page is emptied. Children are disposed from an array
            ' copy, because disposing a control removes it from the Controls collection being
            ' looped over.
            For Each objTab As Infragistics.Win.UltraWinTabControl.UltraTab In utabSelected.TabControl.Tabs
                For Each ctlOld As Control In objTab.TabPage.Controls.Cast(Of Control).ToArray()
                    ctlOld.Dispose()
                Next
                objTab.TabPage.Controls.Clear()
            Next
        End If

        If uCtl IsNot Nothing Then
            uCtl.Dock = DockStyle.Fill
            ' Uses the tab control's currently selected tab page, which receives the new control
            ' once it holds nothing else.
            With utabSelected.TabControl.SelectedTab.TabPage.Controls
                Try
                    ' The old control is disposed before the page is cleared.
                    For Each ctlOld As Control In .Cast(Of Control).ToArray()
                        ctlOld.Dispose()
                    Next
                    .Clear()
                    ' Added last, so the new control is the only one on the page and fills it
                    ' through Dock Fill.
                    .Add(uCtl)
                Catch ex As Exception
                    Globals.logMessage(ex.ToString, True, "")
                End Try

            End With
        End If


    End Sub

End Class
End Namespace
