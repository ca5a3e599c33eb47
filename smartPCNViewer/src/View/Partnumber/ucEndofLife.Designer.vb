Imports System.Windows.Forms

Namespace View.Partnumber
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucEndofLife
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.gbReplacement = New System.Windows.Forms.GroupBox()
        Me.UltraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.gbEndofLife = New System.Windows.Forms.GroupBox()
        Me.lbDeliveryUnit = New System.Windows.Forms.Label()
        Me.txtDeliveryUnit = New System.Windows.Forms.TextBox()
        Me.lbUnitsInStock = New System.Windows.Forms.Label()
        Me.txtDeliveryQuantity = New System.Windows.Forms.TextBox()
        Me.txtUnitsInStock = New System.Windows.Forms.TextBox()
        Me.txtCustomerOrderNumber = New System.Windows.Forms.TextBox()
        Me.txtDeliveryNumber = New System.Windows.Forms.TextBox()
        Me.txtDeliveryDate = New System.Windows.Forms.TextBox()
        Me.lbCustomerOrderNumber = New System.Windows.Forms.Label()
        Me.lbDeliveryQuantity = New System.Windows.Forms.Label()
        Me.lbDeliveryNumber = New System.Windows.Forms.Label()
        Me.lbDeliveryDate = New System.Windows.Forms.Label()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.gbReplacement.SuspendLayout()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbEndofLife.SuspendLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SuspendLayout()
        '
        'gbReplacement
        '
        Me.gbReplacement.AutoSize = True
        Me.gbReplacement.Controls.Add(Me.UltraGrid1)
        Me.gbReplacement.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbReplacement.Location = New System.Drawing.Point(0, 0)
        Me.gbReplacement.Name = "gbReplacement"
        Me.gbReplacement.Size = New System.Drawing.Size(542, 216)
        Me.gbReplacement.TabIndex = 1
        Me.gbReplacement.TabStop = False
        Me.gbReplacement.Text = "Replacements"
        '
        'UltraGrid1
        '
        Appearance1.BackColor = System.Drawing.SystemColors.Window
        Appearance1.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.UltraGrid1.DisplayLayout.Appearance = Appearance1
        Me.UltraGrid1.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraGrid1.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance2.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance2.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance2.BorderColor = System.Drawing.SystemColors.Window
        Me.UltraGrid1.DisplayLayout.GroupByBox.Appearance = Appearance2
        Appearance4.ForeColor = System.Drawing.SystemColors.GrayText
        Me.UltraGrid1.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance4
        Me.UltraGrid1.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance3.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance3.BackColor2 = System.Drawing.SystemColors.Control
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance3.ForeColor = System.Drawing.SystemColors.GrayText
        Me.UltraGrid1.DisplayLayout.GroupByBox.PromptAppearance = Appearance3
        Me.UltraGrid1.DisplayLayout.MaxColScrollRegions = 1
        Me.UltraGrid1.DisplayLayout.MaxRowScrollRegions = 1
        Appearance5.BackColor = System.Drawing.SystemColors.Window
        Appearance5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraGrid1.DisplayLayout.Override.ActiveCellAppearance = Appearance5
        Appearance9.BackColor = System.Drawing.SystemColors.Highlight
        Appearance9.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.UltraGrid1.DisplayLayout.Override.ActiveRowAppearance = Appearance9
        Me.UltraGrid1.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.UltraGrid1.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance6.BackColor = System.Drawing.SystemColors.Window
        Me.UltraGrid1.DisplayLayout.Override.CardAreaAppearance = Appearance6
        Appearance7.BorderColor = System.Drawing.Color.Silver
        Appearance7.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.UltraGrid1.DisplayLayout.Override.CellAppearance = Appearance7
        Me.UltraGrid1.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.UltraGrid1.DisplayLayout.Override.CellPadding = 0
        Appearance8.BackColor = System.Drawing.SystemColors.Control
        Appearance8.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance8.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance8.BorderColor = System.Drawing.SystemColors.Window
        Me.UltraGrid1.DisplayLayout.Override.GroupByRowAppearance = Appearance8
        Appearance10.TextHAlignAsString = "Left"
        Me.UltraGrid1.DisplayLayout.Override.HeaderAppearance = Appearance10
        Me.UltraGrid1.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.UltraGrid1.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance11.BackColor = System.Drawing.SystemColors.Window
        Appearance11.BorderColor = System.Drawing.Color.Silver
        Me.UltraGrid1.DisplayLayout.Override.RowAppearance = Appearance11
        Me.UltraGrid1.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance12.BackColor = System.Drawing.SystemColors.ControlLight
        Me.UltraGrid1.DisplayLayout.Override.TemplateAddRowAppearance = Appearance12
        Me.UltraGrid1.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.UltraGrid1.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.UltraGrid1.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.UltraGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGrid1.Location = New System.Drawing.Point(3, 16)
        Me.UltraGrid1.Name = "UltraGrid1"
        Me.UltraGrid1.Size = New System.Drawing.Size(536, 197)
        Me.UltraGrid1.TabIndex = 0
        Me.UltraGrid1.Text = "UltraGrid1"
        '
        'gbEndofLife
        '
        Me.gbEndofLife.AutoSize = True
        Me.gbEndofLife.Controls.Add(Me.lbDeliveryUnit)
        Me.gbEndofLife.Controls.Add(Me.txtDeliveryUnit)
        Me.gbEndofLife.Controls.Add(Me.lbUnitsInStock)
        Me.gbEndofLife.Controls.Add(Me.txtDeliveryQuantity)
        Me.gbEndofLife.Controls.Add(Me.txtUnitsInStock)
        Me.gbEndofLife.Controls.Add(Me.txtCustomerOrderNumber)
        Me.gbEndofLife.Controls.Add(Me.txtDeliveryNumber)
        Me.gbEndofLife.Controls.Add(Me.txtDeliveryDate)
        Me.gbEndofLife.Controls.Add(Me.lbCustomerOrderNumber)
        Me.gbEndofLife.Controls.Add(Me.lbDeliveryQuantity)
        Me.gbEndofLife.Controls.Add(Me.lbDeliveryNumber)
        Me.gbEndofLife.Controls.Add(Me.lbDeliveryDate)
        Me.gbEndofLife.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbEndofLife.Location = New System.Drawing.Point(0, 0)
        Me.gbEndofLife.Name = "gbEndofLife"
        Me.gbEndofLife.Size = New System.Drawing.Size(355, 216)
        Me.gbEndofLife.TabIndex = 0
        Me.gbEndofLife.TabStop = False
        Me.gbEndofLife.Text = "End of Life"
        '
        'lbDeliveryUnit
        '
        Me.lbDeliveryUnit.AutoSize = True
        Me.lbDeliveryUnit.Location = New System.Drawing.Point(6, 97)
        Me.lbDeliveryUnit.Name = "lbDeliveryUnit"
        Me.lbDeliveryUnit.Size = New System.Drawing.Size(67, 13)
        Me.lbDeliveryUnit.TabIndex = 6
        Me.lbDeliveryUnit.Text = "Delivery Unit"
        '
        'txtDeliveryUnit
        '
        Me.txtDeliveryUnit.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDeliveryUnit.Location = New System.Drawing.Point(181, 94)
        Me.txtDeliveryUnit.Name = "txtDeliveryUnit"
        Me.txtDeliveryUnit.ReadOnly = True
        Me.txtDeliveryUnit.Size = New System.Drawing.Size(168, 20)
        Me.txtDeliveryUnit.TabIndex = 7
        '
        'lbUnitsInStock
        '
        Me.lbUnitsInStock.AutoSize = True
        Me.lbUnitsInStock.Location = New System.Drawing.Point(6, 149)
        Me.lbUnitsInStock.Name = "lbUnitsInStock"
        Me.lbUnitsInStock.Size = New System.Drawing.Size(74, 13)
        Me.lbUnitsInStock.TabIndex = 10
        Me.lbUnitsInStock.Text = "Units In Stock"
        '
        'txtDeliveryQuantity
        '
        Me.txtDeliveryQuantity.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDeliveryQuantity.Location = New System.Drawing.Point(181, 68)
        Me.txtDeliveryQuantity.Name = "txtDeliveryQuantity"
        Me.txtDeliveryQuantity.ReadOnly = True
        Me.txtDeliveryQuantity.Size = New System.Drawing.Size(168, 20)
        Me.txtDeliveryQuantity.TabIndex = 5
        '
        'txtUnitsInStock
        '
        Me.txtUnitsInStock.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtUnitsInStock.Location = New System.Drawing.Point(181, 146)
        Me.txtUnitsInStock.Name = "txtUnitsInStock"
        Me.txtUnitsInStock.ReadOnly = True
        Me.txtUnitsInStock.Size = New System.Drawing.Size(168, 20)
        Me.txtUnitsInStock.TabIndex = 11
        '
        'txtCustomerOrderNumber
        '
        Me.txtCustomerOrderNumber.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCustomerOrderNumber.Location = New System.Drawing.Point(181, 120)
        Me.txtCustomerOrderNumber.Name = "txtCustomerOrderNumber"
        Me.txtCustomerOrderNumber.ReadOnly = True
        Me.txtCustomerOrderNumber.Size = New System.Drawing.Size(168, 20)
        Me.txtCustomerOrderNumber.TabIndex = 9
        '
        'txtDeliveryNumber
        '
        Me.txtDeliveryNumber.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDeliveryNumber.Location = New System.Drawing.Point(181, 45)
        Me.txtDeliveryNumber.Name = "txtDeliveryNumber"
        Me.txtDeliveryNumber.ReadOnly = True
        Me.txtDeliveryNumber.Size = New System.Drawing.Size(168, 20)
        Me.txtDeliveryNumber.TabIndex = 3
        '
        'txtDeliveryDate
        '
        Me.txtDeliveryDate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDeliveryDate.Location = New System.Drawing.Point(181, 16)
        Me.txtDeliveryDate.Name = "txtDeliveryDate"
        Me.txtDeliveryDate.ReadOnly = True
        Me.txtDeliveryDate.Size = New System.Drawing.Size(168, 20)
        Me.txtDeliveryDate.TabIndex = 1
        '
        'lbCustomerOrderNumber
        '
        Me.lbCustomerOrderNumber.AutoSize = True
        Me.lbCustomerOrderNumber.Location = New System.Drawing.Point(6, 123)
        Me.lbCustomerOrderNumber.Name = "lbCustomerOrderNumber"
        Me.lbCustomerOrderNumber.Size = New System.Drawing.Size(120, 13)
        Me.lbCustomerOrderNumber.TabIndex = 8
        Me.lbCustomerOrderNumber.Text = "Customer Order Number"
        '
        'lbDeliveryQuantity
        '
        Me.lbDeliveryQuantity.AutoSize = True
        Me.lbDeliveryQuantity.Location = New System.Drawing.Point(6, 71)
        Me.lbDeliveryQuantity.Name = "lbDeliveryQuantity"
        Me.lbDeliveryQuantity.Size = New System.Drawing.Size(87, 13)
        Me.lbDeliveryQuantity.TabIndex = 4
        Me.lbDeliveryQuantity.Text = "Delivery Quantity"
        '
        'lbDeliveryNumber
        '
        Me.lbDeliveryNumber.AutoSize = True
        Me.lbDeliveryNumber.Location = New System.Drawing.Point(6, 45)
        Me.lbDeliveryNumber.Name = "lbDeliveryNumber"
        Me.lbDeliveryNumber.Size = New System.Drawing.Size(85, 13)
        Me.lbDeliveryNumber.TabIndex = 2
        Me.lbDeliveryNumber.Text = "Delivery Number"
        '
        'lbDeliveryDate
        '
        Me.lbDeliveryDate.AutoSize = True
        Me.lbDeliveryDate.Location = New System.Drawing.Point(6, 23)
        Me.lbDeliveryDate.Name = "lbDeliveryDate"
        Me.lbDeliveryDate.Size = New System.Drawing.Size(71, 13)
        Me.lbDeliveryDate.TabIndex = 0
        Me.lbDeliveryDate.Text = "Delivery Date"
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.AutoScroll = True
        Me.SplitContainer1.Panel1.Controls.Add(Me.gbEndofLife)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.gbReplacement)
        Me.SplitContainer1.Size = New System.Drawing.Size(901, 216)
        Me.SplitContainer1.SplitterDistance = 355
        Me.SplitContainer1.TabIndex = 2
        '
        'ucEndofLife
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "ucEndofLife"
        Me.Size = New System.Drawing.Size(901, 216)
        Me.gbReplacement.ResumeLayout(False)
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbEndofLife.ResumeLayout(False)
        Me.gbEndofLife.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gbReplacement As System.Windows.Forms.GroupBox
    Friend WithEvents gbEndofLife As System.Windows.Forms.GroupBox
    Friend WithEvents lbUnitsInStock As System.Windows.Forms.Label
    Friend WithEvents txtDeliveryQuantity As System.Windows.Forms.TextBox
    Friend WithEvents txtUnitsInStock As System.Windows.Forms.TextBox
    Friend WithEvents txtCustomerOrderNumber As System.Windows.Forms.TextBox
    Friend WithEvents txtDeliveryNumber As System.Windows.Forms.TextBox
    Friend WithEvents txtDeliveryDate As System.Windows.Forms.TextBox
    Friend WithEvents lbCustomerOrderNumber As System.Windows.Forms.Label
    Friend WithEvents lbDeliveryQuantity As System.Windows.Forms.Label
    Friend WithEvents lbDeliveryNumber As System.Windows.Forms.Label
    Friend WithEvents lbDeliveryDate As System.Windows.Forms.Label
    Friend WithEvents lbDeliveryUnit As System.Windows.Forms.Label
    Friend WithEvents txtDeliveryUnit As System.Windows.Forms.TextBox
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents UltraGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid

End Class
End Namespace
