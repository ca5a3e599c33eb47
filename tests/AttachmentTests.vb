Imports System.IO
Imports smartPCN.Viewer

''' <summary>
''' The attachment tab, and minimized views in the main window.
''' </summary>
Public Class AttachmentTests
    Implements IDisposable

    Private ReadOnly mMain As New frmMain
    Private ReadOnly mView As View.frmView
    ''' <summary>
    ''' The fake explorer writes the path it receives into this file, so the file exists only once
    ''' the view has launched explorer.
    ''' </summary>
    Private ReadOnly mstrOpened As String = Path.Combine(TestPackage.newFolder(), "opened.txt")
    ''' <summary>
    ''' PATH as it was before the constructor changed it, kept so that Dispose can put it back.
    ''' </summary>
    Private ReadOnly mstrPath As String = Environment.GetEnvironmentVariable("PATH")

    ''' <summary>
    ''' Puts an explorer.exe first on PATH that writes the path it is given into mstrOpened.
    ''' </summary>
    Public Sub New()
        Dim strBin = TestPackage.newFolder()
        ' A shell script named explorer.exe, so that a launch of "explorer" through PATH runs it
        ' on a Unix-like host. printf '%s' writes the first argument with no trailing newline. The
        ' target path sits inside single quotes, so a path containing a quote would break the
        ' script.
        File.WriteAllText(Path.Combine(strBin, "explorer.exe"), "#!/bin/sh" & vbLf & "printf '%s' ""$1"" > '" & mstrOpened & "'" & vbLf)
        ' Waits for chmod to finish so that the script is executable before any test can click
        ' Open.
        Process.Start("chmod", "+x " & Path.Combine(strBin, "explorer.exe")).WaitForExit()
        ' Put ahead of the saved PATH so that it is found before any other explorer.
        Environment.SetEnvironmentVariable("PATH", strBin & Path.PathSeparator & mstrPath)
        mMain.Show()
        mView = New View.frmView(TestPackage.create())
        mView.MdiParent = mMain
        mView.Show()
        clickTab(mView.UltraTabControl1, "Attachement")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Environment.SetEnvironmentVariable("PATH", mstrPath)
        mMain.Dispose()
    End Sub

    <Fact>
    Public Sub ListsAttachmentsAndOpenHandsTheFilesPathToExplorer()
        Dim grid = find(Of View.Attachement.ucAttachement)(mView).Single().UltraGrid1
        Dim row = grid.Rows(0)
        Assert.Equal({"PDF", "report.pdf", "The report", "abc", "12", "http://d.invalid"},
                     {"type", "filename", "fileDescription", "md5check", "filesize", "url"}.Select(Function(k) CStr(row.Cells(k).Value)))
        Assert.Equal(2, grid.Rows.Count)

        ' Explorer is launched without the test waiting on it, so the loop polls for the output
        ' file every 100 ms for at most about 10 seconds.
        clickCellButton(grid, "Open", 0)
        For i = 1 To 100
            If File.Exists(mstrOpened) Then Exit For
            Threading.Thread.Sleep(100)
        Next
        ' Backslashes become slashes so that Path.GetFileName also splits the path on a Unix host.
        Dim strOpened = File.ReadAllText(mstrOpened).Replace("\", "/")
        Assert.Equal("report.pdf", Path.GetFileName(strOpened))
        ' The opened file holds the package's content, which shows it was written out before
        ' explorer got its path.
        Assert.Equal("%PDF", File.ReadAllText(strOpened))
    End Sub

    <Fact>
    Public Sub AttachmentOutsideItsFolderIsRefusedAndLogged()
        Dim log As New StringWriter
        Dim listener As New TextWriterTraceListener(log)
        Trace.Listeners.Add(listener)
        Dim strShown As String = Nothing
        ' Set up before the click, because the message box is modal and would block the click
        ' until something closes it.
        answerModals(closeMsgBox(Sub(s) strShown = s))
        clickCellButton(find(Of View.Attachement.ucAttachement)(mView).Single().UltraGrid1, "Open", 1)
        Trace.Flush()
        Trace.Listeners.Remove(listener)

        Assert.Equal("Attachment file is outside of the attachment folder: ..\x.txt", strShown)
        Assert.Contains(strShown, log.ToString())
        ' Gives a late launch half a second to write the file. This only shows that no launch
        ' happened within that time.
        Threading.Thread.Sleep(500)
        Assert.False(File.Exists(mstrOpened))
    End Sub

End Class
