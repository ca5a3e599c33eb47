Namespace View.MasterData
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucStamm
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
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.txtmfrhighlevel = New System.Windows.Forms.TextBox()
        Me.lbmfrhighlevel = New System.Windows.Forms.Label()
        Me.txtProductCategory = New System.Windows.Forms.TextBox()
        Me.txtIssueDate = New System.Windows.Forms.TextBox()
        Me.txtIDNumberSupplier = New System.Windows.Forms.TextBox()
        Me.txtAlertImpact = New System.Windows.Forms.TextBox()
        Me.txtAlertType = New System.Windows.Forms.TextBox()
        Me.txtPCNVersion = New System.Windows.Forms.TextBox()
        Me.txtPCNType = New System.Windows.Forms.TextBox()
        Me.txtMPCNNumber = New System.Windows.Forms.TextBox()
        Me.txtPCNNumber = New System.Windows.Forms.TextBox()
        Me.txtTitel = New System.Windows.Forms.TextBox()
        Me.lbAlertImpact = New System.Windows.Forms.Label()
        Me.lbProductCategory = New System.Windows.Forms.Label()
        Me.lbIDNumberSupplier = New System.Windows.Forms.Label()
        Me.lbIssueDate = New System.Windows.Forms.Label()
        Me.lbAlertType = New System.Windows.Forms.Label()
        Me.lbPCNVersion = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lbPCNType = New System.Windows.Forms.Label()
        Me.lbPCNNumber = New System.Windows.Forms.Label()
        Me.lbTitle = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.txtUsername = New System.Windows.Forms.TextBox()
        Me.txtPassword = New System.Windows.Forms.TextBox()
        Me.txtUrl = New System.Windows.Forms.TextBox()
        Me.lbUsername = New System.Windows.Forms.Label()
        Me.lbPassword = New System.Windows.Forms.Label()
        Me.lbUrl = New System.Windows.Forms.Label()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.UltraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.UcClassification1 = New smartPCN.Viewer.View.MasterData.ucClassification()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.UltraGrid2 = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.SplitContainer4 = New System.Windows.Forms.SplitContainer()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.SplitContainer3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer3.Panel1.SuspendLayout()
        Me.SplitContainer3.Panel2.SuspendLayout()
        Me.SplitContainer3.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.UltraGrid2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainer4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer4.Panel1.SuspendLayout()
        Me.SplitContainer4.Panel2.SuspendLayout()
        Me.SplitContainer4.SuspendLayout()
        Me.SuspendLayout()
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
        Me.SplitContainer1.Panel1.Controls.Add(Me.SplitContainer3)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.AutoScroll = True
        Me.SplitContainer1.Panel2.Controls.Add(Me.SplitContainer2)
        Me.SplitContainer1.Size = New System.Drawing.Size(725, 380)
        Me.SplitContainer1.SplitterDistance = 484
        Me.SplitContainer1.TabIndex = 0
        '
        'SplitContainer3
        '
        Me.SplitContainer3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer3.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer3.Name = "SplitContainer3"
        Me.SplitContainer3.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer3.Panel1
        '
        Me.SplitContainer3.Panel1.AutoScroll = True
        Me.SplitContainer3.Panel1.Controls.Add(Me.GroupBox3)
        '
        'SplitContainer3.Panel2
        '
        Me.SplitContainer3.Panel2.AutoScroll = True
        Me.SplitContainer3.Panel2.Controls.Add(Me.GroupBox4)
        Me.SplitContainer3.Size = New System.Drawing.Size(484, 380)
        Me.SplitContainer3.SplitterDistance = 255
        Me.SplitContainer3.TabIndex = 0
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.txtmfrhighlevel)
        Me.GroupBox3.Controls.Add(Me.lbmfrhighlevel)
        Me.GroupBox3.Controls.Add(Me.txtProductCategory)
        Me.GroupBox3.Controls.Add(Me.txtIssueDate)
        Me.GroupBox3.Controls.Add(Me.txtIDNumberSupplier)
        Me.GroupBox3.Controls.Add(Me.txtAlertImpact)
        Me.GroupBox3.Controls.Add(Me.txtAlertType)
        Me.GroupBox3.Controls.Add(Me.txtPCNVersion)
        Me.GroupBox3.Controls.Add(Me.txtPCNType)
        Me.GroupBox3.Controls.Add(Me.txtMPCNNumber)
        Me.GroupBox3.Controls.Add(Me.txtPCNNumber)
        Me.GroupBox3.Controls.Add(Me.txtTitel)
        Me.GroupBox3.Controls.Add(Me.lbAlertImpact)
        Me.GroupBox3.Controls.Add(Me.lbProductCategory)
        Me.GroupBox3.Controls.Add(Me.lbIDNumberSupplier)
        Me.GroupBox3.Controls.Add(Me.lbIssueDate)
        Me.GroupBox3.Controls.Add(Me.lbAlertType)
        Me.GroupBox3.Controls.Add(Me.lbPCNVersion)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.lbPCNType)
        Me.GroupBox3.Controls.Add(Me.lbPCNNumber)
        Me.GroupBox3.Controls.Add(Me.lbTitle)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox3.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(484, 255)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Master Data"
        '
        'txtmfrhighlevel
        '
        Me.txtmfrhighlevel.Location = New System.Drawing.Point(161, 161)
        Me.txtmfrhighlevel.Name = "txtmfrhighlevel"
        Me.txtmfrhighlevel.ReadOnly = True
        Me.txtmfrhighlevel.Size = New System.Drawing.Size(85, 20)
        Me.txtmfrhighlevel.TabIndex = 15
        '
        'lbmfrhighlevel
        '
        Me.lbmfrhighlevel.AutoSize = True
        Me.lbmfrhighlevel.Location = New System.Drawing.Point(3, 164)
        Me.lbmfrhighlevel.Name = "lbmfrhighlevel"
        Me.lbmfrhighlevel.Size = New System.Drawing.Size(152, 13)
        Me.lbmfrhighlevel.TabIndex = 14
        Me.lbmfrhighlevel.Text = "Manufacturer High level  name"
        '
        'txtProductCategory
        '
        Me.txtProductCategory.Location = New System.Drawing.Point(357, 131)
        Me.txtProductCategory.Name = "txtProductCategory"
        Me.txtProductCategory.ReadOnly = True
        Me.txtProductCategory.Size = New System.Drawing.Size(121, 20)
        Me.txtProductCategory.TabIndex = 13
        '
        'txtIssueDate
        '
        Me.txtIssueDate.Location = New System.Drawing.Point(357, 161)
        Me.txtIssueDate.Name = "txtIssueDate"
        Me.txtIssueDate.ReadOnly = True
        Me.txtIssueDate.Size = New System.Drawing.Size(121, 20)
        Me.txtIssueDate.TabIndex = 17
        '
        'txtIDNumberSupplier
        '
        Me.txtIDNumberSupplier.Location = New System.Drawing.Point(357, 83)
        Me.txtIDNumberSupplier.Name = "txtIDNumberSupplier"
        Me.txtIDNumberSupplier.ReadOnly = True
        Me.txtIDNumberSupplier.Size = New System.Drawing.Size(121, 20)
        Me.txtIDNumberSupplier.TabIndex = 5
        '
        'txtAlertImpact
        '
        Me.txtAlertImpact.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.txtAlertImpact.Location = New System.Drawing.Point(97, 220)
        Me.txtAlertImpact.Multiline = True
        Me.txtAlertImpact.Name = "txtAlertImpact"
        Me.txtAlertImpact.ReadOnly = True
        Me.txtAlertImpact.Size = New System.Drawing.Size(381, 29)
        Me.txtAlertImpact.TabIndex = 21
        '
        'txtAlertType
        '
        Me.txtAlertType.Location = New System.Drawing.Point(252, 131)
        Me.txtAlertType.Name = "txtAlertType"
        Me.txtAlertType.ReadOnly = True
        Me.txtAlertType.Size = New System.Drawing.Size(96, 20)
        Me.txtAlertType.TabIndex = 11
        '
        'txtPCNVersion
        '
        Me.txtPCNVersion.Location = New System.Drawing.Point(6, 131)
        Me.txtPCNVersion.Name = "txtPCNVersion"
        Me.txtPCNVersion.ReadOnly = True
        Me.txtPCNVersion.Size = New System.Drawing.Size(96, 20)
        Me.txtPCNVersion.TabIndex = 7
        '
        'txtPCNType
        '
        Me.txtPCNType.Location = New System.Drawing.Point(131, 131)
        Me.txtPCNType.Name = "txtPCNType"
        Me.txtPCNType.ReadOnly = True
        Me.txtPCNType.Size = New System.Drawing.Size(96, 20)
        Me.txtPCNType.TabIndex = 9
        '
        'txtMPCNNumber
        '
        Me.txtMPCNNumber.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtMPCNNumber.Location = New System.Drawing.Point(97, 187)
        Me.txtMPCNNumber.Multiline = True
        Me.txtMPCNNumber.Name = "txtMPCNNumber"
        Me.txtMPCNNumber.ReadOnly = True
        Me.txtMPCNNumber.Size = New System.Drawing.Size(381, 20)
        Me.txtMPCNNumber.TabIndex = 19
        '
        'txtPCNNumber
        '
        Me.txtPCNNumber.Location = New System.Drawing.Point(97, 83)
        Me.txtPCNNumber.Name = "txtPCNNumber"
        Me.txtPCNNumber.ReadOnly = True
        Me.txtPCNNumber.Size = New System.Drawing.Size(146, 20)
        Me.txtPCNNumber.TabIndex = 3
        '
        'txtTitel
        '
        Me.txtTitel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTitel.Location = New System.Drawing.Point(97, 16)
        Me.txtTitel.Multiline = True
        Me.txtTitel.Name = "txtTitel"
        Me.txtTitel.ReadOnly = True
        Me.txtTitel.Size = New System.Drawing.Size(381, 61)
        Me.txtTitel.TabIndex = 1
        '
        'lbAlertImpact
        '
        Me.lbAlertImpact.AutoSize = True
        Me.lbAlertImpact.Location = New System.Drawing.Point(3, 223)
        Me.lbAlertImpact.Name = "lbAlertImpact"
        Me.lbAlertImpact.Size = New System.Drawing.Size(63, 13)
        Me.lbAlertImpact.TabIndex = 20
        Me.lbAlertImpact.Text = "Alert Impact"
        '
        'lbProductCategory
        '
        Me.lbProductCategory.AutoSize = True
        Me.lbProductCategory.Location = New System.Drawing.Point(354, 112)
        Me.lbProductCategory.Name = "lbProductCategory"
        Me.lbProductCategory.Size = New System.Drawing.Size(89, 13)
        Me.lbProductCategory.TabIndex = 12
        Me.lbProductCategory.Text = "Product Category"
        '
        'lbIDNumberSupplier
        '
        Me.lbIDNumberSupplier.AutoSize = True
        Me.lbIDNumberSupplier.Location = New System.Drawing.Point(249, 86)
        Me.lbIDNumberSupplier.Name = "lbIDNumberSupplier"
        Me.lbIDNumberSupplier.Size = New System.Drawing.Size(99, 13)
        Me.lbIDNumberSupplier.TabIndex = 4
        Me.lbIDNumberSupplier.Text = "ID Number Supplier"
        '
        'lbIssueDate
        '
        Me.lbIssueDate.AutoSize = True
        Me.lbIssueDate.Location = New System.Drawing.Point(274, 164)
        Me.lbIssueDate.Name = "lbIssueDate"
        Me.lbIssueDate.Size = New System.Drawing.Size(58, 13)
        Me.lbIssueDate.TabIndex = 16
        Me.lbIssueDate.Text = "Issue Date"
        '
        'lbAlertType
        '
        Me.lbAlertType.AutoSize = True
        Me.lbAlertType.Location = New System.Drawing.Point(249, 112)
        Me.lbAlertType.Name = "lbAlertType"
        Me.lbAlertType.Size = New System.Drawing.Size(55, 13)
        Me.lbAlertType.TabIndex = 10
        Me.lbAlertType.Text = "Alert Type"
        '
        'lbPCNVersion
        '
        Me.lbPCNVersion.AutoSize = True
        Me.lbPCNVersion.Location = New System.Drawing.Point(3, 112)
        Me.lbPCNVersion.Name = "lbPCNVersion"
        Me.lbPCNVersion.Size = New System.Drawing.Size(102, 13)
        Me.lbPCNVersion.TabIndex = 6
        Me.lbPCNVersion.Text = "PCN Format Version"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(3, 190)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(73, 26)
        Me.Label3.TabIndex = 18
        Me.Label3.Text = "Manufacturer " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "PCN Number"
        '
        'lbPCNType
        '
        Me.lbPCNType.AutoSize = True
        Me.lbPCNType.Location = New System.Drawing.Point(128, 112)
        Me.lbPCNType.Name = "lbPCNType"
        Me.lbPCNType.Size = New System.Drawing.Size(56, 13)
        Me.lbPCNType.TabIndex = 8
        Me.lbPCNType.Text = "PCN Type"
        '
        'lbPCNNumber
        '
        Me.lbPCNNumber.AutoSize = True
        Me.lbPCNNumber.Location = New System.Drawing.Point(3, 86)
        Me.lbPCNNumber.Name = "lbPCNNumber"
        Me.lbPCNNumber.Size = New System.Drawing.Size(69, 13)
        Me.lbPCNNumber.TabIndex = 2
        Me.lbPCNNumber.Text = "PCN Number"
        '
        'lbTitle
        '
        Me.lbTitle.AutoSize = True
        Me.lbTitle.Location = New System.Drawing.Point(3, 19)
        Me.lbTitle.Name = "lbTitle"
        Me.lbTitle.Size = New System.Drawing.Size(27, 13)
        Me.lbTitle.TabIndex = 0
        Me.lbTitle.Text = "Title"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.txtUsername)
        Me.GroupBox4.Controls.Add(Me.txtPassword)
        Me.GroupBox4.Controls.Add(Me.txtUrl)
        Me.GroupBox4.Controls.Add(Me.lbUsername)
        Me.GroupBox4.Controls.Add(Me.lbPassword)
        Me.GroupBox4.Controls.Add(Me.lbUrl)
        Me.GroupBox4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox4.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(484, 121)
        Me.GroupBox4.TabIndex = 0
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Link"
        '
        'txtUsername
        '
        Me.txtUsername.Location = New System.Drawing.Point(97, 87)
        Me.txtUsername.Name = "txtUsername"
        Me.txtUsername.ReadOnly = True
        Me.txtUsername.Size = New System.Drawing.Size(111, 20)
        Me.txtUsername.TabIndex = 3
        '
        'txtPassword
        '
        Me.txtPassword.Location = New System.Drawing.Point(299, 87)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.ReadOnly = True
        Me.txtPassword.Size = New System.Drawing.Size(135, 20)
        Me.txtPassword.TabIndex = 5
        '
        'txtUrl
        '
        Me.txtUrl.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtUrl.Location = New System.Drawing.Point(97, 17)
        Me.txtUrl.Multiline = True
        Me.txtUrl.Name = "txtUrl"
        Me.txtUrl.ReadOnly = True
        Me.txtUrl.Size = New System.Drawing.Size(381, 51)
        Me.txtUrl.TabIndex = 1
        '
        'lbUsername
        '
        Me.lbUsername.AutoSize = True
        Me.lbUsername.Location = New System.Drawing.Point(7, 87)
        Me.lbUsername.Name = "lbUsername"
        Me.lbUsername.Size = New System.Drawing.Size(55, 13)
        Me.lbUsername.TabIndex = 2
        Me.lbUsername.Text = "Username"
        '
        'lbPassword
        '
        Me.lbPassword.AutoSize = True
        Me.lbPassword.Location = New System.Drawing.Point(240, 90)
        Me.lbPassword.Name = "lbPassword"
        Me.lbPassword.Size = New System.Drawing.Size(53, 13)
        Me.lbPassword.TabIndex = 4
        Me.lbPassword.Text = "Password"
        '
        'lbUrl
        '
        Me.lbUrl.AutoSize = True
        Me.lbUrl.Location = New System.Drawing.Point(7, 20)
        Me.lbUrl.Name = "lbUrl"
        Me.lbUrl.Size = New System.Drawing.Size(20, 13)
        Me.lbUrl.TabIndex = 0
        Me.lbUrl.Text = "Url"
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
        Me.SplitContainer2.Panel1.AutoScroll = True
        Me.SplitContainer2.Panel1.Controls.Add(Me.SplitContainer4)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.AutoScroll = True
        Me.SplitContainer2.Panel2.Controls.Add(Me.GroupBox2)
        Me.SplitContainer2.Size = New System.Drawing.Size(237, 380)
        Me.SplitContainer2.SplitterDistance = 256
        Me.SplitContainer2.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.UltraGrid1)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(237, 128)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Blank"
        '
        'UltraGrid1
        '
        Appearance1.BackColor = System.Drawing.SystemColors.Window
        Appearance1.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.UltraGrid1.DisplayLayout.Appearance = Appearance1
        Me.UltraGrid1.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraGrid1.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance25.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance25.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance25.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance25.BorderColor = System.Drawing.SystemColors.Window
        Me.UltraGrid1.DisplayLayout.GroupByBox.Appearance = Appearance25
        Appearance26.ForeColor = System.Drawing.SystemColors.GrayText
        Me.UltraGrid1.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance26
        Me.UltraGrid1.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance27.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance27.BackColor2 = System.Drawing.SystemColors.Control
        Appearance27.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance27.ForeColor = System.Drawing.SystemColors.GrayText
        Me.UltraGrid1.DisplayLayout.GroupByBox.PromptAppearance = Appearance27
        Me.UltraGrid1.DisplayLayout.MaxColScrollRegions = 1
        Me.UltraGrid1.DisplayLayout.MaxRowScrollRegions = 1
        Appearance28.BackColor = System.Drawing.SystemColors.Window
        Appearance28.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraGrid1.DisplayLayout.Override.ActiveCellAppearance = Appearance28
        Appearance29.BackColor = System.Drawing.SystemColors.Highlight
        Appearance29.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.UltraGrid1.DisplayLayout.Override.ActiveRowAppearance = Appearance29
        Me.UltraGrid1.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.UltraGrid1.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance30.BackColor = System.Drawing.SystemColors.Window
        Me.UltraGrid1.DisplayLayout.Override.CardAreaAppearance = Appearance30
        Appearance3.BorderColor = System.Drawing.Color.Silver
        Appearance3.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.UltraGrid1.DisplayLayout.Override.CellAppearance = Appearance3
        Me.UltraGrid1.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.UltraGrid1.DisplayLayout.Override.CellPadding = 0
        Appearance5.BackColor = System.Drawing.SystemColors.Control
        Appearance5.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance5.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance5.BorderColor = System.Drawing.SystemColors.Window
        Me.UltraGrid1.DisplayLayout.Override.GroupByRowAppearance = Appearance5
        Appearance23.TextHAlignAsString = "Left"
        Me.UltraGrid1.DisplayLayout.Override.HeaderAppearance = Appearance23
        Me.UltraGrid1.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.UltraGrid1.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance21.BackColor = System.Drawing.SystemColors.Window
        Appearance21.BorderColor = System.Drawing.Color.Silver
        Me.UltraGrid1.DisplayLayout.Override.RowAppearance = Appearance21
        Me.UltraGrid1.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance19.BackColor = System.Drawing.SystemColors.ControlLight
        Me.UltraGrid1.DisplayLayout.Override.TemplateAddRowAppearance = Appearance19
        Me.UltraGrid1.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.UltraGrid1.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.UltraGrid1.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.UltraGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGrid1.Location = New System.Drawing.Point(3, 16)
        Me.UltraGrid1.Name = "UltraGrid1"
        Me.UltraGrid1.Size = New System.Drawing.Size(231, 109)
        Me.UltraGrid1.TabIndex = 0
        Me.UltraGrid1.Text = "UltraGrid1"
        '
        'UcClassification1
        '
        Me.UcClassification1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UcClassification1.Location = New System.Drawing.Point(0, 0)
        Me.UcClassification1.Name = "UcClassification1"
        Me.UcClassification1.Size = New System.Drawing.Size(237, 124)
        Me.UcClassification1.TabIndex = 1
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.UltraGrid2)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox2.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(237, 120)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Revisions"
        '
        'UltraGrid2
        '
        Appearance2.BackColor = System.Drawing.SystemColors.Window
        Appearance2.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.UltraGrid2.DisplayLayout.Appearance = Appearance2
        Me.UltraGrid2.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraGrid2.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance4.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance4.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance4.BorderColor = System.Drawing.SystemColors.Window
        Me.UltraGrid2.DisplayLayout.GroupByBox.Appearance = Appearance4
        Appearance6.ForeColor = System.Drawing.SystemColors.GrayText
        Me.UltraGrid2.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance6
        Me.UltraGrid2.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance7.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance7.BackColor2 = System.Drawing.SystemColors.Control
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance7.ForeColor = System.Drawing.SystemColors.GrayText
        Me.UltraGrid2.DisplayLayout.GroupByBox.PromptAppearance = Appearance7
        Me.UltraGrid2.DisplayLayout.MaxColScrollRegions = 1
        Me.UltraGrid2.DisplayLayout.MaxRowScrollRegions = 1
        Appearance9.BackColor = System.Drawing.SystemColors.Window
        Appearance9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraGrid2.DisplayLayout.Override.ActiveCellAppearance = Appearance9
        Appearance18.BackColor = System.Drawing.SystemColors.Highlight
        Appearance18.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.UltraGrid2.DisplayLayout.Override.ActiveRowAppearance = Appearance18
        Me.UltraGrid2.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.UltraGrid2.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance10.BackColor = System.Drawing.SystemColors.Window
        Me.UltraGrid2.DisplayLayout.Override.CardAreaAppearance = Appearance10
        Appearance16.BorderColor = System.Drawing.Color.Silver
        Appearance16.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.UltraGrid2.DisplayLayout.Override.CellAppearance = Appearance16
        Me.UltraGrid2.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.UltraGrid2.DisplayLayout.Override.CellPadding = 0
        Appearance17.BackColor = System.Drawing.SystemColors.Control
        Appearance17.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance17.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance17.BorderColor = System.Drawing.SystemColors.Window
        Me.UltraGrid2.DisplayLayout.Override.GroupByRowAppearance = Appearance17
        Appearance8.TextHAlignAsString = "Left"
        Me.UltraGrid2.DisplayLayout.Override.HeaderAppearance = Appearance8
        Me.UltraGrid2.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.UltraGrid2.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance13.BackColor = System.Drawing.SystemColors.Window
        Appearance13.BorderColor = System.Drawing.Color.Silver
        Me.UltraGrid2.DisplayLayout.Override.RowAppearance = Appearance13
        Me.UltraGrid2.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance14.BackColor = System.Drawing.SystemColors.ControlLight
        Me.UltraGrid2.DisplayLayout.Override.TemplateAddRowAppearance = Appearance14
        Me.UltraGrid2.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.UltraGrid2.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.UltraGrid2.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.UltraGrid2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGrid2.Location = New System.Drawing.Point(3, 16)
        Me.UltraGrid2.Name = "UltraGrid2"
        Me.UltraGrid2.Size = New System.Drawing.Size(231, 101)
        Me.UltraGrid2.TabIndex = 0
        Me.UltraGrid2.Text = "UltraGrid2"
        '
        'SplitContainer4
        '
        Me.SplitContainer4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer4.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer4.Name = "SplitContainer4"
        Me.SplitContainer4.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer4.Panel1
        '
        Me.SplitContainer4.Panel1.Controls.Add(Me.GroupBox1)
        '
        'SplitContainer4.Panel2
        '
        Me.SplitContainer4.Panel2.Controls.Add(Me.UcClassification1)
        Me.SplitContainer4.Size = New System.Drawing.Size(237, 256)
        Me.SplitContainer4.SplitterDistance = 128
        Me.SplitContainer4.TabIndex = 2
        '
        'ucStamm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "ucStamm"
        Me.Size = New System.Drawing.Size(725, 380)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer3.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.UltraGrid2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer4.Panel1.ResumeLayout(False)
        Me.SplitContainer4.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents SplitContainer1 As SplitContainer
    Friend WithEvents SplitContainer3 As SplitContainer
    Friend WithEvents SplitContainer2 As SplitContainer
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents txtPCNType As TextBox
    Friend WithEvents txtMPCNNumber As TextBox
    Friend WithEvents txtPCNNumber As TextBox
    Friend WithEvents txtTitel As TextBox
    Friend WithEvents lbAlertImpact As Label
    Friend WithEvents lbProductCategory As Label
    Friend WithEvents lbIDNumberSupplier As Label
    Friend WithEvents lbIssueDate As Label
    Friend WithEvents lbAlertType As Label
    Friend WithEvents lbPCNVersion As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents lbPCNType As Label
    Friend WithEvents lbPCNNumber As Label
    Friend WithEvents lbTitle As Label
    Friend WithEvents txtUsername As TextBox
    Friend WithEvents txtPassword As TextBox
    Friend WithEvents txtUrl As TextBox
    Friend WithEvents lbUsername As Label
    Friend WithEvents lbPassword As Label
    Friend WithEvents lbUrl As Label
    Friend WithEvents UltraGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents UltraGrid2 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents txtAlertType As TextBox
    Friend WithEvents txtPCNVersion As TextBox
    Friend WithEvents txtIDNumberSupplier As TextBox
    Friend WithEvents txtAlertImpact As TextBox
    Friend WithEvents txtIssueDate As TextBox
    Friend WithEvents txtProductCategory As TextBox
    Friend WithEvents txtmfrhighlevel As TextBox
    Friend WithEvents lbmfrhighlevel As Label
    Friend WithEvents UcClassification1 As ucClassification
    Friend WithEvents SplitContainer4 As SplitContainer
End Class
End Namespace
