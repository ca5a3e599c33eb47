Imports Infragistics.Win.UltraWinGrid
Imports smartPCN.Viewer
Imports smartPCN.Viewer.View

''' <summary>
''' The tabs of the package view, opened as the main window opens it.
''' </summary>
Public Class PackageViewTests
    Implements IDisposable

    Private ReadOnly mMain As New frmMain
    Private ReadOnly mView As frmView

    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test gets its own main window and its
    ''' own view of a freshly created package.
    ''' </summary>
    Public Sub New()
        mMain.Show()
        mView = New frmView(TestPackage.create())
        mView.MdiParent = mMain
        mView.Show()
        ' Lets pending window messages run so that the view has loaded its first tab before a test
        ' looks inside it.
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        mMain.Dispose()
    End Sub

    ''' <summary>
    ''' Clicks the tab and then expects exactly one control of type T in the view; Single throws if
    ''' the tab shows none or several.
    ''' </summary>
    Private Function tabContent(Of T As Control)(strTab As String) As T
        clickTab(mView.UltraTabControl1, strTab)
        Return find(Of T)(mView).Single()
    End Function

    ''' <summary>
    ''' The values of one column, one per entry of grid.Rows in that order; Convert.ToString turns
    ''' DBNull into an empty string, so empty cells compare as "".
    ''' </summary>
    Private Shared Function column(grid As UltraGrid, strKey As String) As String()
        Return grid.Rows.Select(Function(r) Convert.ToString(r.Cells(strKey).Value)).ToArray()
    End Function

    ''' <summary>
    ''' Keys of the band's columns that are not hidden, in the order of the band's Columns
    ''' collection.
    ''' </summary>
    Private Shared Function shownKeys(grid As UltraGrid, intBand As Integer) As String()
        Return grid.DisplayLayout.Bands(intBand).Columns.Where(Function(c) Not c.Hidden).Select(Function(c) c.Key).ToArray()
    End Function

    ''' <summary>
    ''' The text box that stands to the right of the label, on its line.
    ''' </summary>
    Private Shared Function boxBeside(label As Label) As TextBox
        ' Text boxes in the label's parent whose Top is within 10 pixels of the label's and that
        ' lie to its right; the nearest by Left wins. First throws if there is none.
        Return find(Of TextBox)(label.Parent).Where(Function(t) Math.Abs(t.Top - label.Top) < 10 AndAlso t.Left > label.Left).OrderBy(Function(t) t.Left).First()
    End Function

    ''' <summary>
    ''' Clicks from the second row of the list to the first, as a user goes from one record to
    ''' another, and checks that no message box comes up.
    ''' </summary>
    Private Shared Sub clickSecondThenFirstRowWithNoMessage(list As UltraGrid)
        ' Nothing is recorded unless a message box comes up while the rows are clicked.
        Dim strShown As String = Nothing
        ' Ending the Using stops the answering before the assert, so a later box cannot set
        ' strShown.
        Using answerModals(closeMsgBox(Sub(s) strShown = s))
            clickRow(list, 1)
            clickRow(list, 0)
        End Using
        Assert.Null(strShown)
    End Sub

    <Fact>
    Public Sub StammdatenShowsMasterDataLinkRevisionsBlanksAndClassifications()
        Dim stamm = find(Of MasterData.ucStamm)(mView).Single()
        Assert.Equal("PCN-4711", stamm.txtPCNNumber.Text)
        Assert.Equal("Die shrink", stamm.txtTitel.Text)
        ' The issue date is shown as its text even though it cannot be read as a date.
        Assert.Equal("not a date", stamm.txtIssueDate.Text)
        Assert.Equal("http://pcn.invalid", stamm.txtUrl.Text)
        Assert.Equal("pcnPass", stamm.txtPassword.Text)
        Assert.Equal({"Blank one", "Blank two"}, column(stamm.UltraGrid1, "Blank"))
        Assert.Equal({"1", "2"}, column(stamm.UltraGrid2, "number"))
        ' Of the revision grid's columns, only number and date are visible.
        Assert.Equal({"number", "date"}, shownKeys(stamm.UltraGrid2, 0))
        Dim classifications = stamm.UcClassification1.UltraGrid1
        Assert.Equal({"EAR99", "8542"}, column(classifications, "classificationData"))
        ' The header text is read from the column of the inner DataGridView that shows the grid.
        Assert.Equal("Type of classification", find(Of DataGridView)(classifications)(0).Columns("classificationType").HeaderText)
    End Sub

    <Fact>
    Public Sub ContactsShowAddressAndPersonsOfTheSelectedContact()
        Dim masterData = find(Of MasterData.ucMasterData)(mView).Single()
        Dim stamm = find(Of MasterData.ucStamm)(masterData).Single()
        clickTab(masterData.UltraTabControl1, "Contacts")
        Dim contact = find(Of MasterData.ucContact)(masterData).Single()
        Dim list = contact.UcSelectListAndTabs1.ugSelectList
        Assert.Equal({"ACME", "Bolt"}, column(list, "company"))
        ' Checks the visible header texts of the list's inner grid, in their column order.
        Assert.Equal({"Contact Type", "Customer Number", "DUNS Number", "Business Unit", "Company", "E-Mail"},
                     find(Of DataGridView)(list)(0).Columns.Cast(Of DataGridViewColumn).Where(Function(c) c.Visible).Select(Function(c) c.HeaderText))

        ' Selects the second contact first, so that the detail control found next belongs to that
        ' record.
        clickRow(list, 1)
        Dim addressBefore = find(Of MasterData.ucAdresse)(contact).Single()
        clickSecondThenFirstRowWithNoMessage(list)
        ' Moving to another record disposes the old address control and builds a new one, so
        ' references kept from before go stale.
        Assert.True(addressBefore.IsDisposed)
        Dim address = find(Of MasterData.ucAdresse)(contact).Single()
        Assert.Equal("Main 1", address.txtStreet.Text)
        Assert.Equal("http://acme.invalid", address.txtUrl.Text)
        ' The user-name and password boxes are found by their position next to their labels.
        Assert.Equal("u", boxBeside(address.lbUserName).Text)
        Assert.Equal("p", boxBeside(address.lbPassword).Text)
        Assert.Equal({"+49 1", "+49 2"}, column(address.UltraGrid1, "number"))

        clickTab(contact.UcSelectListAndTabs1.utabCtrl, "Person")
        Dim persons = find(Of MasterData.ucPerson)(contact).Single().UltraGrid1
        Assert.Equal({"Anna", "Bert"}, column(persons, "firstname"))
        ' The last inner DataGridView of the persons grid is taken to be the phones of the
        ' persons.
        Dim phones = find(Of DataGridView)(persons).Last()
        Assert.Equal({"111", "112"}, phones.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("number").Value)))

        clickTab(masterData.UltraTabControl1, "Stammdaten")
        ' Going back to the Stammdaten tab disposed the ucStamm found at the start, so the tab's
        ' content is built anew on each visit.
        Assert.True(stamm.IsDisposed)
    End Sub

    <Fact>
    Public Sub PersonsKeepTheirPhonesWhateverTheirIDs()
        ' A single person with ID 7, shown on a bare form outside any package, to check that its
        ' phone still shows.
        Dim person As New Objects.Person With {.ID = 7, .Firstname = "Carl", .Phones = New Objects.Phones From {New Objects.Phone With {.Number = "777"}}}
        Dim strShown As String = Nothing
        ' The answer is disposed together with the form, which ends the closing of message boxes
        ' when the test ends.
        Using frm As New Form, timer = answerModals(closeMsgBox(Sub(s) strShown = s))
            Dim persons As New MasterData.ucPerson(New Objects.Persons From {person})
            frm.Controls.Add(persons)
            frm.Show()
            Application.DoEvents()
            Assert.Null(strShown)
            ' The first phone row of the person's inner phones grid shows the phone given above.
            Assert.Equal("777", CStr(find(Of DataGridView)(persons.UltraGrid1).Last().Rows(0).Cells("number").Value))
        End Using
    End Sub

    <Fact>
    Public Sub PartNumberShowsQualificationEndOfLifeAndCustomerPartNumbers()
        Dim parts = tabContent(Of Partnumber.ucPartNumber)("Part Number")
        Dim list = parts.UcSelectListAndTabs1.ugSelectList
        Assert.Equal({"PN-1", "PN-2b"}, column(list, "manfPartnumber"))
        ' The count of customer part numbers for each part number: 2 for the first and 0 for the
        ' second.
        Assert.Equal({"2", "0"}, column(list, "anzCustPartNumber"))

        clickRow(list, 1)
        Dim customerBefore = find(Of Partnumber.ucCustomerPartNumbers)(parts).Single()
        clickSecondThenFirstRowWithNoMessage(list)
        ' As with contacts, selecting another part number replaces the customer part number
        ' control.
        Assert.True(customerBefore.IsDisposed)
        Dim customer = find(Of Partnumber.ucCustomerPartNumbers)(parts).Single().UltraGrid1
        Assert.Equal({"CPN-1", "CPN-2"}, column(customer, "custPartnumber"))
        ' In band 1 of the customer grid, only custDevNumber and description are visible.
        Assert.Equal({"custDevNumber", "description"}, shownKeys(customer, 1))
        Dim devices = find(Of DataGridView)(customer).Last()
        Assert.Equal({"DEV-1", "DEV-2"}, devices.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("custDevNumber").Value)))

        ' The tab is found by its text, which is "Qualifikation".
        clickTab(parts.UcSelectListAndTabs1.utabCtrl, "Qualifikation")
        Dim qualification = find(Of Partnumber.ucQualifikation)(parts).Single()
        Assert.Equal("samples", qualification.txtSamplesDate.Text)
        Assert.Equal("http://q.invalid", qualification.txtUrl.Text)

        clickTab(parts.UcSelectListAndTabs1.utabCtrl, "End of Life")
        Dim endOfLife = find(Of Partnumber.ucEndofLife)(parts).Single()
        Assert.Equal("DN1", endOfLife.txtDeliveryNumber.Text)
        Assert.Equal({"PN-1R", "PN-1S"}, column(endOfLife.UltraGrid1, "partnumber"))
    End Sub

    <Fact>
    Public Sub InformationShowsDifferenceEndOfLifeAndCauses()
        Dim information = tabContent(Of Information.ucInformation)("Information")
        Assert.Equal("Cost", information.txtChangePurpose.Text)
        Assert.Equal("soon", information.txtFirstDelivery.Text)
        Assert.Equal("ltb", information.txtLastTimeBuy.Text)
        Assert.Equal("no", information.txtLTBRecall.Text)
        ' The causes of the change are listed in the information grid by their descriptions.
        Assert.Equal({"Fab move", "Mold"}, column(information.UltraGrid1, "description"))
    End Sub

End Class
