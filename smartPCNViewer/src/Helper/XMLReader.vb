Imports System.IO
Imports System.IO.Compression
Imports System.Xml

Namespace Helper
''' <summary>
''' Unpacks a package and reads its XML files.
''' </summary>
Public Class XMLReader

    ''' <summary>
    ''' Unpacks the .spcn or .zip into a new folder under the temp path's smartPCN\ folder, which
    ''' the main window deletes when it closes, and returns that folder ending in a separator.
    ''' </summary>
    Public Shared Function createXMLPath(ByVal strZipFilePath As String) As String
        Dim strPath As String = Path.GetTempPath & "smartPCN\" & Path.GetFileNameWithoutExtension(strZipFilePath) & "_" & Guid.NewGuid().ToString("N") & "\"
        ZipFile.ExtractToDirectory(strZipFilePath, strPath)
        Return strPath
    End Function

    ''' <summary>
    ''' The root element of the XML file, whose children are the document's sections.
    ''' </summary>
    Public Shared Function getXmlNode(ByVal strFile As String) As XmlNode
        Dim doc As New XmlDocument
        doc.Load(strFile)
        Return doc.DocumentElement
    End Function

    ''' <summary>
    ''' A row for each element or attribute of the XML file that carries a value, in document
    ''' order: its path, its name (an attribute's with "@") and its value.
    ''' </summary>
    Public Shared Function getXmlValues(ByVal strFile As String) As DataTable
        Dim dt As New DataTable("XmlValues")
        dt.Columns.Add("path").Caption = "Path"
        dt.Columns.Add("name").Caption = "Name"
        dt.Columns.Add("value").Caption = "Value"
        addXmlValues(dt, getXmlNode(strFile), "")
        Return dt
    End Function

    Private Shared Sub addXmlValues(ByVal dt As DataTable, ByVal node As XmlNode, ByVal strParentPath As String)
        Dim strPath As String = strParentPath & "/" & node.Name
        Dim strText As String = String.Concat(node.ChildNodes.OfType(Of XmlCharacterData).Where(Function(n) TypeOf n Is XmlText OrElse TypeOf n Is XmlCDataSection).Select(Function(n) n.Value)).Trim()
        If strText <> "" Then dt.Rows.Add(strPath, node.Name, strText)
        For Each attribute As XmlAttribute In node.Attributes
            If attribute.Value <> "" Then dt.Rows.Add(strPath & "/@" & attribute.Name, "@" & attribute.Name, attribute.Value)
        Next
        For Each child As XmlNode In node.ChildNodes
            If child.NodeType = XmlNodeType.Element Then addXmlValues(dt, child, strPath)
        Next
    End Sub

End Class
End Namespace
