Imports System.IO
Imports System.Text.RegularExpressions
Imports smartPCN.Viewer

Public Class MainWindowTests

    <Fact>
    Public Sub StartShowsMainWindowWithOpenAndRelease()
        Using frm As New frmMain
            frm.Show()
            Assert.Equal("PCNGlobal", frm.Text)
            Assert.True(frm.IsMdiContainer)
            Assert.Contains(frm.OpenToolStripMenuItem, frm.FileToolStripMenuItem.DropDownItems.Cast(Of ToolStripItem))
            Assert.Matches(New Regex("^Release: V \d+\.\d+$"), frm.Statusbar1.Panels(0).Text)
        End Using
    End Sub

    <Fact>
    Public Sub OpenShowsPackageViewOnMasterData()
        Dim strFile = TestPackage.create(".zip")
        Using frm As New frmMain
            frm.Show()
            answerModals(openFile(strFile))
            frm.OpenToolStripMenuItem.PerformClick()
            Application.DoEvents()

            Assert.Equal(Path.GetDirectoryName(strFile), smartPCN.Viewer.My.MySettings.Default.strLastZIPDirectory)
            Dim view = Assert.IsType(Of smartPCN.Viewer.View.frmView)(Assert.Single(frm.MdiChildren))
            Assert.Equal("SmartPCN  PCN-4711", view.Text)
            Assert.Equal("Master Data", view.UltraTabControl1.SelectedTab.Text)
            Assert.IsType(Of smartPCN.Viewer.View.MasterData.ucMasterData)(Assert.Single(view.UltraTabPageControl1.Controls))
        End Using
    End Sub

    <Fact>
    Public Sub OpenOfNoPackageShowsErrorAndNoView()
        Dim strFile = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".spcn")
        File.WriteAllText(strFile, "no zip")
        Dim strShown As String = Nothing
        Using frm As New frmMain
            frm.Show()
            answerModals(openFile(strFile), closeMsgBox(Sub(s) strShown = s))
            frm.OpenToolStripMenuItem.PerformClick()

            Assert.False(String.IsNullOrEmpty(strShown))
            Assert.Empty(frm.MdiChildren)
        End Using
    End Sub

    <Fact>
    Public Sub CloseAsksAndYesRemovesTempFolder()
        Dim dirTemp As New DirectoryInfo(Path.GetTempPath() & "smartPCN")
        Dim frm As New frmMain
        frm.Show()
        answerModals(openFile(TestPackage.create()))
        frm.OpenToolStripMenuItem.PerformClick()
        Assert.True(dirTemp.Exists)

        answerModals(pressButton("No"))
        frm.Close()
        Assert.True(frm.Visible)
        Assert.False(Globals.gblnClosing)

        answerModals(pressButton("Yes"))
        frm.Close()
        Assert.True(frm.IsDisposed)
        dirTemp.Refresh()
        Assert.False(dirTemp.Exists)
    End Sub

End Class
