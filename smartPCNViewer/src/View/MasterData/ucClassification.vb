' A user control that lists a SmartPCN object's classifications in an Infragistics grid. init
' takes the object's ClassificationInfo, builds the table's columns, then adds one row per
' classification and binds the table to the grid. init must run first, since it creates the table
' that loadList fills. The grid's layout handler hides the ID and Object columns and turns on
' extended row selection.
Imports smartPCN.Objects
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports System.ComponentModel

Namespace View.MasterData
Public Class ucClassification

    Private mdt As DataTable
    Private mClassifications As Classifications = Nothing

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Sub init(ByRef objSmartPCN As smartPCN.Objects.SmartPCN)

        mClassifications = objSmartPCN.ClassificationInfo
        initDataTable()

        loadList()

    End Sub

    Private Sub initDataTable()

        mdt = New DataTable("Classifications")

        With mdt.Columns

            .Add("ID")
            .Add("classificationType").Caption = "Type of classification"
            .Add("classificationRevision").Caption = "Revision of classification"
            .Add("classificationData").Caption = "classification Data"

            ' Holds the Classification itself, so a grid row can lead back to its source object;
            ' the layout handler hides this column.
            .Add("Object", GetType(Classification))

        End With

    End Sub

    Private Sub loadList()

        ' Clearing first means a repeated load doesn't duplicate rows.
        mdt.Clear()

        If mClassifications IsNot Nothing Then

            For Each o As Classification In mClassifications
                Try

                    Dim dr As DataRow
                    dr = mdt.NewRow

                    'Object Properties
                    dr("ID") = o.ID
                    dr("classificationType") = o.ClassificationType
                    dr("classificationRevision") = o.ClassificationRevision

                    dr("classificationData") = o.ClassificationData

                    'Reference Object
                    dr("Object") = o

                    mdt.Rows.Add(dr)

                Catch ex As Exception
                    ' A classification that fails to copy is logged and skipped, and the remaining
                    ' ones still load.
                    logMessage(ex.ToString)
                End Try
            Next

        End If

        ' The table is bound even when ClassificationInfo is Nothing, which shows an empty grid
        ' with its columns.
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
            .Columns("ID").Hidden = True
            .Columns("Object").Hidden = True

            .PerformAutoResizeColumns(False, PerformAutoSizeType.VisibleRows)

        End With

    End Sub

    Public Function EndEditMode() As Boolean

        If ActiveControl IsNot Nothing Then
            ' Focus moves forward and then back, so the active control is left and re-entered,
            ' which ends any edit in progress; the function always returns True.
            SelectNextControl(ActiveControl, True, True, True, True)
            SelectNextControl(ActiveControl, False, True, True, True)
        End If

        Return True

    End Function

End Class
End Namespace
