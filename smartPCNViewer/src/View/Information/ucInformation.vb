Imports smartPCN.Objects
Namespace View.Information
Public Class ucInformation

#Region "Declaration"

    Dim mDifference As Difference
    Dim mEolInformation As EolInformation
    Dim mCauseOfChanges As CauseOfChanges
    Dim mdt As DataTable
#End Region

#Region "Constructor"

    ''' <summary>
    ''' objSmartPCN must not be Nothing, but any of its three sections may be; those boxes or the
    ''' grid then stay empty.
    ''' </summary>
    Public Sub New(ByRef objSmartPCN As Global.smartPCN.Objects.SmartPCN)
        InitializeComponent()

        mDifference = objSmartPCN.Difference
        mEolInformation = objSmartPCN.EolInformation
        mCauseOfChanges = objSmartPCN.CauseOfChanges

    End Sub

#End Region

#Region "Form-Handles"
    Private Sub ucInformation_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        stammDifferenceDescription()
        stammEolInformation()
        ' initDataTable must run before loadList, which fills and binds mdt.
        initDataTable()
        loadList()
    End Sub

#End Region


#Region "Functions"

    ''' <summary>
    ''' loads Difference Description Information form smartPCn to WF
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub stammDifferenceDescription()
        If mDifference Is Nothing Then Exit Sub
        txtChangeDetail.Text = mDifference.Detail
        txtChangedProduct.Text = mDifference.ChangeIdentificationMethod
        txtChangePurpose.Text = mDifference.Purpose
        txtFeedbackUntil.Text = mDifference.FeedbackUntil
        txtFirstDelivery.Text = mDifference.FirstDelivery
        txtRiskAssessment.Text = mDifference.RiskAssessment
    End Sub

    ''' <summary>
    ''' Loads End of Life Information from smartPCN to WF
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub stammEolInformation()
        If mEolInformation Is Nothing Then Exit Sub

        txtLastShipment.Text = mEolInformation.LastShipmentDate
        txtLastTimeBuy.Text = mEolInformation.LastTimeBuyDate
        txtLTBExtensions.Text = mEolInformation.Extensions
        txtLTBRecall.Text = mEolInformation.Recall
    End Sub

    ''' <summary>
    ''' Prepare data-table as Datasourceo for grid
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub initDataTable()
        mdt = New DataTable("CausesofChanges")
        With mdt.Columns
            .Add("ID")
            .Add("type").Caption = "Type "
            .Add("description").Caption = "Description"
            .Add("oldValue").Caption = "Old Value"
            .Add("newValue").Caption = "New Value"
            ' Holds the source Change for each row; InitializeLayout hides it and ID by these
            ' exact keys, so renaming a column here breaks the grid setup.
            .Add("Object", GetType(Change))
        End With


    End Sub

    ''' <summary>
    ''' Loads causes of changes into the grind 
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub loadList()
        ' Clearing first keeps a repeated call from adding the same causes twice.
        mdt.Clear()

        If Not mCauseOfChanges Is Nothing Then
            For Each objCaus As Change In mCauseOfChanges
                Try

                    Dim dr As DataRow = mdt.NewRow
                    dr("ID") = objCaus.ID
                    dr("type") = objCaus.Type
                    dr("description") = objCaus.Description
                    dr("oldValue") = objCaus.OldValue
                    dr("newValue") = objCaus.NewValue

                    dr("Object") = objCaus

                    mdt.Rows.Add(dr)

                Catch ex As Exception
                    ' A cause that fails to copy is logged and skipped, so the remaining causes
                    ' still load.
                    logMessage(ex.ToString, True, "")

                End Try
            Next

        End If
        ' Bound even when there are no causes, so the grid always shows the column headers and
        ' InitializeLayout finds the columns it hides.
        UltraGrid1.DataSource = mdt
    End Sub

    ''' <summary>
    ''' Set Layoutoftes for table
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub UltraGrid1_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout
        With e.Layout.Override
            .ActiveRowAppearance.Reset()
            .ActiveRowCellAppearance.Reset()
            .SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Extended
            ' Replaces the designer's EditAndSelectText, so a click selects the whole row instead
            ' of entering a cell for editing.
            .CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        End With

        With e.Layout.Bands(0)
            .Columns("ID").Hidden = True
            .Columns("Object").Hidden = True
            .PerformAutoResizeColumns(False, Infragistics.Win.UltraWinGrid.PerformAutoSizeType.VisibleRows)
        End With

    End Sub
#End Region

#Region "Routins"

    ''' <summary>
    ''' End Input-Mode on this usercontrol
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function EndEditMode() As Boolean
        ' Moving focus forward and then back makes the active control finish its pending input
        ' before the caller goes on.
        If Me.ActiveControl IsNot Nothing Then
            'Call SelectNextControl method submitting the control that has the focus and specifying the forward direction
            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
            'Call SelectNextControl method specifying the backward direction to return to the previous control
            Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
        End If
        ' Always True; no step here reports a failure.
        Return True
    End Function
#End Region
End Class
End Namespace
