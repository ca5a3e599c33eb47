Namespace View.Information
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucInformation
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
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtChangedProduct = New System.Windows.Forms.TextBox()
        Me.txtChangeDetail = New System.Windows.Forms.TextBox()
        Me.txtRiskAssessment = New System.Windows.Forms.TextBox()
        Me.txtFirstDelivery = New System.Windows.Forms.TextBox()
        Me.txtFeedbackUntil = New System.Windows.Forms.TextBox()
        Me.txtChangePurpose = New System.Windows.Forms.TextBox()
        Me.lbChangedProduct = New System.Windows.Forms.Label()
        Me.lbChangeDetail = New System.Windows.Forms.Label()
        Me.lbFirstDelivery = New System.Windows.Forms.Label()
        Me.lbFeedbackUntil = New System.Windows.Forms.Label()
        Me.lbRiskAssessment = New System.Windows.Forms.Label()
        Me.lbChangePurpose = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.UltraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.txtLTBRecall = New System.Windows.Forms.TextBox()
        Me.txtLastTimeBuy = New System.Windows.Forms.TextBox()
        Me.txtLastShipment = New System.Windows.Forms.TextBox()
        Me.txtLTBExtensions = New System.Windows.Forms.TextBox()
        Me.lbLastShipment = New System.Windows.Forms.Label()
        Me.lbLTBRecall = New System.Windows.Forms.Label()
        Me.lbLastTimeBuy = New System.Windows.Forms.Label()
        Me.lbLTBExtensions = New System.Windows.Forms.Label()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.GroupBox1.Controls.Add(Me.txtChangedProduct)
        Me.GroupBox1.Controls.Add(Me.txtChangeDetail)
        Me.GroupBox1.Controls.Add(Me.txtRiskAssessment)
        Me.GroupBox1.Controls.Add(Me.txtFirstDelivery)
        Me.GroupBox1.Controls.Add(Me.txtFeedbackUntil)
        Me.GroupBox1.Controls.Add(Me.txtChangePurpose)
        Me.GroupBox1.Controls.Add(Me.lbChangedProduct)
        Me.GroupBox1.Controls.Add(Me.lbChangeDetail)
        Me.GroupBox1.Controls.Add(Me.lbFirstDelivery)
        Me.GroupBox1.Controls.Add(Me.lbFeedbackUntil)
        Me.GroupBox1.Controls.Add(Me.lbRiskAssessment)
        Me.GroupBox1.Controls.Add(Me.lbChangePurpose)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(617, 300)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Difference Description"
        '
        'txtChangedProduct
        '
        Me.txtChangedProduct.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtChangedProduct.Location = New System.Drawing.Point(121, 135)
        Me.txtChangedProduct.Multiline = True
        Me.txtChangedProduct.Name = "txtChangedProduct"
        Me.txtChangedProduct.ReadOnly = True
        Me.txtChangedProduct.Size = New System.Drawing.Size(490, 52)
        Me.txtChangedProduct.TabIndex = 9
        '
        'txtChangeDetail
        '
        Me.txtChangeDetail.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtChangeDetail.Location = New System.Drawing.Point(121, 193)
        Me.txtChangeDetail.Multiline = True
        Me.txtChangeDetail.Name = "txtChangeDetail"
        Me.txtChangeDetail.ReadOnly = True
        Me.txtChangeDetail.Size = New System.Drawing.Size(490, 86)
        Me.txtChangeDetail.TabIndex = 11
        '
        'txtRiskAssessment
        '
        Me.txtRiskAssessment.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtRiskAssessment.Location = New System.Drawing.Point(121, 82)
        Me.txtRiskAssessment.Multiline = True
        Me.txtRiskAssessment.Name = "txtRiskAssessment"
        Me.txtRiskAssessment.ReadOnly = True
        Me.txtRiskAssessment.Size = New System.Drawing.Size(490, 47)
        Me.txtRiskAssessment.TabIndex = 7
        '
        'txtFirstDelivery
        '
        Me.txtFirstDelivery.Location = New System.Drawing.Point(121, 19)
        Me.txtFirstDelivery.Name = "txtFirstDelivery"
        Me.txtFirstDelivery.ReadOnly = True
        Me.txtFirstDelivery.Size = New System.Drawing.Size(161, 20)
        Me.txtFirstDelivery.TabIndex = 5
        '
        'txtFeedbackUntil
        '
        Me.txtFeedbackUntil.Location = New System.Drawing.Point(373, 19)
        Me.txtFeedbackUntil.Name = "txtFeedbackUntil"
        Me.txtFeedbackUntil.ReadOnly = True
        Me.txtFeedbackUntil.Size = New System.Drawing.Size(151, 20)
        Me.txtFeedbackUntil.TabIndex = 3
        '
        'txtChangePurpose
        '
        Me.txtChangePurpose.Location = New System.Drawing.Point(121, 45)
        Me.txtChangePurpose.Multiline = True
        Me.txtChangePurpose.Name = "txtChangePurpose"
        Me.txtChangePurpose.ReadOnly = True
        Me.txtChangePurpose.Size = New System.Drawing.Size(403, 25)
        Me.txtChangePurpose.TabIndex = 1
        '
        'lbChangedProduct
        '
        Me.lbChangedProduct.AutoSize = True
        Me.lbChangedProduct.Location = New System.Drawing.Point(3, 153)
        Me.lbChangedProduct.Name = "lbChangedProduct"
        Me.lbChangedProduct.Size = New System.Drawing.Size(95, 26)
        Me.lbChangedProduct.TabIndex = 8
        Me.lbChangedProduct.Text = "Method identifiying" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "changed product"
        '
        'lbChangeDetail
        '
        Me.lbChangeDetail.AutoSize = True
        Me.lbChangeDetail.Location = New System.Drawing.Point(6, 196)
        Me.lbChangeDetail.Name = "lbChangeDetail"
        Me.lbChangeDetail.Size = New System.Drawing.Size(74, 13)
        Me.lbChangeDetail.TabIndex = 10
        Me.lbChangeDetail.Text = "Change Detail"
        '
        'lbFirstDelivery
        '
        Me.lbFirstDelivery.AutoSize = True
        Me.lbFirstDelivery.Location = New System.Drawing.Point(6, 22)
        Me.lbFirstDelivery.Name = "lbFirstDelivery"
        Me.lbFirstDelivery.Size = New System.Drawing.Size(67, 13)
        Me.lbFirstDelivery.TabIndex = 4
        Me.lbFirstDelivery.Text = "First Delivery"
        '
        'lbFeedbackUntil
        '
        Me.lbFeedbackUntil.AutoSize = True
        Me.lbFeedbackUntil.Location = New System.Drawing.Point(288, 22)
        Me.lbFeedbackUntil.Name = "lbFeedbackUntil"
        Me.lbFeedbackUntil.Size = New System.Drawing.Size(79, 13)
        Me.lbFeedbackUntil.TabIndex = 2
        Me.lbFeedbackUntil.Text = "Feedback Until"
        '
        'lbRiskAssessment
        '
        Me.lbRiskAssessment.AutoSize = True
        Me.lbRiskAssessment.Location = New System.Drawing.Point(6, 85)
        Me.lbRiskAssessment.Name = "lbRiskAssessment"
        Me.lbRiskAssessment.Size = New System.Drawing.Size(87, 13)
        Me.lbRiskAssessment.TabIndex = 6
        Me.lbRiskAssessment.Text = "Risk Assessment"
        '
        'lbChangePurpose
        '
        Me.lbChangePurpose.AutoSize = True
        Me.lbChangePurpose.Location = New System.Drawing.Point(3, 57)
        Me.lbChangePurpose.Name = "lbChangePurpose"
        Me.lbChangePurpose.Size = New System.Drawing.Size(86, 13)
        Me.lbChangePurpose.TabIndex = 0
        Me.lbChangePurpose.Text = "Change Purpose"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.UltraGrid1)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox2.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(617, 151)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Causes of Changes"
        '
        'UltraGrid1
        '
        Appearance6.BackColor = System.Drawing.SystemColors.Window
        Appearance6.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.UltraGrid1.DisplayLayout.Appearance = Appearance6
        Me.UltraGrid1.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraGrid1.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance8.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance8.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance8.BorderColor = System.Drawing.SystemColors.Window
        Me.UltraGrid1.DisplayLayout.GroupByBox.Appearance = Appearance8
        Appearance1.ForeColor = System.Drawing.SystemColors.GrayText
        Me.UltraGrid1.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance1
        Me.UltraGrid1.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance2.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance2.BackColor2 = System.Drawing.SystemColors.Control
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance2.ForeColor = System.Drawing.SystemColors.GrayText
        Me.UltraGrid1.DisplayLayout.GroupByBox.PromptAppearance = Appearance2
        Me.UltraGrid1.DisplayLayout.MaxColScrollRegions = 1
        Me.UltraGrid1.DisplayLayout.MaxRowScrollRegions = 1
        Appearance3.BackColor = System.Drawing.SystemColors.Window
        Appearance3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraGrid1.DisplayLayout.Override.ActiveCellAppearance = Appearance3
        Appearance4.BackColor = System.Drawing.SystemColors.Highlight
        Appearance4.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.UltraGrid1.DisplayLayout.Override.ActiveRowAppearance = Appearance4
        Me.UltraGrid1.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.UltraGrid1.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance5.BackColor = System.Drawing.SystemColors.Window
        Me.UltraGrid1.DisplayLayout.Override.CardAreaAppearance = Appearance5
        Appearance7.BorderColor = System.Drawing.Color.Silver
        Appearance7.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.UltraGrid1.DisplayLayout.Override.CellAppearance = Appearance7
        Me.UltraGrid1.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.UltraGrid1.DisplayLayout.Override.CellPadding = 0
        Appearance10.BackColor = System.Drawing.SystemColors.Control
        Appearance10.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance10.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance10.BorderColor = System.Drawing.SystemColors.Window
        Me.UltraGrid1.DisplayLayout.Override.GroupByRowAppearance = Appearance10
        Appearance11.TextHAlignAsString = "Left"
        Me.UltraGrid1.DisplayLayout.Override.HeaderAppearance = Appearance11
        Me.UltraGrid1.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.UltraGrid1.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance12.BackColor = System.Drawing.SystemColors.Window
        Appearance12.BorderColor = System.Drawing.Color.Silver
        Me.UltraGrid1.DisplayLayout.Override.RowAppearance = Appearance12
        Me.UltraGrid1.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance9.BackColor = System.Drawing.SystemColors.ControlLight
        Me.UltraGrid1.DisplayLayout.Override.TemplateAddRowAppearance = Appearance9
        Me.UltraGrid1.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.UltraGrid1.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.UltraGrid1.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.UltraGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGrid1.Location = New System.Drawing.Point(3, 16)
        Me.UltraGrid1.Name = "UltraGrid1"
        Me.UltraGrid1.Size = New System.Drawing.Size(611, 132)
        Me.UltraGrid1.TabIndex = 0
        Me.UltraGrid1.Text = "UltraGrid1"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.txtLTBRecall)
        Me.GroupBox3.Controls.Add(Me.txtLastTimeBuy)
        Me.GroupBox3.Controls.Add(Me.txtLastShipment)
        Me.GroupBox3.Controls.Add(Me.txtLTBExtensions)
        Me.GroupBox3.Controls.Add(Me.lbLastShipment)
        Me.GroupBox3.Controls.Add(Me.lbLTBRecall)
        Me.GroupBox3.Controls.Add(Me.lbLastTimeBuy)
        Me.GroupBox3.Controls.Add(Me.lbLTBExtensions)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox3.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(617, 94)
        Me.GroupBox3.TabIndex = 1
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "End of Life Information"
        '
        'txtLTBRecall
        '
        Me.txtLTBRecall.Location = New System.Drawing.Point(371, 45)
        Me.txtLTBRecall.Name = "txtLTBRecall"
        Me.txtLTBRecall.ReadOnly = True
        Me.txtLTBRecall.Size = New System.Drawing.Size(156, 20)
        Me.txtLTBRecall.TabIndex = 7
        '
        'txtLastTimeBuy
        '
        Me.txtLastTimeBuy.Location = New System.Drawing.Point(124, 19)
        Me.txtLastTimeBuy.Name = "txtLastTimeBuy"
        Me.txtLastTimeBuy.ReadOnly = True
        Me.txtLastTimeBuy.Size = New System.Drawing.Size(130, 20)
        Me.txtLastTimeBuy.TabIndex = 1
        '
        'txtLastShipment
        '
        Me.txtLastShipment.Location = New System.Drawing.Point(124, 45)
        Me.txtLastShipment.Name = "txtLastShipment"
        Me.txtLastShipment.ReadOnly = True
        Me.txtLastShipment.Size = New System.Drawing.Size(130, 20)
        Me.txtLastShipment.TabIndex = 5
        '
        'txtLTBExtensions
        '
        Me.txtLTBExtensions.Location = New System.Drawing.Point(371, 19)
        Me.txtLTBExtensions.Name = "txtLTBExtensions"
        Me.txtLTBExtensions.ReadOnly = True
        Me.txtLTBExtensions.Size = New System.Drawing.Size(156, 20)
        Me.txtLTBExtensions.TabIndex = 3
        '
        'lbLastShipment
        '
        Me.lbLastShipment.AutoSize = True
        Me.lbLastShipment.Location = New System.Drawing.Point(6, 48)
        Me.lbLastShipment.Name = "lbLastShipment"
        Me.lbLastShipment.Size = New System.Drawing.Size(74, 13)
        Me.lbLastShipment.TabIndex = 4
        Me.lbLastShipment.Text = "Last Shipment"
        '
        'lbLTBRecall
        '
        Me.lbLTBRecall.AutoSize = True
        Me.lbLTBRecall.Location = New System.Drawing.Point(278, 48)
        Me.lbLTBRecall.Name = "lbLTBRecall"
        Me.lbLTBRecall.Size = New System.Drawing.Size(60, 13)
        Me.lbLTBRecall.TabIndex = 6
        Me.lbLTBRecall.Text = "LTB Recall"
        '
        'lbLastTimeBuy
        '
        Me.lbLastTimeBuy.AutoSize = True
        Me.lbLastTimeBuy.Location = New System.Drawing.Point(6, 22)
        Me.lbLastTimeBuy.Name = "lbLastTimeBuy"
        Me.lbLastTimeBuy.Size = New System.Drawing.Size(74, 13)
        Me.lbLastTimeBuy.TabIndex = 0
        Me.lbLastTimeBuy.Text = "Last Time Buy"
        '
        'lbLTBExtensions
        '
        Me.lbLTBExtensions.AutoSize = True
        Me.lbLTBExtensions.Location = New System.Drawing.Point(275, 22)
        Me.lbLTBExtensions.Name = "lbLTBExtensions"
        Me.lbLTBExtensions.Size = New System.Drawing.Size(81, 13)
        Me.lbLTBExtensions.TabIndex = 2
        Me.lbLTBExtensions.Text = "LTB Extensions"
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.SplitContainer2)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.GroupBox2)
        Me.SplitContainer1.Size = New System.Drawing.Size(617, 553)
        Me.SplitContainer1.SplitterDistance = 398
        Me.SplitContainer1.TabIndex = 3
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        Me.SplitContainer2.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.GroupBox1)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.GroupBox3)
        Me.SplitContainer2.Size = New System.Drawing.Size(617, 398)
        Me.SplitContainer2.SplitterDistance = 300
        Me.SplitContainer2.TabIndex = 3
        '
        'ucInformation
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "ucInformation"
        Me.Size = New System.Drawing.Size(617, 553)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtChangedProduct As System.Windows.Forms.TextBox
    Friend WithEvents txtChangeDetail As System.Windows.Forms.TextBox
    Friend WithEvents txtRiskAssessment As System.Windows.Forms.TextBox
    Friend WithEvents txtFirstDelivery As System.Windows.Forms.TextBox
    Friend WithEvents txtFeedbackUntil As System.Windows.Forms.TextBox
    Friend WithEvents txtChangePurpose As System.Windows.Forms.TextBox
    Friend WithEvents lbChangedProduct As System.Windows.Forms.Label
    Friend WithEvents lbChangeDetail As System.Windows.Forms.Label
    Friend WithEvents lbFirstDelivery As System.Windows.Forms.Label
    Friend WithEvents lbFeedbackUntil As System.Windows.Forms.Label
    Friend WithEvents lbRiskAssessment As System.Windows.Forms.Label
    Friend WithEvents lbChangePurpose As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents UltraGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents txtLTBRecall As System.Windows.Forms.TextBox
    Friend WithEvents txtLastTimeBuy As System.Windows.Forms.TextBox
    Friend WithEvents txtLastShipment As System.Windows.Forms.TextBox
    Friend WithEvents txtLTBExtensions As System.Windows.Forms.TextBox
    Friend WithEvents lbLastShipment As System.Windows.Forms.Label
    Friend WithEvents lbLTBRecall As System.Windows.Forms.Label
    Friend WithEvents lbLastTimeBuy As System.Windows.Forms.Label
    Friend WithEvents lbLTBExtensions As System.Windows.Forms.Label
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer

End Class
End Namespace
