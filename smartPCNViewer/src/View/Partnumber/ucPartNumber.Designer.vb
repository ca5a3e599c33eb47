Namespace View.Partnumber
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucPartNumber
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.UcSelectListAndTabs1 = New smartPCN.Viewer.Controls.ucSelectListAndTabs()
        Me.SuspendLayout()
        '
        'UcSelectListAndTabs1
        '
        Me.UcSelectListAndTabs1.AllowMultiSelect = False
        Me.UcSelectListAndTabs1.AllowSummary = False
        Me.UcSelectListAndTabs1.AutoObjectLock = True
        Me.UcSelectListAndTabs1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UcSelectListAndTabs1.gBoxTitel = "Manufacturer"
        Me.UcSelectListAndTabs1.HideList = False
        Me.UcSelectListAndTabs1.IsInitializing = False
        Me.UcSelectListAndTabs1.ListForTabControls = Nothing
        Me.UcSelectListAndTabs1.ListForTabs = Nothing
        Me.UcSelectListAndTabs1.Location = New System.Drawing.Point(0, 0)
        Me.UcSelectListAndTabs1.Name = "UcSelectListAndTabs1"
        Me.UcSelectListAndTabs1.SelectedGridRow = Nothing
        Me.UcSelectListAndTabs1.SelectedObject = Nothing
        Me.UcSelectListAndTabs1.SelectListData = Nothing
        Me.UcSelectListAndTabs1.Size = New System.Drawing.Size(527, 390)
        Me.UcSelectListAndTabs1.SummaryColumns = Nothing
        Me.UcSelectListAndTabs1.TabIndex = 1
        '
        'ucPartNumber
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.UcSelectListAndTabs1)
        Me.Name = "ucPartNumber"
        Me.Size = New System.Drawing.Size(527, 390)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents UcSelectListAndTabs1 As smartPCN.Viewer.Controls.ucSelectListAndTabs
End Class
End Namespace
