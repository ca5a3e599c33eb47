' Shows a collection of persons in a hierarchical grid, with each person row holding its phone
' numbers as child rows. On load, a DataSet gets a person table and a phone table. A relation then
' joins the person's auto-numbered ID to the phone's Person_ID. Only after that are the rows
' filled and the DataSet bound to the grid. Each person row also keeps its Person object in a
' hidden column.
Imports smartPCN.Objects

Namespace View.MasterData
Public Class ucPerson

    Private mPersons As Objects.Persons
    Private mdt As DataTable
    Private dt As DataTable
    Private mPhones As Phones
    Private ds As DataSet

    Public Sub New(ByRef objPersons As Objects.Persons)
        InitializeComponent()
        mPersons = objPersons
    End Sub

    Private Sub ucPerson_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ds = New DataSet
        initPersonDataTable()
        initPhoneDataTable()
        'Daten aus der Collection in die DataSource einfügen:
        ds.Relations.Add("Realation zwischen ContactsPersons und PersonPhones", mdt.Columns.Item("ID"), dt.Columns.Item("Person_ID"))
        ' Rows are filled after the relation exists, so a phone row's Person_ID must match a
        ' person row that is already present; loadPersonList adds each person before its phones.
        loadPersonList()
        ' Binding comes last, so the grid's InitializeLayout sees both tables as bands with all
        ' their columns.
        UltraGrid1.DataSource = ds
    End Sub

    Private Sub initPersonDataTable()
        Dim mColumn As DataColumn

        mdt = New DataTable("ContactsPersons")
        ds.Tables.Add(mdt)

        ' With seed 1 and step 1 the first person row gets ID 1, the second 2, and so on; these
        ' numbers exist only inside this DataTable and link phones to persons.
        mColumn = mdt.Columns.Add("ID", GetType(System.Int32))
        mColumn.AllowDBNull = False
        mColumn.Unique = True
        mColumn.AutoIncrement = True
        mColumn.AutoIncrementSeed = 1
        mColumn.AutoIncrementStep = 1

        With mdt.Columns
            .Add("firstname").Caption = "Firstname"
            .Add("lastname").Caption = "Lastname"
            .Add("title").Caption = "Title"
            .Add("function").Caption = "Function"
            .Add("email").Caption = "E-Mail"
            .Add("Object", GetType(smartPCN.Objects.Person))
        End With
    End Sub

    ''' <summary>
    ''' A failure on one person is logged and that person skipped, so the remaining persons still
    ''' load; if the collection is Nothing the table stays empty.
    ''' </summary>
    Private Sub loadPersonList()
        Dim mRow As DataRow

        If Not mPersons Is Nothing Then
            For Each mPerson As Person In mPersons
                Try
                    mRow = mdt.NewRow
                    mRow.Item("firstname") = mPerson.Firstname
                    mRow.Item("lastname") = mPerson.Lastname
                    mRow.Item("title") = mPerson.Title
                    mRow.Item("function") = mPerson.PFunction
                    mRow.Item("email") = mPerson.Email
                    mRow.Item("Object") = mPerson
                    mdt.Rows.Add(mRow)
                    ' The auto-increment value is assigned when NewRow creates the row, so for the
                    ' third person created its phones receive Person_ID 3.
                    loadPhoneList(mPerson, mRow.Item("ID"))
                Catch ex As Exception
                    logMessage(ex.ToString, True, "")
                End Try
            Next
        End If
    End Sub

    Private Sub initPhoneDataTable()
        Dim mColumn As DataColumn

        dt = New DataTable("PersonPhones")
        ds.Tables.Add(dt)

        ' Same auto-numbering scheme as the person table, giving every phone row its own key apart
        ' from the Person_ID link.
        mColumn = dt.Columns.Add("ID", GetType(System.Int32))
        mColumn.AllowDBNull = False
        mColumn.Unique = True
        mColumn.AutoIncrement = True
        mColumn.AutoIncrementSeed = 1
        mColumn.AutoIncrementStep = 1

        With dt.Columns
            .Add("Person_ID", GetType(System.Int32))
            .Add("type").Caption = "Type "
            .Add("number").Caption = "Number"
        End With
    End Sub

    Private Sub loadPhoneList(ByRef objPerson As Person, intPersonRowID As Integer)
        Dim mRow As DataRow
        Dim objPhone As Phone

        For Each objPhone In objPerson.Phones
            Try
                mRow = dt.NewRow
                ' Links to the auto-numbered ID of the person's row, which the relation joins on.
                mRow.Item("Person_ID") = intPersonRowID
                mRow.Item("type") = objPhone.Type
                mRow.Item("number") = objPhone.Number
                dt.Rows.Add(mRow)
            Catch ex As Exception
                logMessage(ex.ToString, True, "")
            End Try
        Next
    End Sub

    Private Sub UltraGrid1_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout
        With e.Layout.Override
            .ActiveRowAppearance.Reset()
            .ActiveRowCellAppearance.Reset()
            .SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Extended
            .CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        End With

        With e.Layout.Bands(0)
            ' Band 0 is the person table; ID and Object are hidden because they only serve the
            ' join and carry the Person object.
            .Columns.Item("ID").Hidden = True
            .Columns.Item("Object").Hidden = True
            .PerformAutoResizeColumns(False, Infragistics.Win.UltraWinGrid.PerformAutoSizeType.VisibleRows, True)
        End With
    End Sub

    ''' <summary>
    ''' Moving focus forward and then back returns to the same control but makes it leave edit mode,
    ''' committing pending input; the result is True in every case.
    ''' </summary>
    Public Function EndEditMode() As Boolean
        ' verlasse den Edit-Modus des aktiven Controls und beende dadurch evt. noch nicht 
        ' bestätigte Eingaben. Voraussetzung: Die Eigenschaft CausesValidation ist False
        '     (sonst erfolgt vor dem Verlassen des Controls noch die Validierung)
        If Me.ActiveControl IsNot Nothing Then
            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
            Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
        End If
        Return True
    End Function

End Class
End Namespace
