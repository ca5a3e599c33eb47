' Lists contacts in a selection grid and shows details of the selected contact on two tabs,
' address and person. On load, init builds a DataTable from the injected Contacts collection and
' binds it to the shared list-and-tabs control. It then registers the tab keys and selects the
' address tab. Grid selection changes and tab switches both go through showTabContent, which reads
' the selected Contact from the list control and puts a newly created view into the active tab
' page. The last shown contact is kept in mobjSelected, so a list reload can hand it back as the
' selection.
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinTabControl

Namespace View.MasterData
Public Class ucContact
    Private mblnInit As Boolean
    Private mdt As DataTable
    Private mintSelRowIdx As Integer
    ''' <summary>
    ''' Holds the enable flag most recently passed in by either list event; it is forwarded to
    ''' showTabContent.
    ''' </summary>
    Private mblnEnableControls As Boolean = True
    Private mblnGerman As Boolean

    ''' <summary>
    ''' Set by showTabContent whenever both a contact and a tab are present; loadList uses it to
    ''' restore the selection.
    ''' </summary>
    Public Property mobjSelected As Objects.Contact
    Private mContacts As Objects.Contacts

    Public Sub New(ByRef objContacts As Objects.Contacts)

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        Me.mContacts = objContacts

    End Sub

#Region "init"
    Private Sub ucContact_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        init()
    End Sub

    ''' <summary>
    ''' ID and Object are hidden, so only the descriptive columns show; the Object cell still
    ''' carries the Contact that the selection handler reads.
    ''' </summary>
    Private Sub UcSelectListAndTabs1_SelectList_InitializeLayout(sender As System.Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UcSelectListAndTabs1.SelectList_InitializeLayout
        With e.Layout.Override
            .ActiveRowAppearance.Reset()
            .ActiveRowCellAppearance.Reset()
            .SelectTypeRow = SelectType.Extended
            .CellClickAction = CellClickAction.RowSelect
            .ColumnAutoSizeMode = ColumnAutoSizeMode.AllRowsInBand
        End With
        With e.Layout.Bands(0)
            .Columns("ID").Hidden = True
            .Columns("Object").Hidden = True

            .PerformAutoResizeColumns(False, Infragistics.Win.UltraWinGrid.PerformAutoSizeType.VisibleRows, True)
        End With
    End Sub
#End Region

    Private Sub init()
        ' Stays True while the data and tabs are assigned, and is cleared only after the first tab
        ' has been selected.
        UcSelectListAndTabs1.IsInitializing = True

        UcSelectListAndTabs1.AllowMultiSelect = False
        'check, welche Tabs für welche Mastertabs erweitert werden sollen

        Dim hstbTabs = New Hashtable()
        ' Must run before loadList, which fills the columns this creates.
        initDataTable()
        loadList()

        With hstbTabs
            ' These keys must match the Case labels in showTabContent; a tab whose key has no Case
            ' gets no view.
            .Add("1|adresse", "Adresse")
            .Add("2|person", "Person")
        End With
        With UcSelectListAndTabs1
            .ListForTabs = hstbTabs
            .setTabs()
            .selectTab("1|adresse")
            .IsInitializing = False
        End With
    End Sub

#Region "DataTable"
    Private Sub initDataTable()
        mdt = New DataTable("Contacts")
        With mdt.Columns
            .Add("ID")
            .Add("contactType").Caption = "Contact Type"
            .Add("customerNumber").Caption = "Customer Number"
            .Add("dunsNumber").Caption = "DUNS Number"
            .Add("businessUnit").Caption = "Business Unit"
            .Add("company").Caption = "Company"
            .Add("email").Caption = "E-Mail"
            ' Stores the Contact instance itself, so the selection handler can DirectCast it back
            ' without a lookup.
            .Add("Object", GetType(Objects.Contact))
        End With
    End Sub

    Private Sub loadList()
        Dim row As DataRow
        Dim objContact As Objects.Contact

        ' Clearing first keeps repeated loads from duplicating rows.
        mdt.Clear()
        For Each objContact In mContacts
            ' Per-contact Try: if reading a contact fails, its row is never added, the error is
            ' logged, and the remaining contacts still load.
            Try
                row = mdt.NewRow
                row.Item("ID") = objContact.ID
                row.Item("contactType") = objContact.ContactType
                row.Item("customerNumber") = objContact.CustomerNumber
                row.Item("dunsNumber") = objContact.DunsNumber
                row.Item("businessUnit") = objContact.BusinessUnit
                row.Item("company") = objContact.Company
                row.Item("email") = objContact.Email
                row.Item("Object") = objContact
                mdt.Rows.Add(row)
            Catch ex As Exception
                logMessage(ex.ToString(), Nothing, "")
            End Try
        Next

        With UcSelectListAndTabs1
            .SelectListData = mdt
            .setDataSource()
            .SelectedObject = renewSelectedObject()
        End With

    End Sub

    Private Function renewSelectedObject() As Object
        If mobjSelected IsNot Nothing Then
            ' Builds a new Contact from the stored ID instead of reusing the old instance; when
            ' nothing was selected, Nothing is returned and no selection is set.
            mobjSelected = New Objects.Contact(mobjSelected.ID)
        End If

        Return mobjSelected
    End Function

#End Region

#Region "Selection"

    Private Sub UcSelectListAndTabs1_SelectList_AfterSelectChange(sender As Object, e As Infragistics.Win.UltraWinGrid.AfterSelectChangeEventArgs, ByRef blnEnableControls As Boolean) Handles UcSelectListAndTabs1.SelectList_AfterSelectChange
        mblnEnableControls = blnEnableControls
        Try
            'neues ausgewähltes ansichtsmuster übergeben
            UcSelectListAndTabs1.SelectedObject = DirectCast(UcSelectListAndTabs1.ActiveRow.Cells("Object").Value, Objects.Contact)
            showTabContent(UcSelectListAndTabs1.SelectedTab, mblnEnableControls)

        Catch ex As Exception
            logMessage(ex.ToString(), True, "")
        End Try
    End Sub

    Private Sub UcSelectListAndTabs1_SelectList_SelectedTabChanged(sender As Object, e As Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs, ByRef objSelectedObject As Object, ByRef blnEnableControls As Boolean) Handles UcSelectListAndTabs1.SelectList_SelectedTabChanged
        mblnEnableControls = blnEnableControls
        If e.Tab IsNot Nothing Then
            showTabContent(e.Tab, mblnEnableControls)
        End If
    End Sub

    Private Sub showTabContent(ByRef utabSelected As UltraTab, blnEnableControl As Boolean)
        Dim ctlUser As Control = Nothing
        ' Uses And, so both conditions are evaluated. With a selected contact, the tab key picks
        ' the view: ucAdresse gets the whole contact, while ucPerson gets only its Persons.
        If UcSelectListAndTabs1.SelectedObject IsNot Nothing And utabSelected IsNot Nothing Then
            mobjSelected = DirectCast(UcSelectListAndTabs1.SelectedObject, Objects.Contact)

            Select Case utabSelected.Key
                Case "1|adresse"
                    ctlUser = New ucAdresse(mobjSelected)
                Case "2|person"
                    ctlUser = New ucPerson(mobjSelected.Persons)
            End Select
        Else 'kein selected Pattern
            ' Without a selection, every tab page is emptied and its old views disposed, so no
            ' page keeps showing a previous contact.
            For Each objTab As Infragistics.Win.UltraWinTabControl.UltraTab In utabSelected.TabControl.Tabs
                For Each ctlOld As Control In objTab.TabPage.Controls.Cast(Of Control).ToArray()
                    ctlOld.Dispose()
                Next
                objTab.TabPage.Controls.Clear()
            Next
        End If


        ' Stays Nothing when the key matches no Case, which leaves the page as it was.
        If ctlUser IsNot Nothing Then
            ctlUser.Dock = DockStyle.Fill
            With utabSelected.TabControl.SelectedTab.TabPage.Controls
                Try
                    ' Cleared first, so the page holds only the view for the current contact and
                    ' tab; the old view is disposed.
                    For Each ctlOld As Control In .Cast(Of Control).ToArray()
                        ctlOld.Dispose()
                    Next
                    .Clear()
                    .Add(ctlUser)
                Catch ex As Exception
                    logMessage(ex.ToString(), True, "")
                End Try
            End With
        End If
    End Sub
#End Region

End Class
End Namespace
