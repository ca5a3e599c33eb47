Imports System.IO
Imports System.Text.RegularExpressions
Imports smartPCN.Viewer

Public Class MainWindowTests

    <Fact>
    Public Sub StartShowsMainWindowWithOpenAndRelease()
        ' Using disposes the form even when an assertion fails.
        Using frm As New frmMain
            frm.Show()
            Assert.Equal("PCNGlobal", frm.Text)
            Assert.True(frm.IsMdiContainer)
            Assert.Contains(frm.OpenToolStripMenuItem, frm.FileToolStripMenuItem.DropDownItems.Cast(Of ToolStripItem))
            ' Expects "Release: V" followed by a major and a minor number, for example "Release: V
            ' 3.12".
            Assert.Matches(New Regex("^Release: V \d+\.\d+$"), frm.Statusbar1.Panels(0).Text)
        End Using
    End Sub

    <Fact>
    Public Sub OpenShowsPackageViewOnMasterData()
        Dim strFile = TestPackage.create(".zip")
        Using frm As New frmMain
            frm.Show()
            ' The file dialog is modal, so the answer must be set up before the click, which opens
            ' it and gets strFile as the chosen file.
            answerModals(openFile(strFile))
            frm.OpenToolStripMenuItem.PerformClick()
            ' Lets pending window messages run so that the view is fully shown before the asserts.
            Application.DoEvents()

            Assert.Equal(Path.GetDirectoryName(strFile), smartPCN.Viewer.My.MySettings.Default.strLastZIPDirectory)
            Dim view = Assert.IsType(Of smartPCN.Viewer.View.frmView)(Assert.Single(frm.MdiChildren))
            ' The title has two spaces between the product name and the PCN number.
            Assert.Equal("SmartPCN  PCN-4711", view.Text)
            Assert.Equal("Master Data", view.UltraTabControl1.SelectedTab.Text)
            Assert.IsType(Of smartPCN.Viewer.View.MasterData.ucMasterData)(Assert.Single(view.UltraTabPageControl1.Controls))
        End Using
    End Sub

    <Fact>
    Public Sub OpenOfNoPackageShowsErrorAndNoView()
        Dim strFile = Path.Combine(TestPackage.newFolder(), "package.spcn")
        File.WriteAllText(strFile, "no zip")
        Dim strShown As String = Nothing
        Using frm As New frmMain
            frm.Show()
            ' Two answers in order: first the open dialog gets strFile, then the error box is
            ' closed and its text recorded.
            answerModals(openFile(strFile), closeMsgBox(Sub(s) strShown = s))
            frm.OpenToolStripMenuItem.PerformClick()

            ' Any non-empty message passes; the wording is not fixed.
            Assert.False(String.IsNullOrEmpty(strShown))
            Assert.Empty(frm.MdiChildren)
        End Using
    End Sub

    <Fact>
    Public Sub MinimizedViewsJoinTheMainWindowsListUntilRestored()
        Using frm As New frmMain
            frm.Show()
            ' Reads the private field malMinimizedWindows by reflection as an ArrayList, so
            ' renaming that field or changing its type breaks this test.
            Dim minimized = CType(GetType(frmMain).GetField("malMinimizedWindows", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(frm), ArrayList)
            Dim strFile = TestPackage.create()
            Dim views = {New View.frmView(strFile), New View.frmView(strFile)}
            For Each singleView In views
                singleView.MdiParent = frm
                singleView.Show()
                singleView.WindowState = FormWindowState.Minimized
            Next
            ' The list holds the minimized views in the order they were minimized.
            Assert.Equal(views, minimized.Cast(Of View.frmView))

            ' Restoring one view removes only that view and leaves the other in the list.
            views(0).WindowState = FormWindowState.Normal
            Assert.Equal({views(1)}, minimized.Cast(Of View.frmView))
        End Using
    End Sub

    <Fact>
    Public Sub CloseAsksAndYesRemovesTempFolder()
        ' GetTempPath ends with a separator, so plain concatenation gives the smartPCN folder
        ' inside the temp folder.
        Dim dirTemp As New DirectoryInfo(Path.GetTempPath() & "smartPCN")
        ' Not in a Using block, because the test must reach disposal through Close and the Yes
        ' answer.
        Dim frm As New frmMain
        frm.Show()
        answerModals(openFile(TestPackage.create()))
        frm.OpenToolStripMenuItem.PerformClick()
        Assert.True(dirTemp.Exists)

        ' Answering No cancels the close: the form stays visible and gblnClosing stays False.
        answerModals(pressButton("No"))
        frm.Close()
        Assert.True(frm.Visible)
        Assert.False(Globals.gblnClosing)

        answerModals(pressButton("Yes"))
        frm.Close()
        Assert.True(frm.IsDisposed)
        ' Refresh is needed because DirectoryInfo caches Exists from its first look.
        dirTemp.Refresh()
        Assert.False(dirTemp.Exists)
    End Sub

End Class
