Imports smartPCN.Objects

Namespace View.Partnumber
Public Class ucCustomerPartNumbers

    ''' <summary>
    ''' Kept from the constructor and read only on Load; it may be Nothing, which leaves both bands
    ''' empty.
    ''' </summary>
    Private mCustomerPartnumbers As CustomerPartnumbers
    ''' <summary>
    ''' Band 0 holds one row for each customer part number. The relation makes its ID column unique.
    ''' </summary>
    Private mdt As DataTable
    ''' <summary>
    ''' Band 1 holds the device numbers, each pointing to its parent row through
    ''' CustomerPartnumber_ID.
    ''' </summary>
    Private dt As DataTable
    Private ds As DataSet

    Public Sub New(ByRef objCustomerPartnumbers As CustomerPartnumbers)
        InitializeComponent()
        mCustomerPartnumbers = objCustomerPartnumbers
    End Sub

    Private Sub ucCustomerPartNumbers_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Both tables must be in the DataSet before the relation is added, and the relation must
        ' exist before the rows are loaded. With this order, each device row is checked against
        ' its parent: a CustomerPartnumber_ID that has no parent row makes Rows.Add throw.
        ds = New DataSet
        initCustomerPartnumberDataTable()
        initDeviceNumberDataTable()
        ds.Relations.Add("Relation CustomerPartnumbers CustomerDeviceNumbers", mdt.Columns.Item("ID"), dt.Columns.Item("CustomerPartnumber_ID"))
        loadCustomerPartnumberList()
        ' Set last, so the grid binds once with all rows in place, showing the first table as band
        ' 0 and the relation's child rows as band 1.
        UltraGrid1.DataSource = ds
    End Sub

    Private Sub initCustomerPartnumberDataTable()
        mdt = New DataTable("CustomerPartnumbers")
        ds.Tables.Add(mdt)
        With mdt.Columns
            .Add("ID", GetType(System.Int32))
            .Add("custPartnumber").Caption = "Customer Part Number"
            .Add("reference").Caption = "Reference"
            .Add("lastOrderNumber").Caption = "Last Order Number"
            ' Keeps the source instance, so a grid row can lead back to its CustomerPartnumber;
            ' the column is hidden in the layout.
            .Add("Object", GetType(CustomerPartnumber))
        End With
    End Sub

    Private Sub initDeviceNumberDataTable()
        dt = New DataTable("CustomerDeviceNumbers")
        ds.Tables.Add(dt)
        With dt.Columns
            .Add("ID", GetType(System.Int32))
            .Add("CustomerPartnumber_ID", GetType(System.Int32))
            .Add("custDevNumber").Caption = "Customer Device Number"
            .Add("description").Caption = "Description"
        End With
    End Sub

    Private Sub loadCustomerPartnumberList()
        Dim mRow As DataRow
        If Not mCustomerPartnumbers Is Nothing Then
            For Each objCustPn As CustomerPartnumber In mCustomerPartnumbers
                ' A failing customer part number is logged and skipped; the others still load.
                Try
                    mRow = mdt.NewRow
                    ' IDs must differ because the relation makes this column unique. If two part
                    ' numbers both have ID 0, the second Rows.Add throws, and that part number is
                    ' logged and skipped along with its device numbers.
                    mRow.Item("ID") = objCustPn.ID
                    mRow.Item("custPartnumber") = objCustPn.CustPartnumber
                    mRow.Item("reference") = objCustPn.Reference
                    mRow.Item("lastOrderNumber") = objCustPn.LastOrderNumber
                    mRow.Item("Object") = objCustPn
                    mdt.Rows.Add(mRow)
                    ' Called only after the parent row is added, since each device row has to find
                    ' its parent under the relation's constraint.
                    loadDeviceNumberList(objCustPn)
                Catch ex As Exception
                    logMessage(ex.ToString, True, "")
                End Try
            Next
        End If
    End Sub

    Private Sub loadDeviceNumberList(ByRef objCustPn As CustomerPartnumber)
        Dim mRow As DataRow
        ' A part number with no device numbers simply gets no child rows.
        If objCustPn.CustomerDeviceNumbers Is Nothing Then Exit Sub
        For Each objDevNumber As CustomerDeviceNumber In objCustPn.CustomerDeviceNumbers
            mRow = dt.NewRow
            mRow.Item("ID") = objDevNumber.ID
            ' The parent's ID, not the device number's own ID, ties this row to its customer part
            ' number.
            mRow.Item("CustomerPartnumber_ID") = objCustPn.ID
            mRow.Item("custDevNumber") = objDevNumber.CustDevNumber
            mRow.Item("description") = objDevNumber.Description
            dt.Rows.Add(mRow)
        Next
    End Sub

    Private Sub UltraGrid1_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout
        With e.Layout.Override
            ' Clears the active row's own colours, so only the selection is highlighted.
            .ActiveRowAppearance.Reset()
            .ActiveRowCellAppearance.Reset()
            .SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Extended
            .CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        End With

        With e.Layout.Bands(0)
            .Columns.Item("ID").Hidden = True
            .Columns.Item("Object").Hidden = True
            .PerformAutoResizeColumns(False, Infragistics.Win.UltraWinGrid.PerformAutoSizeType.VisibleRows, True)
        End With
        With e.Layout.Bands(1)
            .Columns.Item("ID").Hidden = True
            .Columns.Item("CustomerPartnumber_ID").Hidden = True
        End With
    End Sub

    ''' <summary>
    ''' Moving focus forward to the next control and then back makes the active control lose focus,
    ''' which ends any edit in progress. The result is always True.
    ''' </summary>
    Public Function EndEditMode() As Boolean
        If Me.ActiveControl IsNot Nothing Then
            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
            Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
        End If
        Return True
    End Function

End Class
End Namespace
