' A user control that displays one PCN's master data, link credentials, blank entries and
' revisions in text boxes and two grids. The constructor caches the master data, link and revision
' collection taken from the passed object. On Load, init fills the text boxes, builds and binds
' both grids, and then the classification sub-control is initialized with the same object. The
' revision table must be created before it is filled, because filling clears and reuses that
' table.
Imports System.ComponentModel
Imports Infragistics.Win.UltraWinGrid
Imports smartPCN.Globals
Imports smartPCN.Objects

Namespace View.MasterData
Public Class ucStamm

    ''' <summary>
    ''' Backs UltraGrid2; it is created by initRevisionDataTable and refilled by loadRevisionList.
    ''' </summary>
    Private mdt As DataTable
    Private mblnEnableControls As Boolean = True
    Private mobjSmartPCN As smartPCN.Objects.SmartPCN
    Private mMasterData As smartPCN.Objects.MasterData
    Private mRevisions As Revisions
    Private mLink As Link

    Public Sub New(ByRef objSmartPCN As smartPCN.Objects.SmartPCN)

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        mobjSmartPCN = objSmartPCN
        ' Link and Revisions are read once here, so the displayed values reflect the state at
        ' construction time.
        mMasterData = objSmartPCN.MasterData
        mLink = mMasterData.Link
        mRevisions = mMasterData.Revisions
    End Sub

    Private Sub ucStamm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        init()
        Me.UcClassification1.init(mobjSmartPCN)
    End Sub

    ''' <summary>
    ''' initRevisionDataTable has to run before loadRevisionList, which calls Clear on mdt and adds
    ''' rows to it.
    ''' </summary>
    Private Sub init()
        stammMasterData()
        stammLink()
        initRevisionDataTable()
        loadRevisionList()
    End Sub

    Private Sub stammMasterData()
        If Not mMasterData Is Nothing Then
            txtAlertImpact.Text = mMasterData.AlertImpact
            txtAlertType.Text = mMasterData.AlertType
            txtIDNumberSupplier.Text = mMasterData.IdNumberSupplier
            txtIssueDate.Text = mMasterData.IssueDate
            txtmfrhighlevel.Text = mMasterData.Mfrhighlevel
            txtMPCNNumber.Text = mMasterData.ManufacturerPcnNumber
            txtPCNNumber.Text = mMasterData.PcnNumber
            txtPCNType.Text = mMasterData.PcnType
            txtPCNVersion.Text = mMasterData.PcnFormatVersion
            txtProductCategory.Text = mMasterData.ProductCategory
            txtTitel.Text = mMasterData.PcnTitle

        End If

        ' Each Blank becomes one row in a single-column table; an exception while building it is
        ' logged, and UltraGrid1 is then not bound.
        Dim dt As New DataTable("Master Data Blank")
        dt.Columns.Add("Blank")
        Try
            Dim row As DataRow

            For Each blank As smartPCN.Objects.Blank In mMasterData.Blanks
                row = dt.NewRow()
                row("Blank") = blank.Blank
                dt.Rows.Add(row)
            Next

            UltraGrid1.DataSource = dt
        Catch ex As Exception
            logMessage(ex.ToString, True, "")
        End Try
    End Sub

    Private Sub stammLink()
        If Not mLink Is Nothing Then
            txtPassword.Text = mLink.Password
            txtUrl.Text = mLink.Url
            txtUsername.Text = mLink.Username
        End If
    End Sub

    Private Sub initRevisionDataTable()
        Me.mdt = New DataTable("Revisions")
        With mdt.Columns
            .Add("ID")
            .Add("number").Caption = "Revision Number"
            .Add("date").Caption = "Revision Date"
            ' Holds the Revision instance itself in each row; the layout handler hides this column
            ' and the ID column.
            .Add("Object", GetType(Revision))
        End With
    End Sub

    Private Sub loadRevisionList()
        Me.mdt.Clear()
        Dim row As DataRow
        If Not mRevisions Is Nothing Then
            For Each objRevision As Revision In mRevisions
                ' The Try sits inside the loop, so a revision that fails is logged and skipped
                ' while the others are still added.
                Try
                    row = Me.mdt.NewRow
                    row("ID") = objRevision.ID
                    row("date") = objRevision.RDate
                    row("number") = objRevision.Revnumber
                    row("Object") = objRevision
                    Me.mdt.Rows.Add(row)

                Catch ex As Exception

                    logMessage(ex.ToString, True, "")
                End Try

            Next

        End If
        ' The grid is bound even when there are no revisions, so it shows an empty table with its
        ' column captions.
        Me.UltraGrid2.DataSource = Me.mdt
    End Sub

    ''' <summary>
    ''' Allows extended selection of several rows, makes a cell click select the whole row, and
    ''' sizes the columns to the visible rows.
    ''' </summary>
    Private Sub UltraGrid2_InitializeLayout(sender As Object, e As InitializeLayoutEventArgs) Handles UltraGrid2.InitializeLayout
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

End Class
End Namespace
