Namespace Assistent
''' <summary>
''' The package's SmartPCN.xml as a grid: a row for each element or attribute that carries a value.
''' </summary>
Public Class frmXmlToGrid

    Private mstrXmlPath As String

    Public Sub New(ByVal strXmlPath As String, ByVal objSmartPCN As Objects.SmartPCN)
        InitializeComponent()
        mstrXmlPath = strXmlPath
        ' The title names the PCN number only when master data was read; otherwise the title set
        ' by InitializeComponent stays.
        If objSmartPCN.MasterData IsNot Nothing Then Me.Text = "SmartPCN  " & objSmartPCN.MasterData.PcnNumber & " - XML"
    End Sub

    Private Sub frmXmlToGrid_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The file is read again on each load, so the grid shows what the XML file holds rather
        ' than the values of objSmartPCN.
        UltraGrid1.DataSource = Helper.XMLReader.getXmlValues(mstrXmlPath)
    End Sub

    Private Sub UltraGrid1_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout
        e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        ' Widths fit only the rows visible now, so longer values further down can be cut off.
        e.Layout.Bands(0).PerformAutoResizeColumns(False, Infragistics.Win.UltraWinGrid.PerformAutoSizeType.VisibleRows, True)
    End Sub

End Class
End Namespace
