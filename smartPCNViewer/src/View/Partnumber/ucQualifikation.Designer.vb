Namespace View.Partnumber
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucQualifikation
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
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.lbDescription = New System.Windows.Forms.Label()
        Me.txtDescription = New System.Windows.Forms.TextBox()
        Me.lbFinalDate = New System.Windows.Forms.Label()
        Me.txtFinalDate = New System.Windows.Forms.TextBox()
        Me.lbSamplesDate = New System.Windows.Forms.Label()
        Me.txtSamplesDate = New System.Windows.Forms.TextBox()
        Me.lbResultDate = New System.Windows.Forms.Label()
        Me.txtResultDate = New System.Windows.Forms.TextBox()
        Me.lbSchedule = New System.Windows.Forms.Label()
        Me.txtSchedule = New System.Windows.Forms.TextBox()
        Me.UltraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.txtUrl = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtUserName = New System.Windows.Forms.TextBox()
        Me.lbUsername = New System.Windows.Forms.Label()
        Me.lblUrl = New System.Windows.Forms.Label()
        Me.txtPassword = New System.Windows.Forms.TextBox()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox2.SuspendLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.Controls.Add(Me.lbDescription)
        Me.UltraGroupBox1.Controls.Add(Me.txtDescription)
        Me.UltraGroupBox1.Controls.Add(Me.lbFinalDate)
        Me.UltraGroupBox1.Controls.Add(Me.txtFinalDate)
        Me.UltraGroupBox1.Controls.Add(Me.lbSamplesDate)
        Me.UltraGroupBox1.Controls.Add(Me.txtSamplesDate)
        Me.UltraGroupBox1.Controls.Add(Me.lbResultDate)
        Me.UltraGroupBox1.Controls.Add(Me.txtResultDate)
        Me.UltraGroupBox1.Controls.Add(Me.lbSchedule)
        Me.UltraGroupBox1.Controls.Add(Me.txtSchedule)
        Me.UltraGroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(480, 275)
        Me.UltraGroupBox1.TabIndex = 0
        Me.UltraGroupBox1.Text = "Qualifikation"
        '
        'lbDescription
        '
        Me.lbDescription.AutoSize = True
        Me.lbDescription.Location = New System.Drawing.Point(6, 152)
        Me.lbDescription.Name = "lbDescription"
        Me.lbDescription.Size = New System.Drawing.Size(60, 13)
        Me.lbDescription.TabIndex = 14
        Me.lbDescription.Text = "Description"
        '
        'txtDescription
        '
        Me.txtDescription.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDescription.Location = New System.Drawing.Point(113, 149)
        Me.txtDescription.Multiline = True
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.ReadOnly = True
        Me.txtDescription.Size = New System.Drawing.Size(352, 97)
        Me.txtDescription.TabIndex = 13
        '
        'lbFinalDate
        '
        Me.lbFinalDate.AutoSize = True
        Me.lbFinalDate.Location = New System.Drawing.Point(6, 124)
        Me.lbFinalDate.Name = "lbFinalDate"
        Me.lbFinalDate.Size = New System.Drawing.Size(55, 13)
        Me.lbFinalDate.TabIndex = 12
        Me.lbFinalDate.Text = "Final Date"
        '
        'txtFinalDate
        '
        Me.txtFinalDate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtFinalDate.Location = New System.Drawing.Point(113, 123)
        Me.txtFinalDate.Name = "txtFinalDate"
        Me.txtFinalDate.ReadOnly = True
        Me.txtFinalDate.Size = New System.Drawing.Size(352, 20)
        Me.txtFinalDate.TabIndex = 11
        '
        'lbSamplesDate
        '
        Me.lbSamplesDate.AutoSize = True
        Me.lbSamplesDate.Location = New System.Drawing.Point(6, 100)
        Me.lbSamplesDate.Name = "lbSamplesDate"
        Me.lbSamplesDate.Size = New System.Drawing.Size(73, 13)
        Me.lbSamplesDate.TabIndex = 10
        Me.lbSamplesDate.Text = "Samples Date"
        '
        'txtSamplesDate
        '
        Me.txtSamplesDate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSamplesDate.Location = New System.Drawing.Point(113, 97)
        Me.txtSamplesDate.Name = "txtSamplesDate"
        Me.txtSamplesDate.ReadOnly = True
        Me.txtSamplesDate.Size = New System.Drawing.Size(352, 20)
        Me.txtSamplesDate.TabIndex = 9
        '
        'lbResultDate
        '
        Me.lbResultDate.AutoSize = True
        Me.lbResultDate.Location = New System.Drawing.Point(6, 74)
        Me.lbResultDate.Name = "lbResultDate"
        Me.lbResultDate.Size = New System.Drawing.Size(63, 13)
        Me.lbResultDate.TabIndex = 8
        Me.lbResultDate.Text = "Result Date"
        '
        'txtResultDate
        '
        Me.txtResultDate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtResultDate.Location = New System.Drawing.Point(113, 71)
        Me.txtResultDate.Name = "txtResultDate"
        Me.txtResultDate.ReadOnly = True
        Me.txtResultDate.Size = New System.Drawing.Size(352, 20)
        Me.txtResultDate.TabIndex = 7
        '
        'lbSchedule
        '
        Me.lbSchedule.AutoSize = True
        Me.lbSchedule.Location = New System.Drawing.Point(6, 31)
        Me.lbSchedule.Name = "lbSchedule"
        Me.lbSchedule.Size = New System.Drawing.Size(52, 13)
        Me.lbSchedule.TabIndex = 6
        Me.lbSchedule.Text = "Schedule"
        '
        'txtSchedule
        '
        Me.txtSchedule.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSchedule.Location = New System.Drawing.Point(113, 19)
        Me.txtSchedule.Multiline = True
        Me.txtSchedule.Name = "txtSchedule"
        Me.txtSchedule.ReadOnly = True
        Me.txtSchedule.Size = New System.Drawing.Size(352, 46)
        Me.txtSchedule.TabIndex = 5
        '
        'UltraGroupBox2
        '
        Me.UltraGroupBox2.Controls.Add(Me.txtUrl)
        Me.UltraGroupBox2.Controls.Add(Me.Label1)
        Me.UltraGroupBox2.Controls.Add(Me.txtUserName)
        Me.UltraGroupBox2.Controls.Add(Me.lbUsername)
        Me.UltraGroupBox2.Controls.Add(Me.lblUrl)
        Me.UltraGroupBox2.Controls.Add(Me.txtPassword)
        Me.UltraGroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGroupBox2.Location = New System.Drawing.Point(0, 0)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.Size = New System.Drawing.Size(371, 275)
        Me.UltraGroupBox2.TabIndex = 1
        Me.UltraGroupBox2.Text = "Qualifikation Report/Result"
        '
        'txtUrl
        '
        Me.txtUrl.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtUrl.Location = New System.Drawing.Point(86, 100)
        Me.txtUrl.Multiline = True
        Me.txtUrl.Name = "txtUrl"
        Me.txtUrl.ReadOnly = True
        Me.txtUrl.Size = New System.Drawing.Size(268, 104)
        Me.txtUrl.TabIndex = 20
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(7, 78)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(53, 13)
        Me.Label1.TabIndex = 19
        Me.Label1.Text = "Password"
        '
        'txtUserName
        '
        Me.txtUserName.Location = New System.Drawing.Point(86, 45)
        Me.txtUserName.Name = "txtUserName"
        Me.txtUserName.ReadOnly = True
        Me.txtUserName.Size = New System.Drawing.Size(145, 20)
        Me.txtUserName.TabIndex = 15
        '
        'lbUsername
        '
        Me.lbUsername.AutoSize = True
        Me.lbUsername.Location = New System.Drawing.Point(7, 48)
        Me.lbUsername.Name = "lbUsername"
        Me.lbUsername.Size = New System.Drawing.Size(60, 13)
        Me.lbUsername.TabIndex = 18
        Me.lbUsername.Text = "User Name"
        '
        'lblUrl
        '
        Me.lblUrl.AutoSize = True
        Me.lblUrl.Location = New System.Drawing.Point(7, 104)
        Me.lblUrl.Name = "lblUrl"
        Me.lblUrl.Size = New System.Drawing.Size(20, 13)
        Me.lblUrl.TabIndex = 16
        Me.lblUrl.Text = "Url"
        '
        'txtPassword
        '
        Me.txtPassword.Location = New System.Drawing.Point(86, 71)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.ReadOnly = True
        Me.txtPassword.Size = New System.Drawing.Size(145, 20)
        Me.txtPassword.TabIndex = 17
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.UltraGroupBox1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.UltraGroupBox2)
        Me.SplitContainer1.Size = New System.Drawing.Size(855, 275)
        Me.SplitContainer1.SplitterDistance = 480
        Me.SplitContainer1.TabIndex = 1
        '
        'ucQualifikation
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "ucQualifikation"
        Me.Size = New System.Drawing.Size(855, 275)
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.UltraGroupBox1.PerformLayout()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox2.ResumeLayout(False)
        Me.UltraGroupBox2.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents lbDescription As Label
    Friend WithEvents txtDescription As TextBox
    Friend WithEvents lbFinalDate As Label
    Friend WithEvents txtFinalDate As TextBox
    Friend WithEvents lbSamplesDate As Label
    Friend WithEvents txtSamplesDate As TextBox
    Friend WithEvents lbResultDate As Label
    Friend WithEvents txtResultDate As TextBox
    Friend WithEvents lbSchedule As Label
    Friend WithEvents txtSchedule As TextBox
    Friend WithEvents UltraGroupBox2 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents txtUrl As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents txtUserName As TextBox
    Friend WithEvents lbUsername As Label
    Friend WithEvents lblUrl As Label
    Friend WithEvents txtPassword As TextBox
    Friend WithEvents SplitContainer1 As SplitContainer
End Class
End Namespace
