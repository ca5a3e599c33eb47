Namespace Assistent
''' <summary>
''' Lists the elements and attributes of the package's SmartPCN.xml whose name or value contains the
''' search text, in any case.
''' </summary>
Public Class frmSearch

    ''' <summary>
    ''' The path is kept from the constructor and read only when the form loads.
    ''' </summary>
    Private mstrXmlPath As String
    ''' <summary>
    ''' Filled once on Load and kept, so each search filters the same rows without reading the file
    ''' again.
    ''' </summary>
    Private mdtValues As DataTable

    Public Sub New(ByVal strXmlPath As String)
        InitializeComponent()
        mstrXmlPath = strXmlPath
    End Sub

    Private Sub frmSearch_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        mdtValues = Helper.XMLReader.getXmlValues(mstrXmlPath)
    End Sub

    Private Sub cmdSearch_Click(sender As Object, e As EventArgs) Handles cmdSearch.Click
        ' Clone copies the columns but no rows, so the result starts empty and receives only the
        ' matching rows, in file order.
        Dim dtResult As DataTable = mdtValues.Clone()
        For Each row As DataRow In mdtValues.Rows
            ' Matches the text in either the name or the value, ignoring case. An empty search
            ' text matches every row, because IndexOf of an empty string returns 0.
            If CStr(row("name")).IndexOf(txtSearch.Text, StringComparison.OrdinalIgnoreCase) >= 0 OrElse
               CStr(row("value")).IndexOf(txtSearch.Text, StringComparison.OrdinalIgnoreCase) >= 0 Then
                ' ImportRow adds a copy of the row, since a DataRow can belong to only one table.
                dtResult.ImportRow(row)
            End If
        Next
        UltraGrid1.DataSource = dtResult
    End Sub

    Private Sub UltraGrid1_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout
        e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        e.Layout.Bands(0).PerformAutoResizeColumns(False, Infragistics.Win.UltraWinGrid.PerformAutoSizeType.VisibleRows, True)
    End Sub

End Class
End Namespace
