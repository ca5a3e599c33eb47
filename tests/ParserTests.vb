Imports System.IO
Imports smartPCN.Viewer.Helper

''' <summary>
''' The rules of the parser that the views rest on, on a package unpacked as the view unpacks it.
''' </summary>
Public Class ParserTests

    <Fact>
    Public Sub ListsAreNumberedFromOneEachAndDatesReformatted()
        ' createXMLPath returns a folder under the temp directory, ending in a separator, into
        ' which the package's files have been unpacked; the asserts below rely on both.
        Dim strPath = XMLReader.createXMLPath(TestPackage.create())
        ' The shared package's issueDate does not parse, so a valid one is written into the
        ' unpacked file only. Replace works on a new string, so SmartPcnXml stays unchanged for
        ' other tests.
        File.WriteAllText(strPath & "SmartPCN.xml", TestPackage.SmartPcnXml.ToString().Replace("issueDate=""not a date""", "issueDate=""2024-03-01"""))
        Dim pcn = View.getSmartPCN(strPath)

        Assert.StartsWith(Path.GetTempPath() & "smartPCN", strPath)
        Assert.Equal(strPath & "Attachments\", pcn.Attachements.FilePath)
        Assert.Equal(New Date(2024, 3, 1).ToShortDateString(), pcn.MasterData.IssueDate)
        ' Revisions, persons and device numbers carry no ID in the XML, so the parser numbers each
        ' list from one.
        Assert.Equal({1, 2}, pcn.MasterData.Revisions.Select(Function(r) r.ID))
        Assert.Equal({1, 2}, pcn.MasterData.Contacts(0).Persons.Select(Function(p) p.ID))
        Assert.Equal({1, 2}, pcn.PartNumbers(0).CustomerPartnumbers(0).CustomerDeviceNumbers.Select(Function(d) d.ID))
        ' The first revision gives only number and the second only revnumber, yet both come back
        ' as Revnumber.
        Assert.Equal({"1", "2"}, pcn.MasterData.Revisions.Select(Function(r) r.Revnumber))
        ' The second contact has no phone elements, and that must give an empty list, not Nothing.
        Assert.Empty(pcn.MasterData.Contacts(1).Phones)
    End Sub

End Class
