' A user control that displays one EndOfLife record, given to the constructor, as read-only text
' fields plus a grid of its replacement parts. On Load, when a record is present, it first copies
' the header values into the text boxes. It then builds a DataTable and fills it with one row per
' Replacement. Finally it binds the table to the grid, whose layout handler hides the internal
' columns.
Imports smartPCN.Objects
Imports Infragistics.Win.UltraWinGrid

Namespace View.Partnumber
Public Class ucEndofLife

    Private mEndofLife As EndOfLife
    Dim mdt As DataTable
    Sub New(ByRef objEndOfLife As EndOfLife)
        InitializeComponent()
        ' Hinzufügen von Initialisierungen nach dem InitializeComponent()-Aufruf.
        mEndofLife = objEndOfLife

    End Sub
    Private Sub ucEndofLife_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Not mEndofLife Is Nothing Then

            stammEndofLife()
            ' initDataTable must run before loadList, because loadList clears and fills mdt, which
            ' is created only there.
            initDataTable()
            loadList()
        End If
    End Sub

    Private Sub stammEndofLife()
        If (Not mEndofLife Is Nothing) Then
            Me.txtCustomerOrderNumber.Text = mEndofLife.CustomerOrdernumber
            Me.txtDeliveryDate.Text = mEndofLife.DeliveryDate
            Me.txtDeliveryNumber.Text = mEndofLife.DeliveryNumber
            Me.txtDeliveryQuantity.Text = mEndofLife.DeliveryQuantity
            Me.txtUnitsInStock.Text = mEndofLife.UnitsInStock
            Me.txtDeliveryUnit.Text = mEndofLife.DeliveryUnit
        End If
    End Sub

    Private Sub initDataTable()

        mdt = New Data.DataTable("Replacements")
        With mdt.Columns
            .Add("ID")
            .Add("partnumber").Caption = "Part Number "
            .Add("partname").Caption = "Part Name"
            .Add("package").Caption = "Package"
            ' This column holds each row's Replacement instance next to its displayed fields; the
            ' layout handler hides it, along with ID.
            .Add("Object", GetType(Replacement))
        End With

    End Sub

    Private Sub loadList()
        mdt.Clear()
        If mEndofLife.Replacements IsNot Nothing Then
            For Each rep As Replacement In mEndofLife.Replacements
                ' A row that fails is logged and skipped, so the remaining replacements still
                ' load.
                Try
                    Dim dr As DataRow = mdt.NewRow
                    dr("ID") = rep.Id
                    dr("partnumber") = rep.Partnumber
                    dr("partname") = rep.Partname
                    dr("package") = rep.Package
                    dr("Object") = rep
                    mdt.Rows.Add(dr)
                Catch ex As Exception
                    logMessage(ex.ToString, True, "")
                End Try
            Next

        End If
        ' The grid is bound even when Replacements is Nothing, which shows an empty table with its
        ' columns.
        UltraGrid1.DataSource = mdt
    End Sub

    Private Sub UltraGrid1_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout
        With e.Layout.Override
            .ActiveRowAppearance.Reset()
            .ActiveRowCellAppearance.Reset()
            .SelectTypeRow = SelectType.Extended
            .CellClickAction = CellClickAction.RowSelect
        End With

        With e.Layout.Bands(0)
            ' These keys must match the column names added in initDataTable.
            .Columns("ID").Hidden = True
            .Columns("Object").Hidden = True
            .PerformAutoResizeColumns(False, Infragistics.Win.UltraWinGrid.PerformAutoSizeType.VisibleRows)
        End With
    End Sub

End Class
End Namespace
