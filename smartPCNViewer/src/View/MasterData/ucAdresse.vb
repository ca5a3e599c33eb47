' Displays one contact's address, link credentials and phone list. The constructor only stores
' references taken from the contact. Load then fills the text boxes and builds and binds the phone
' table, whose column names the grid layout handler depends on.
Imports smartPCN.Objects
Imports Infragistics.Win.UltraWinGrid

Namespace View.MasterData
Public Class ucAdresse

    Private mAddress As Address
    Private mPhones As Phones
    Private mLink As Link
    Private mdt As DataTable

    Public Sub New(ByRef objContact As Contact)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        mAddress = objContact.Adress
        mPhones = objContact.Phones
        mLink = objContact.Link
    End Sub

    Private Sub ucAdresse_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        stammAddress()
        stammLink()
        ' The table must exist before loadPhoneList, which clears and fills it.
        initPhoneDataTable()
        loadPhoneList()
    End Sub

    Private Sub stammAddress()
        If Not mAddress Is Nothing Then
            txtStreet.Text = mAddress.Street
            txtCity.Text = mAddress.City
            txtState.Text = mAddress.State
            txtCountry.Text = mAddress.Country
            txtZip.Text = mAddress.ZipCode
        End If
    End Sub

    Private Sub stammLink()
        If Not mLink Is Nothing Then
            txtPassword.Text = mLink.Password
            txtUrl.Text = mLink.Url
            txtUserName.Text = mLink.Username
        End If
    End Sub

    Private Sub initPhoneDataTable()
        ' Columns added by name only are String columns, while the Object column holds each Phone
        ' instance itself.
        mdt = New DataTable("Contact Phones")
        With mdt.Columns
            .Add("ID")
            .Add("type").Caption = "Type "
            .Add("number").Caption = "Number"
            .Add("Object", GetType(Phone))
        End With
    End Sub

    Private Sub loadPhoneList()
        ' Clearing keeps the columns, so a repeated call rebuilds only the rows.
        mdt.Clear()
        If Not mPhones Is Nothing Then
            Dim row As DataRow
            For Each ph As Phone In mPhones
                ' A phone whose values fail to copy is logged and skipped, and the remaining
                ' phones are still added.
                Try
                    row = mdt.NewRow
                    row("ID") = ph.ID
                    row("type") = ph.Type
                    row("number") = ph.Number
                    row("Object") = ph
                    mdt.Rows.Add(row)
                Catch ex As Exception
                    logMessage(ex.ToString, True, "")
                End Try
            Next
        End If
        UltraGrid1.DataSource = mdt
    End Sub

    Private Sub UltraGrid1_InitializeLayout(sender As Object, e As InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout
        ' row selection disabling
        With e.Layout.Override
            ' Clicking a cell selects whole rows, several rows can be selected, and the active row
            ' gets no special appearance.
            .ActiveRowAppearance.Reset()
            .ActiveRowCellAppearance.Reset()
            .SelectTypeRow = SelectType.Extended
            .CellClickAction = CellClickAction.RowSelect
        End With
        With e.Layout.Bands(0)
            ' These names must match the columns created in initPhoneDataTable.
            .Columns("ID").Hidden = True
            .Columns("Object").Hidden = True
            .PerformAutoResizeColumns(False, PerformAutoSizeType.VisibleRows)
        End With
    End Sub

    Public Function EndEditMode() As Boolean
        If Not Me.ActiveControl Is Nothing Then
            ' Moving focus forward and then back makes the active control lose focus, which raises
            ' its leave and validation events before focus returns to it. The function returns
            ' True in both branches.
            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
            Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
            Return True
        End If
        Return True
    End Function


End Class

End Namespace
