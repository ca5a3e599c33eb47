Namespace View.MasterData
Public Class ucMasterData

#Region "Member Variables"

    Private mblnEnableControls As Boolean = True
    Private mobjSmartPCN As smartPCN.Objects.SmartPCN
    Private mMasterData As Objects.MasterData

#End Region

#Region "Constructor"

    Public Sub New(ByRef objSmartPCN As smartPCN.Objects.SmartPCN)

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        mobjSmartPCN = objSmartPCN
        ' Read once here, so the contacts tab keeps this MasterData even if the SmartPCN object's
        ' MasterData is replaced later.
        mMasterData = objSmartPCN.MasterData
    End Sub

#End Region

    Private Sub ucMasterData_Paint(sender As Object, e As PaintEventArgs) Handles Me.Paint
        ' Width - 1 and Height - 1 keep the right and bottom border lines inside the control.
        Using penBorder As New Pen(ColorTranslator.FromHtml("&H000000"))
            e.Graphics.DrawRectangle(penBorder, 0, 0, Width - 1, Height - 1)
        End Using
        ResumeLayout(True)
    End Sub

    ''' <summary>
    ''' Each selection builds a fresh child control, so a tab's content is reloaded every time it is
    ''' opened.
    ''' </summary>
    Private Sub UltraTabControl1_SelectedTabChanged(sender As Object, e As Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs) Handles UltraTabControl1.SelectedTabChanged

        Dim mControl As Control = Nothing

        If UltraTabPageControl1.Tab.Selected Then
            mControl = New ucStamm(mobjSmartPCN)
        ElseIf UltraTabPageControl2.Tab.Selected Then
            mControl = New ucContact(mMasterData.Contacts)

            ' Otherwise clear all tab page controls
        Else
            Dim tab As Infragistics.Win.UltraWinTabControl.UltraTab
            For Each tab In Me.UltraTabControl1.Tabs
                Me.UltraTabControl1.Tabs(tab.Index).TabPage.Controls.Clear()
            Next tab
        End If

        ' if a Control based class was instantiated, 
        ' properly dock it and add
        ' it to the Controls collection of the TabPage
        If Not mControl Is Nothing Then
            mControl.Dock = DockStyle.Fill
            ' New tab content inherits the panel's enabled state, which starts as True.
            mControl.Enabled = mblnEnableControls

            With UltraTabControl1.SelectedTab.TabPage.Controls
                Try
                    ' The old control is disposed before the page is cleared.
                    For Each ctlOld As Control In .Cast(Of Control).ToArray()
                        ctlOld.Dispose()
                    Next
                    .Clear()
                    .Add(mControl)
                Catch ex As Exception
                    logMessage(ex.ToString, True, "")
                End Try
            End With

        End If
    End Sub

End Class
End Namespace
