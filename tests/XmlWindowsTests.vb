Imports smartPCN.Viewer
Imports smartPCN.Viewer.Assistent

''' <summary>
''' "XML als Grid darstellen" and "Suchen" in the menu of a package view.
''' </summary>
Public Class XmlWindowsTests
    Implements IDisposable

    ''' <summary>
    ''' The package view is an MDI child of this form, so disposing the main form disposes the view
    ''' as well.
    ''' </summary>
    Private ReadOnly mMain As New frmMain
    Private ReadOnly mView As View.frmView

    Public Sub New()
        mMain.Show()
        ' Each test gets its own newly written package.
        mView = New View.frmView(TestPackage.create())
        mView.MdiParent = mMain
        mView.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        mMain.Dispose()
    End Sub

    Private Shared Function rows(grid As Infragistics.Win.UltraWinGrid.UltraGrid) As String()
        ' Each row becomes path=value, so a row can be checked as one string.
        Return grid.Rows.Select(Function(r) CStr(r.Cells("path").Value) & "=" & CStr(r.Cells("value").Value)).ToArray()
    End Function

    <Fact>
    Public Sub XmlAsGridShowsThePackagesValues()
        mView.XMLToGridToolStripMenuItem.PerformClick()
        Dim frm = Assert.Single(mMain.MdiChildren.OfType(Of frmXmlToGrid))
        Dim values = rows(frm.UltraGrid1)
        ' Attributes appear with @ in their path.
        Assert.Contains("/smartPCN/masterData/@pcnNumber=PCN-4711", values)
        ' Repeated elements share one path, so the second blank is listed under the same path as
        ' the first.
        Assert.Contains("/smartPCN/masterData/blank=Blank two", values)
        Assert.Contains("/smartPCN/classificationInfo/classification/classificationData=8542", values)
        ' The partnumbers element holds only child elements and must get no row of its own.
        Assert.DoesNotContain(values, Function(v) v.StartsWith("/smartPCN/partnumbers="))
    End Sub

    <Fact>
    Public Sub SearchListsMatchesInAnyCaseAndNothingElse()
        mView.SuchenToolStripMenuItem.PerformClick()
        Dim frm = Assert.Single(mMain.MdiChildren.OfType(Of frmSearch))
        frm.txtSearch.Text = "chip ONE"
        frm.cmdSearch.PerformClick()
        ' Matching ignores case: three values contain chip one, while First chip holds both words
        ' but not the phrase.
        Assert.Equal({"/smartPCN/partnumbers/partnumber/@partname=Chip one", "/smartPCN/partnumbers/partnumber/endOfLife/replacements/replacement/@partname=Chip one new",
                      "/smartPCN/partnumbers/partnumber/endOfLife/replacements/replacement/@partname=Chip one alt"}, rows(frm.UltraGrid1))

        frm.txtSearch.Text = "PARTNAME"
        frm.cmdSearch.PerformClick()
        ' The search covers paths too: PARTNAME occurs in no value but names four partname
        ' attributes.
        Assert.Equal(4, frm.UltraGrid1.Rows.Count)

        frm.txtSearch.Text = "not in the package"
        frm.cmdSearch.PerformClick()
        Assert.Equal(0, frm.UltraGrid1.Rows.Count)
    End Sub

End Class
