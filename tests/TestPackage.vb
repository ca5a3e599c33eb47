Imports System.IO
Imports System.IO.Compression
Imports System.Reflection

''' <summary>
''' Builds packages for the tests: SmartPCN.xml, attachments.xml and the Attachments folder in a zip,
''' with two or more items in each list.
''' </summary>
Friend Module TestPackage

    ''' <summary>
    ''' Every list has two or more items, and most second items take another form: one revision uses
    ''' number and the other revnumber, the second contact and the first partnumber's second
    ''' customer partnumber have no children, the second partnumber gives its manufacturer number as
    ''' an element, and the second classification gives its data as an element. The blank element
    ''' repeats, and issueDate does not parse.
    ''' </summary>
    Friend ReadOnly SmartPcnXml As XElement =
        <smartPCN>
            <masterData pcnNumber="PCN-4711" manufacturerPcnNumber="M-99" pcnTitle="Die shrink" alertType="Major" pcnType="Change" pcnFormatVersion="2.0" idNumberSupplier="S-1" mfrhighlevel="H" alertImpact="High" productCategory="IC" issueDate="not a date">
                <blank>Blank one</blank><blank>Blank two</blank>
                <pcnLink url="http://pcn.invalid" username="pcnUser" password="pcnPass"/>
                <revisions><revision number="1" date="r1"/><revision revnumber="2" date="r2"/></revisions>
                <contacts>
                    <contact contactType="Sales" customerNumber="C-1" company="ACME" email="a@acme.invalid">
                        <phone number="+49 1" type="office"/><phone number="+49 2" type="mobile"/>
                        <address street="Main 1" zipCode="12345" city="Berlin" state="BE" country="DE"/>
                        <contactLink url="http://acme.invalid" username="u" password="p"/>
                        <persons>
                            <person firstname="Anna" lastname="Alpha" function="Lead"><phone number="111" type="office"/><phone number="112" type="fax"/></person>
                            <person firstname="Bert" lastname="Beta"><phone number="221" type="office"/></person>
                        </persons>
                    </contact>
                    <contact contactType="Quality" company="Bolt"/>
                </contacts>
            </masterData>
            <difference purpose="Cost" detail="New fab" riskAssessment="Low" firstDelivery="soon" feedbackUntil="later" changeIdentificationMethod="Date code"/>
            <eolInformation lastTimeBuyDate="ltb" lastShipmentDate="ls" extensions="none" recall="no"/>
            <causeOfChanges>
                <change type="Process" description="Fab move" oldValue="Fab A" newValue="Fab B"/>
                <change type="Material" description="Mold" oldValue="M1" newValue="M2"/>
            </causeOfChanges>
            <classificationInfo>
                <classification classificationType="ECCN" classificationRevision="1" classificationData="EAR99"/>
                <classification classificationType="HTS"><classificationData>8542</classificationData></classification>
            </classificationInfo>
            <partnumbers>
                <partnumber number="PN-1" partname="Chip one" description="First chip">
                    <qualification qualificationSchedule="Q3" qualificationDescription="HTOL" qualificationSamplesDate="samples" qualificationFinalDate="final">
                        <qualificationReport url="http://q.invalid" username="qu" password="qp"/>
                    </qualification>
                    <endOfLife deliveryNumber="DN1" deliveryQuantity="100" unitsInStock="50">
                        <replacements>
                            <replacement partnumber="PN-1R" partname="Chip one new" package="QFN"/>
                            <replacement partnumber="PN-1S" partname="Chip one alt" package="SOIC"/>
                        </replacements>
                    </endOfLife>
                    <customerPartnumbers>
                        <customerPartnumber custPartnumber="CPN-1" reference="R1" lastOrderNumber="LO1">
                            <customerDeviceNumbers>
                                <customerDeviceNumber custDevNumber="DEV-1" description="Dev one"/>
                                <customerDeviceNumber custDevNumber="DEV-2" description="Dev two"/>
                            </customerDeviceNumbers>
                        </customerPartnumber>
                        <customerPartnumber custPartnumber="CPN-2" reference="R2"/>
                    </customerPartnumbers>
                </partnumber>
                <partnumber number="PN-2" partname="Chip two"><manfPartnumber>PN-2b</manfPartnumber></partnumber>
            </partnumbers>
        </smartPCN>

    ''' <summary>
    ''' Relative to the Attachments folder, the second filename resolves to x.txt at the package
    ''' root, which create writes there.
    ''' </summary>
    Friend ReadOnly AttachmentsXml As XElement =
        <attachments>
            <attachment type="PDF" filename="report.pdf" fileDescription="The report" md5check="abc" filesize="12"><link url="http://d.invalid" username="du" password="dp"/></attachment>
            <attachment type="TXT" filename="..\x.txt" fileDescription="Climbs out" md5check="def" filesize="5"/>
        </attachments>

    ''' <summary>
    ''' A new empty folder.
    ''' </summary>
    Friend Function newFolder() As String
        ' A GUID without hyphens makes each folder name unique, so tests do not share files.
        Return Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "pkg-" & Guid.NewGuid().ToString("N"))).FullName
    End Function

    ''' <summary>
    ''' Writes the package to a file with the given extension in a new folder and returns its path.
    ''' </summary>
    Friend Function create(Optional strExtension As String = ".spcn") As String
        ' The extension defaults to .spcn; the open dialog's pattern in openFile also accepts
        ' .zip.
        Dim strFile = Path.Combine(newFolder(), "package" & strExtension)
        ' The archive is only complete once it is disposed, so the path is returned after the
        ' Using block ends.
        Using zip = ZipFile.Open(strFile, ZipArchiveMode.Create)
            writeEntry(zip, "SmartPCN.xml", SmartPcnXml.ToString())
            writeEntry(zip, "attachments.xml", AttachmentsXml.ToString())
            ' Entry names use forward slashes: report.pdf lands in the Attachments folder under
            ' the name the first attachment lists.
            writeEntry(zip, "Attachments/report.pdf", "%PDF")
            writeEntry(zip, "x.txt", "outside")
        End Using
        Return strFile
    End Function

    Private Sub writeEntry(zip As ZipArchive, strName As String, strText As String)
        ' Disposing the writer flushes the text and closes the entry stream. In Create mode the
        ' archive allows one open entry at a time, so each must be closed before the next.
        Using writer As New StreamWriter(zip.CreateEntry(strName).Open())
            writer.Write(strText)
        End Using
    End Sub

    ''' <summary>
    ''' Every control of the given type under root, depth first.
    ''' </summary>
    Friend Function find(Of T As Control)(root As Control) As List(Of T)
        ' Recurses into each child, so nested controls such as a grid's inner views or a dialog's
        ' buttons are found; each child comes before its own descendants.
        Dim found As New List(Of T)
        For Each child As Control In root.Controls
            If TypeOf child Is T Then found.Add(CType(child, T))
            found.AddRange(find(Of T)(child))
        Next
        Return found
    End Function

    ''' <summary>
    ''' A mouse click on the first shown cell of the grid's row.
    ''' </summary>
    Friend Sub clickRow(grid As Infragistics.Win.UltraWinGrid.UltraGrid, intRow As Integer)
        Dim view = find(Of DataGridView)(grid)(0)
        ' Takes the first visible cell of the row in the view's client coordinates; the click
        ' lands in its centre. A cell at X 100 with width 80 gives X 140.
        Dim cell = view.GetCellDisplayRectangle(view.Rows(intRow).Cells.Cast(Of DataGridViewCell).First(Function(c) c.Visible).ColumnIndex, intRow, False)
        Dim e As New MouseEventArgs(MouseButtons.Left, 1, cell.X + cell.Width \ 2, cell.Y + cell.Height \ 2, 0)
        ' Both handlers are protected, so reflection calls them directly; raising down then up
        ' mimics a full click without moving the real mouse.
        For Each strMethod In {"OnMouseDown", "OnMouseUp"}
            GetType(DataGridView).GetMethod(strMethod, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(view, {e})
        Next
        ' Lets messages posted during the click be handled before the caller asserts.
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' A click on the tab with this text.
    ''' </summary>
    Friend Sub clickTab(tabs As TabControl, strText As String)
        ' Setting SelectedTab raises the same selection events as a click; First throws if no tab
        ' has the text.
        tabs.SelectedTab = tabs.TabPages.Cast(Of TabPage).First(Function(p) p.Text = strText)
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Raises CellContentClick through the protected OnCellContentClick, as a click on a button
    ''' cell in the named column would. Unlike clickRow it pumps no messages afterwards.
    ''' </summary>
    Friend Sub clickCellButton(grid As Infragistics.Win.UltraWinGrid.UltraGrid, strColumn As String, intRow As Integer)
        Dim view = find(Of DataGridView)(grid)(0)
        GetType(DataGridView).GetMethod("OnCellContentClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(
            view, {New DataGridViewCellEventArgs(view.Columns(strColumn).Index, intRow)})
    End Sub

    ''' <summary>
    ''' Answers the windows that the code under test opens modally: each step is offered every open
    ''' window in turn, from a timer that ticks inside their modal loops, until it takes one or the
    ''' timer that it returns is disposed.
    ''' </summary>
    Friend Function answerModals(ParamArray steps() As Func(Of Form, Boolean)) As Timer
        ' Only the head of the queue is tried, so steps are taken in the given order; a step
        ' leaves the queue once it returns True.
        Dim queue As New Queue(Of Func(Of Form, Boolean))(steps)
        ' A WinForms timer ticks on the UI thread, and a modal dialog's message loop keeps
        ' dispatching its ticks, so the steps run while ShowDialog blocks the test.
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   ' The open forms are copied first because a step may close a
                                   ' form, which would change Application.OpenForms during the
                                   ' loop.
                                   For Each frm In Application.OpenForms.Cast(Of Form).ToList()
                                       ' Several steps can be taken in one tick when later forms
                                       ' in the list match them.
                                       If queue.Count > 0 AndAlso queue.Peek()(frm) Then queue.Dequeue()
                                   Next
                                   ' Once every step is taken the timer stops but still exists
                                   ' until the caller disposes it.
                                   If queue.Count = 0 Then timer.Stop()
                               End Sub
        timer.Start()
        Return timer
    End Function

    ''' <summary>
    ''' Takes the open-file dialog, which starts in a new empty folder: enters the file's path and
    ''' opens it.
    ''' </summary>
    Friend Function openFile(strFile As String) As Func(Of Form, Boolean)
        ' The setting changes as soon as openFile is called, not when the step runs, so it must be
        ' called before the code under test opens the dialog.
        smartPCN.Viewer.My.MySettings.Default.strLastZIPDirectory = newFolder()
        Return Function(frm)
                   ' The dialog is recognised by its title alone.
                   If frm.Text <> "Open" Then Return False
                   ' The full path goes into the combo box that still shows the file pattern, and
                   ' Open then opens that file whatever the current folder.
                   find(Of ComboBox)(frm).First(Function(c) c.Text = "*.zip;*.spcn").Text = strFile
                   find(Of Button)(frm).First(Function(b) b.Text = "Open").PerformClick()
                   Return True
               End Function
    End Function

    ''' <summary>
    ''' Takes a message box and presses the button with this text.
    ''' </summary>
    Friend Function pressButton(strButton As String) As Func(Of Form, Boolean)
        Return Function(frm)
                   ' The ampersand marks the access key in button text, so it is dropped to let
                   ' Yes match &Yes.
                   Dim button = find(Of Button)(frm).FirstOrDefault(Function(b) b.Text.Replace("&", "") = strButton)
                   ' A message box without the wanted button, or any other form, is left untouched
                   ' and the step stays at the head of the queue.
                   If frm.GetType().Name <> "MessageBoxForm" OrElse button Is Nothing Then Return False
                   button.PerformClick()
                   Return True
               End Function
    End Function

    ''' <summary>
    ''' Takes frmMsgBox, hands its message to the caller and closes it.
    ''' </summary>
    Friend Function closeMsgBox(onMessage As Action(Of String)) As Func(Of Form, Boolean)
        Return Function(frm)
                   If TypeOf frm IsNot smartPCN.Viewer.Controls.frmMsgBox Then Return False
                   ' The message is read before Close, while the form's controls still exist.
                   onMessage(CType(frm, smartPCN.Viewer.Controls.frmMsgBox).txtMessage.Text)
                   ' Closing the form ends its modal loop, so the code under test can go on.
                   frm.Close()
                   Return True
               End Function
    End Function

End Module
