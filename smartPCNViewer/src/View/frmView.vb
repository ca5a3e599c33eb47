' Shows one SmartPCN loaded from a zip file path. The constructor derives a temporary path from
' the zip and loads the SmartPCN object from it, and every later handler reads that object and
' path. Selecting a tab builds a fresh user control from the loaded object. The menu items open
' assistant forms on SmartPCN.xml in the temporary path. Resize reports minimize changes to a
' frmMain parent.
Namespace View
Public Class frmView

#Region "Properties"
    ''' <summary>
    ''' Copied into every tab control's Enabled property; nothing here changes it from True.
    ''' </summary>
    Private mblnEnableControls As Boolean = True
    Private mobjSmartPCN As Objects.SmartPCN
    Private mstrTempPath As String
    ''' <summary>
    ''' The last window state seen by Resize; it starts as Normal, so the first minimize is
    ''' reported.
    ''' </summary>
    Private mWindowState As FormWindowState
#End Region

#Region "Constructors"
    Public Sub New(ByVal strZipFilePath As String)
        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.

        Clock.wait(-1, "")
        Try
            mstrTempPath = Helper.XMLReader.createXMLPath(strZipFilePath)
            mobjSmartPCN = Helper.View.getSmartPCN(mstrTempPath)
        Finally
            Clock.stopWait()
        End Try
    End Sub
#End Region

#Region "Events"
    Private Sub frmView_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Text = "SmartPCN  " & mobjSmartPCN.MasterData.PcnNumber

    End Sub

    Private Sub frmView_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        ' Minimized views are lined up by the main window; only a change of the state is reported.
        If WindowState = mWindowState OrElse TypeOf MdiParent IsNot frmMain Then Exit Sub
        mWindowState = WindowState
        ' For example, Normal to Minimized adds this form, and Minimized to Maximized removes it.
        If WindowState = FormWindowState.Minimized Then CType(MdiParent, frmMain).addMinimizedWindow(Me) Else CType(MdiParent, frmMain).removeMinimizedWindow(Me)
    End Sub

    Private Sub UltraTabControl1_SelectedTabChanged(sender As Object, e As Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs) Handles UltraTabControl1.SelectedTabChanged
        Dim ctlUserControl As Control = Nothing

        If UltraTabPageControl1.Tab.Selected Then
            ctlUserControl = New MasterData.ucMasterData(mobjSmartPCN)
        ElseIf UltraTabPageControl2.Tab.Selected Then
            ctlUserControl = New Partnumber.ucPartNumber(mobjSmartPCN.PartNumbers)
        ElseIf UltraTabPageControl3.Tab.Selected Then
            ctlUserControl = New Information.ucInformation(mobjSmartPCN)
        ElseIf UltraTabPageControl4.Tab.Selected Then
            ctlUserControl = New Attachement.ucAttachement(mobjSmartPCN.Attachements)
        Else
            ' Reached when none of the four pages is selected; every page is emptied without
            ' disposing its controls.
            For Each utabTAb As Infragistics.Win.UltraWinTabControl.UltraTab In UltraTabControl1.Tabs
                utabTAb.TabPage.Controls.Clear()
            Next
        End If

        If Not IsNothing(ctlUserControl) Then
            ctlUserControl.Dock = System.Windows.Forms.DockStyle.Fill
            ctlUserControl.Enabled = mblnEnableControls

            ' Each tab switch builds a new control and replaces whatever the selected page held,
            ' which is disposed.
            With UltraTabControl1.SelectedTab.TabPage.Controls
                Try
                    ' ToArray takes a snapshot first, because disposing a control removes it from
                    ' the live collection being enumerated.
                    For Each ctlOld As Control In .Cast(Of Control).ToArray()
                        ctlOld.Dispose()
                    Next
                    .Clear()
                    .Add(ctlUserControl)
                Catch ex As Exception
                    MsgBox(ex.ToString())
                End Try
            End With
        End If
    End Sub

    Private Sub XMLToGridToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles XMLToGridToolStripMenuItem.Click
        Try
            ' Failures here are passed to logMessage, while tab-building errors are shown in a
            ' message box.
            Dim frmTemp As New Assistent.frmXmlToGrid(mstrTempPath & "SmartPCN.xml", mobjSmartPCN)
            frmTemp.MdiParent = Me.MdiParent
            frmTemp.Show()
        Catch ex As Exception
            logMessage(ex.ToString(), True, "")
        End Try
    End Sub

    Private Sub SuchenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SuchenToolStripMenuItem.Click
        Try
            Dim frmtemp As New Assistent.frmSearch(mstrTempPath & "SmartPCN.xml")
            frmtemp.MdiParent = Me.MdiParent
            frmtemp.Show()
        Catch ex As Exception
            logMessage(ex.ToString(), True, "")
        End Try
    End Sub
#End Region
End Class
End Namespace
