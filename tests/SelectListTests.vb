Imports System.IO
Imports DocumentFormat.OpenXml.Packaging
Imports smartPCN.Objects
Imports smartPCN.Viewer.Controls
Imports smartPCN.Viewer.View.Partnumber

''' <summary>
''' The calls that ucSelectListAndTabs offers its hosts, on a list filled as ucPartNumber fills it.
''' </summary>
Public Class SelectListTests
    Implements IDisposable

    ''' <summary>
    ''' Hosts every list under test; disposing it also disposes the controls added to it.
    ''' </summary>
    Private ReadOnly mForm As New Form
    ''' <summary>
    ''' Three parts with 2, 0 and 3 customer partnumbers, so the count column sums to 5 and one part
    ''' has none.
    ''' </summary>
    Private ReadOnly mParts As New Partnumbers

    Public Sub New()
        For Each intCount In {2, 0, 3}
            ' Both the ID and the name follow the list's count before the Add, giving PN-1, PN-2
            ' and PN-3 with IDs 1 to 3.
            Dim part As New Partnumber(mParts.Count + 1) With {.ManfPartnumber = "PN-" & (mParts.Count + 1), .CustomerPartnumbers = New CustomerPartnumbers}
            For i = 1 To intCount
                part.CustomerPartnumbers.Add(New CustomerPartnumber With {.ID = i})
            Next
            mParts.Add(part)
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        mForm.Dispose()
    End Sub

    ''' <summary>
    ''' A ucPartNumber's list, set up by setUp before the part view loads.
    ''' </summary>
    Private Function partList(Optional setUp As Action(Of ucSelectListAndTabs) = Nothing) As ucSelectListAndTabs
        Dim parts As New ucPartNumber(mParts)
        ' setUp runs after the part view is built but before it is added to the shown form, so
        ' settings made here are in place when the view loads.
        setUp?.Invoke(parts.UcSelectListAndTabs1)
        mForm.Controls.Add(parts)
        mForm.Show()
        ' Pumps pending messages so the work that showing the view queues is handled before the
        ' list is returned.
        Application.DoEvents()
        Return parts.UcSelectListAndTabs1
    End Function

    <Fact>
    Public Sub ExportListWritesCaptionsAndRowsOfTheShownColumns()
        Dim strFile = Path.Combine(TestPackage.newFolder(), "list.xlsx")
        partList().exportList(strFile)

        Using document = SpreadsheetDocument.Open(strFile, False)
            Dim sheet = document.WorkbookPart.WorksheetParts.First().Worksheet
            Dim rows = sheet.Descendants(Of DocumentFormat.OpenXml.Spreadsheet.Row)().Select(
                Function(r) r.Elements(Of DocumentFormat.OpenXml.Spreadsheet.Cell)().Select(Function(c) c.InnerText).ToArray()).ToArray()
            ' One caption row and one row per part.
            Assert.Equal(4, rows.Length)
            Assert.Equal("Manufacturer Partnumber", rows(0).First())
            Assert.Equal("# Customer Partnumbers", rows(0).Last())
            ' The first part's row: its manufacturer number first, its count of two customer
            ' partnumbers last, and six empty columns between.
            Assert.Equal({"PN-1", "", "", "", "", "", "", "2"}, rows(1))
        End Using
    End Sub

    <Fact>
    Public Sub LayoutSavedWithAHiddenColumnHidesItInAFreshList()
        Dim list = partList()
        list.ugSelectList.DisplayLayout.Bands(0).Columns("partname").Hidden = True
        Dim ms As New MemoryStream
        list.saveDisplayLayout(ms)
        mForm.Controls.Clear()

        Dim fresh = partList()
        Assert.False(fresh.ugSelectList.DisplayLayout.Bands(0).Columns("partname").Hidden)
        ' A new stream over a copy of the bytes starts at position zero; ms itself is left at its
        ' end after saving.
        fresh.loadDisplayLayout(New MemoryStream(ms.ToArray()))
        Assert.True(fresh.ugSelectList.DisplayLayout.Bands(0).Columns("partname").Hidden)
        ' The grid draws through an inner DataGridView, whose column must be hidden as well.
        Assert.False(find(Of DataGridView)(fresh.ugSelectList)(0).Columns("partname").Visible)
    End Sub

    <Fact>
    Public Sub SelectedRowGivesItsObjectAndAHostCanKeepItByCancelling()
        Dim list = partList()
        ' Setting the object selects its row; the rows follow the list order, so the second part
        ' is row 1.
        list.SelectedObject = mParts(1)
        Assert.Equal({mParts(1)}, list.SelectedObjects.Cast(Of Partnumber))
        Assert.Same(list.ugSelectList.Rows(1), list.SelectedGridRow)

        ' Cancelling every change means the click on row 2 leaves row 1 as the only selected row.
        AddHandler list.SelectList_BeforeSelectChange, Sub(sender, e) e.Cancel = True
        clickRow(list.ugSelectList, 2)
        Assert.True(list.ugSelectList.Rows(1).Selected)
        Assert.False(list.ugSelectList.Rows(2).Selected)
        Assert.Equal({mParts(1)}, list.SelectedObjects.Cast(Of Partnumber))
    End Sub

    <Fact>
    Public Sub CheckedRowsComeBackFromSelectedObjects()
        ' A list filled by hand: Auswahl holds each row's check box, and Object holds the part
        ' that SelectedObjects returns for a checked row.
        Dim list As New ucSelectListAndTabs With {.AllowMultiSelect = True}
        mForm.Controls.Add(list)
        mForm.Show()
        Dim dt As New DataTable("Partnumbers")
        dt.Columns.Add("ID")
        dt.Columns.Add("manfPartnumber").Caption = "Manufacturer Partnumber"
        dt.Columns.Add("Auswahl", GetType(Boolean))
        dt.Columns.Add("Object", GetType(Partnumber))
        For Each part In mParts
            dt.Rows.Add(part.ID, part.ManfPartnumber, False, part)
        Next
        list.SelectListData = dt
        list.setDataSource()
        ' Rows 0 and 2 are checked, so the result skips the middle part and keeps row order.
        list.ugSelectList.Rows(0).Cells("Auswahl").Value = True
        list.ugSelectList.Rows(2).Cells("Auswahl").Value = True

        Assert.Equal({mParts(0), mParts(2)}, list.SelectedObjects.Cast(Of Partnumber))
    End Sub

    <Fact>
    Public Sub SummaryColumnShowsTheSumOfItsValues()
        Dim list = partList(Sub(l)
                                l.AllowSummary = True
                                l.SummaryColumns = New ArrayList From {"anzCustPartNumber"}
                            End Sub)
        ' 5 is 2 plus 0 plus 3 customer partnumbers; the label uses the column's caption, not its
        ' key anzCustPartNumber.
        Assert.Contains(find(Of Label)(list.ugSelectList), Function(l) l.Visible AndAlso l.Text = "Σ # Customer Partnumbers: 5")
    End Sub

    <Fact>
    Public Sub HiddenListSelectsFirstRowAndFilterShowsFewerRows()
        Dim hidden = partList(Sub(l) l.HideList = True)
        ' With HideList set, the first row is selected on load and the list's panel is collapsed.
        Assert.True(hidden.ugSelectList.Rows(0).Selected)
        Assert.Equal(1, CType(hidden.SelectedObject, Partnumber).ID)
        Assert.True(hidden.SplitContainer1.Panel1Collapsed)
        mForm.Controls.Clear()

        Dim list = partList()
        ' The filter row is the one inner grid without column headers.
        Dim filterRow = find(Of DataGridView)(list.ugSelectList).Single(Function(v) Not v.ColumnHeadersVisible)
        ' The lower-case filter text still matches PN-3, while RowCount keeps counting all three
        ' rows.
        filterRow.Rows(0).Cells("manfPartnumber").Value = "pn-3"
        Assert.Equal(3, list.RowCount)
        Assert.Equal(1, list.FilteredInRowCount)
        ' selectFirstRow takes the first row left by the filter, which is the third part.
        list.selectFirstRow()
        Assert.Same(mParts(2), list.SelectedObject)
    End Sub

End Class
