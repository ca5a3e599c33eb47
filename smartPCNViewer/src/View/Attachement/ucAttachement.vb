' Shows a collection of attachments in an Infragistics grid and lets the user open each
' attachment's file from its row. The constructor keeps the collection and its folder path, and
' Load passes the collection to initList. initList copies each attachment into a DataTable row,
' keeping the object itself in a hidden column, and binds the table to the grid. Binding fires
' InitializeLayout to style the columns. A click on a row's Open button reads that hidden object
' back and hands it to CallAttachments, which resolves the file inside the stored folder and opens
' it through explorer.exe.
Imports smartPCN.Viewer.Controller
Imports smartPCN.Objects
Imports Infragistics.Win.UltraWinGrid
Imports System.ComponentModel
Imports System.IO
Imports smartPCN.Viewer.Enumeration
Imports smartPCN.Viewer.Helper.Utils

Namespace View.Attachement
Public Class ucAttachement
    ''' <summary>
    ''' Holds the collection currently on display; every call to initList replaces it.
    ''' </summary>
    Private mAttachements As Attachements
    ''' <summary>
    ''' Folder that attachment filenames are resolved against; only the parameterized constructor
    ''' sets it.
    ''' </summary>
    Private mstrTempPath As String

    Public Sub New()
        Me.InitializeComponent()
    End Sub

    Public Sub New(ByVal objAttachements As Attachements)
        Me.InitializeComponent()
        mAttachements = objAttachements
        mstrTempPath = objAttachements.FilePath
    End Sub

    Private Sub ucAttachement_Load(sender As Object, e As EventArgs) Handles Me.Load
        initList(mAttachements)
    End Sub

    ''' <summary>
    ''' Builds a new table on each call. The column keys must match those used in InitializeLayout
    ''' and ClickCellButton.
    ''' </summary>
    Public Sub initList(ByRef objAttachements As Attachements)
        mAttachements = objAttachements
        Dim dataSource As New DataTable("Attachements")
        dataSource.Columns.Add("Obj", GetType(Object))
        dataSource.Columns.Add("ID", GetType(Integer))
        dataSource.Columns.Add("type").Caption = "Attachment-Type"
        dataSource.Columns.Add("filename").Caption = "Filename"
        dataSource.Columns.Add("fileDescription").Caption = "Description"
        dataSource.Columns.Add("md5check").Caption = "Md5Checksum"
        dataSource.Columns.Add("filesize").Caption = "Filesize"
        dataSource.Columns.Add("url").Caption = "Download Link"
        dataSource.Columns.Add("username").Caption = "Download User"
        dataSource.Columns.Add("password").Caption = "Download Password"
		' Holds no data; InitializeLayout renders it as a button.
		dataSource.Columns.Add("Open").Caption = "Open"

		Dim dr As DataRow
        For Each Attachment As smartPCN.Objects.Attachement In objAttachements
            dr = dataSource.NewRow
            dr("ID") = Attachment.ID
            dr("Obj") = Attachment
            dr("type") = Attachment.Type
            dr("filename") = Attachment.Filename
            dr("fileDescription") = Attachment.FileDescription
            dr("md5check") = Attachment.Md5check
            dr("filesize") = Attachment.Filesize
            ' Link is optional, so without it the url, username and password cells stay DBNull.
            If Attachment.Link IsNot Nothing Then
                dr("url") = Attachment.Link.Url
                dr("username") = Attachment.Link.Username
                dr("password") = Attachment.Link.Password
            End If
            dataSource.Rows.Add(dr)
        Next
        ' Binding raises InitializeLayout once and InitializeRow for each row.
        UltraGrid1.DataSource = dataSource
    End Sub

    Private Sub UltraGrid1_InitializeLayout(sender As Object, e As InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout
        ' Caps the height that PerformAutoSize in InitializeRow can give a row at three lines.
        UltraGrid1.DisplayLayout.Override.RowSizingAutoMaxLines = 3
        UltraGrid1.DisplayLayout.AddNewBox.Style = AddNewBoxStyle.Compact
        UltraGrid1.DisplayLayout.Override.AllowAddNew = AllowAddNew.No

        Dim mUltraGridBand As UltraGridBand = UltraGrid1.DisplayLayout.Bands(0)

		' Hidden columns stay in the row, so ClickCellButton can still read the stored object.
		mUltraGridBand.Columns("Obj").Hidden = True
		mUltraGridBand.Columns("ID").Hidden = True

		With mUltraGridBand.Columns("type")
			.MaxWidth = 30
			.CellMultiLine = Infragistics.Win.DefaultableBoolean.False
			.CellAppearance.TextTrimming = Infragistics.Win.TextTrimming.EllipsisWord
			.VertScrollBar = True
			.CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
		End With

		With mUltraGridBand.Columns("filename")
			.MinWidth = 100
			.CellMultiLine = Infragistics.Win.DefaultableBoolean.False
			.CellAppearance.TextTrimming = Infragistics.Win.TextTrimming.EllipsisWord
			.VertScrollBar = True
			.CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
		End With

		With mUltraGridBand.Columns("fileDescription")
			.MinWidth = 200
			.CellMultiLine = Infragistics.Win.DefaultableBoolean.False
			.CellAppearance.TextTrimming = Infragistics.Win.TextTrimming.EllipsisWord
			.VertScrollBar = True
			.CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
		End With

		With mUltraGridBand.Columns("md5check")
			.MaxWidth = 40
			.CellMultiLine = Infragistics.Win.DefaultableBoolean.False
			.CellAppearance.TextTrimming = Infragistics.Win.TextTrimming.EllipsisWord
			.VertScrollBar = True
			.CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
		End With

		With mUltraGridBand.Columns("filesize")
			.MaxWidth = 40
			.CellMultiLine = Infragistics.Win.DefaultableBoolean.False
			.CellAppearance.TextTrimming = Infragistics.Win.TextTrimming.EllipsisWord
			.VertScrollBar = True
			.CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
		End With

		With mUltraGridBand.Columns("url")
			.MinWidth = 40
			.CellMultiLine = Infragistics.Win.DefaultableBoolean.False
			.CellAppearance.TextTrimming = Infragistics.Win.TextTrimming.EllipsisWord
			.VertScrollBar = True
			.CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
		End With

		With mUltraGridBand.Columns("username")
			.MinWidth = 20
			.CellMultiLine = Infragistics.Win.DefaultableBoolean.False
			.CellAppearance.TextTrimming = Infragistics.Win.TextTrimming.EllipsisWord
			.VertScrollBar = True
			.CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
		End With

		With mUltraGridBand.Columns("password")
			.MinWidth = 20
			.CellMultiLine = Infragistics.Win.DefaultableBoolean.False
			.CellAppearance.TextTrimming = Infragistics.Win.TextTrimming.EllipsisWord
			.VertScrollBar = True
			.CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
		End With

		With mUltraGridBand.Columns("Open")
			' With ButtonDisplayStyle Always, every row shows the button, and a click raises
			' ClickCellButton.
			.Style = ColumnStyle.Button
			.CellButtonAppearance.Image = My.Resources.ToolbarSearch
			.CellButtonAppearance.ImageHAlign = Infragistics.Win.HAlign.Center
			.CellButtonAppearance.ImageVAlign = Infragistics.Win.VAlign.Middle
			.MinWidth = 15
			.MaxWidth = 30
			.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
			.CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
		End With
	End Sub

    Private Sub UltraGrid1_InitializeRow(sender As Object, e As InitializeRowEventArgs) Handles UltraGrid1.InitializeRow
        ' Grows each row to fit its wrapped text, up to the line cap set in InitializeLayout.
        e.Row.PerformAutoSize()
    End Sub

    Private Sub UltraGrid1_ClickCellButton(sender As Object, e As CellEventArgs) Handles UltraGrid1.ClickCellButton
        Try
            If e.Cell.Column.Key = "Open" Then
                Dim objAttachement As smartPCN.Objects.Attachement

				' The Obj cell holds the same Attachement reference that initList stored.
				objAttachement = e.Cell.Row.Cells("Obj").Value
                CallAttachments(objAttachement)
            End If
        Catch ex As Exception
            ' Failures are logged rather than shown, so a failed open leaves the grid usable.
            logMessage(ex.ToString, True, "")
        End Try
    End Sub

    Private Sub CallAttachments(ByVal objAttachment As smartPCN.Objects.Attachement)
        Dim DirInfo As DirectoryInfo
        Dim strFilePath As String
        Dim iResult As Integer
        Try
            DirInfo = New DirectoryInfo(mstrTempPath)
            ' If the folder does not exist, nothing is opened and nothing is logged.
            If DirInfo.Exists Then
                ' The trailing separator keeps the prefix test from matching a sibling folder:
                ' with base C:\Temp\Att and no separator, C:\Temp\Attack\x would pass StartsWith.
                Dim strBasePath As String = Path.GetFullPath(DirInfo.FullName)
                If Not strBasePath.EndsWith(Path.DirectorySeparatorChar.ToString()) Then
                    strBasePath &= Path.DirectorySeparatorChar
                End If
                ' GetFullPath collapses "..", so a filename such as "..\x.txt" resolves outside
                ' the base and fails the check below. A Nothing filename becomes empty and
                ' resolves to the folder itself.
                strFilePath = Path.GetFullPath(Path.Combine(strBasePath, If(objAttachment.Filename, String.Empty)))
                ' The path is wrapped in quotes on the command line below, so a quote inside it is
                ' refused as well.
                If Not strFilePath.StartsWith(strBasePath, StringComparison.OrdinalIgnoreCase) OrElse strFilePath.Contains("""") Then
                    logMessage("Attachment file is outside of the attachment folder: " & objAttachment.Filename, True, "")
                    Exit Sub
                End If
                ' Explorer opens the file with its associated application. It opens the folder
                ' itself when the path is the folder.
                iResult = Shell("explorer.exe """ & strFilePath & """", AppWinStyle.NormalFocus)
            End If
        Catch ex As Exception
            logMessage(ex.ToString, True, "")
        End Try


    End Sub

    ''' <summary>
    ''' Clearing the active row and moving focus forward and then back makes the grid leave any cell
    ''' still being edited. The function always returns True.
    ''' </summary>
    Public Function EndEditMode() As Boolean
        If (Me.ActiveControl IsNot Nothing) Then
            Me.UltraGrid1.ActiveRow = Nothing
            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
            Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
        End If
        Return True
    End Function

End Class
End Namespace
