<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class VendorSelectionStepCharterAndScope1
    Inherits RendaVia.ToolStepControl

    'Control overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Control Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Component Designer
    'It can be modified using the Component Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(VendorSelectionStepCharterAndScope1))
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.devMemoPurpose = New DevExpress.XtraEditors.MemoEdit()
        Me.devLinkInsertPurpose = New DevExpress.XtraEditors.HyperLinkEdit()
        Me.devLinkInsertObjective = New DevExpress.XtraEditors.HyperLinkEdit()
        Me.devMemoObjective = New DevExpress.XtraEditors.MemoEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.devLinkInsertDescription = New DevExpress.XtraEditors.HyperLinkEdit()
        Me.devMemoDescription = New DevExpress.XtraEditors.MemoEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.devLabelPageTitle = New DevExpress.XtraEditors.LabelControl()
        Me.lblInstruction = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl()
        Me.ScrollableControl.SuspendLayout()
        CType(Me.devMemoPurpose.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devLinkInsertPurpose.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devLinkInsertObjective.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devMemoObjective.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devLinkInsertDescription.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devMemoDescription.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ScrollableControl
        '
        Me.ScrollableControl.Appearance.BackColor = System.Drawing.Color.DarkGray
        Me.ScrollableControl.Appearance.Options.UseBackColor = True
        Me.ScrollableControl.Controls.Add(Me.LabelControl16)
        Me.ScrollableControl.Controls.Add(Me.devLabelPageTitle)
        Me.ScrollableControl.Controls.Add(Me.lblInstruction)
        Me.ScrollableControl.Controls.Add(Me.LabelControl6)
        Me.ScrollableControl.Controls.Add(Me.devLinkInsertDescription)
        Me.ScrollableControl.Controls.Add(Me.devMemoDescription)
        Me.ScrollableControl.Controls.Add(Me.LabelControl5)
        Me.ScrollableControl.Controls.Add(Me.devLinkInsertObjective)
        Me.ScrollableControl.Controls.Add(Me.devMemoObjective)
        Me.ScrollableControl.Controls.Add(Me.LabelControl4)
        Me.ScrollableControl.Controls.Add(Me.devLinkInsertPurpose)
        Me.ScrollableControl.Controls.Add(Me.devMemoPurpose)
        Me.ScrollableControl.Controls.Add(Me.LabelControl3)
        Me.ScrollableControl.Controls.Add(Me.LabelControl2)
        Me.ScrollableControl.Controls.Add(Me.LabelControl7)
        Me.ScrollableControl.Controls.Add(Me.LabelControl1)
        Me.ScrollableControl.FireScrollEventOnMouseWheel = True
        Me.ScrollableControl.Size = New System.Drawing.Size(782, 947)
        '
        'LabelControl1
        '
        Me.LabelControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl1.Location = New System.Drawing.Point(19, 169)
        Me.LabelControl1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(735, 63)
        Me.LabelControl1.TabIndex = 1
        Me.LabelControl1.Text = resources.GetString("LabelControl1.Text")
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("Segoe UI", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl7.Appearance.ForeColor = System.Drawing.Color.LightSlateGray
        Me.LabelControl7.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl7.LineLocation = DevExpress.XtraEditors.LineLocation.Bottom
        Me.LabelControl7.Location = New System.Drawing.Point(19, 134)
        Me.LabelControl7.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(160, 31)
        Me.LabelControl7.TabIndex = 1
        Me.LabelControl7.Tag = "AUTO_GROUPTITLE"
        Me.LabelControl7.Text = "Project Purpose"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Segoe UI", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.ForeColor = System.Drawing.Color.LightSlateGray
        Me.LabelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl2.LineLocation = DevExpress.XtraEditors.LineLocation.Bottom
        Me.LabelControl2.Location = New System.Drawing.Point(19, 414)
        Me.LabelControl2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(174, 31)
        Me.LabelControl2.TabIndex = 5
        Me.LabelControl2.Tag = "AUTO_GROUPTITLE"
        Me.LabelControl2.Text = "Project Objective"
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Segoe UI", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Appearance.ForeColor = System.Drawing.Color.LightSlateGray
        Me.LabelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl3.LineLocation = DevExpress.XtraEditors.LineLocation.Bottom
        Me.LabelControl3.Location = New System.Drawing.Point(19, 652)
        Me.LabelControl3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(194, 31)
        Me.LabelControl3.TabIndex = 9
        Me.LabelControl3.Tag = "AUTO_GROUPTITLE"
        Me.LabelControl3.Text = "Project Description"
        '
        'devMemoPurpose
        '
        Me.devMemoPurpose.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.devMemoPurpose.Location = New System.Drawing.Point(19, 241)
        Me.devMemoPurpose.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devMemoPurpose.Name = "devMemoPurpose"
        Me.devMemoPurpose.Properties.AcceptsTab = True
        Me.devMemoPurpose.Size = New System.Drawing.Size(735, 130)
        Me.devMemoPurpose.TabIndex = 2
        Me.devMemoPurpose.Tag = "AUTO_DATAENTRY"
        Me.devMemoPurpose.UseOptimizedRendering = True
        '
        'devLinkInsertPurpose
        '
        Me.devLinkInsertPurpose.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.devLinkInsertPurpose.EditValue = "Insert sample text"
        Me.devLinkInsertPurpose.Location = New System.Drawing.Point(631, 141)
        Me.devLinkInsertPurpose.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devLinkInsertPurpose.Name = "devLinkInsertPurpose"
        Me.devLinkInsertPurpose.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.devLinkInsertPurpose.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.devLinkInsertPurpose.Properties.Appearance.Options.UseBackColor = True
        Me.devLinkInsertPurpose.Properties.Appearance.Options.UseFont = True
        Me.devLinkInsertPurpose.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.devLinkInsertPurpose.Size = New System.Drawing.Size(123, 24)
        Me.devLinkInsertPurpose.TabIndex = 0
        '
        'devLinkInsertObjective
        '
        Me.devLinkInsertObjective.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.devLinkInsertObjective.EditValue = "Insert sample text"
        Me.devLinkInsertObjective.Location = New System.Drawing.Point(622, 421)
        Me.devLinkInsertObjective.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devLinkInsertObjective.Name = "devLinkInsertObjective"
        Me.devLinkInsertObjective.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.devLinkInsertObjective.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.devLinkInsertObjective.Properties.Appearance.Options.UseBackColor = True
        Me.devLinkInsertObjective.Properties.Appearance.Options.UseFont = True
        Me.devLinkInsertObjective.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.devLinkInsertObjective.Size = New System.Drawing.Size(132, 24)
        Me.devLinkInsertObjective.TabIndex = 3
        '
        'devMemoObjective
        '
        Me.devMemoObjective.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.devMemoObjective.Location = New System.Drawing.Point(19, 479)
        Me.devMemoObjective.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devMemoObjective.Name = "devMemoObjective"
        Me.devMemoObjective.Properties.AcceptsTab = True
        Me.devMemoObjective.Size = New System.Drawing.Size(735, 130)
        Me.devMemoObjective.TabIndex = 5
        Me.devMemoObjective.Tag = "AUTO_DATAENTRY"
        Me.devMemoObjective.UseOptimizedRendering = True
        '
        'LabelControl4
        '
        Me.LabelControl4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl4.Location = New System.Drawing.Point(19, 449)
        Me.LabelControl4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(735, 21)
        Me.LabelControl4.TabIndex = 4
        Me.LabelControl4.Text = "How will you know the project is successful?  What will your criteria be?"
        '
        'devLinkInsertDescription
        '
        Me.devLinkInsertDescription.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.devLinkInsertDescription.EditValue = "Insert sample text"
        Me.devLinkInsertDescription.Location = New System.Drawing.Point(622, 659)
        Me.devLinkInsertDescription.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devLinkInsertDescription.Name = "devLinkInsertDescription"
        Me.devLinkInsertDescription.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.devLinkInsertDescription.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.devLinkInsertDescription.Properties.Appearance.Options.UseBackColor = True
        Me.devLinkInsertDescription.Properties.Appearance.Options.UseFont = True
        Me.devLinkInsertDescription.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.devLinkInsertDescription.Size = New System.Drawing.Size(132, 24)
        Me.devLinkInsertDescription.TabIndex = 6
        '
        'devMemoDescription
        '
        Me.devMemoDescription.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.devMemoDescription.Location = New System.Drawing.Point(19, 717)
        Me.devMemoDescription.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devMemoDescription.Name = "devMemoDescription"
        Me.devMemoDescription.Properties.AcceptsTab = True
        Me.devMemoDescription.Size = New System.Drawing.Size(735, 178)
        Me.devMemoDescription.TabIndex = 8
        Me.devMemoDescription.Tag = "AUTO_DATAENTRY"
        Me.devMemoDescription.UseOptimizedRendering = True
        '
        'LabelControl5
        '
        Me.LabelControl5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl5.Location = New System.Drawing.Point(19, 687)
        Me.LabelControl5.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(735, 21)
        Me.LabelControl5.TabIndex = 7
        Me.LabelControl5.Text = "What will and will not be included in the project; consider functionalities, modu" & _
    "les, deliverables, etc."
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(32, 789)
        Me.LabelControl6.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(0, 16)
        Me.LabelControl6.TabIndex = 13
        '
        'devLabelPageTitle
        '
        Me.devLabelPageTitle.Appearance.Font = New System.Drawing.Font("Segoe UI", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.devLabelPageTitle.Appearance.ForeColor = System.Drawing.Color.LightSlateGray
        Me.devLabelPageTitle.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.devLabelPageTitle.LineLocation = DevExpress.XtraEditors.LineLocation.Bottom
        Me.devLabelPageTitle.Location = New System.Drawing.Point(19, 30)
        Me.devLabelPageTitle.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devLabelPageTitle.Name = "devLabelPageTitle"
        Me.devLabelPageTitle.Size = New System.Drawing.Size(101, 31)
        Me.devLabelPageTitle.TabIndex = 42
        Me.devLabelPageTitle.Tag = "AUTO_PAGETITLE"
        Me.devLabelPageTitle.Text = "Page Title"
        '
        'lblInstruction
        '
        Me.lblInstruction.AllowHtmlString = True
        Me.lblInstruction.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblInstruction.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInstruction.Appearance.ForeColor = System.Drawing.Color.Black
        Me.lblInstruction.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblInstruction.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblInstruction.Location = New System.Drawing.Point(19, 66)
        Me.lblInstruction.MinimumSize = New System.Drawing.Size(600, 37)
        Me.lblInstruction.Name = "lblInstruction"
        Me.lblInstruction.Size = New System.Drawing.Size(749, 37)
        Me.lblInstruction.TabIndex = 41
        Me.lblInstruction.Tag = "AUTO_STEPINSTRUCTION"
        Me.lblInstruction.Text = "<Step instruction text read from db>"
        '
        'LabelControl16
        '
        Me.LabelControl16.Location = New System.Drawing.Point(19, 931)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(12, 16)
        Me.LabelControl16.TabIndex = 182
        Me.LabelControl16.Text = "   "
        '
        'VendorSelectionStepCharterAndScope1
        '
        Me.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Appearance.Options.UseBackColor = True
        Me.Name = "VendorSelectionStepCharterAndScope1"
        Me.Size = New System.Drawing.Size(782, 947)
        Me.ScrollableControl.ResumeLayout(False)
        Me.ScrollableControl.PerformLayout()
        CType(Me.devMemoPurpose.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devLinkInsertPurpose.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devLinkInsertObjective.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devMemoObjective.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devLinkInsertDescription.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devMemoDescription.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents devMemoPurpose As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents devLinkInsertPurpose As DevExpress.XtraEditors.HyperLinkEdit
    Friend WithEvents devLinkInsertDescription As DevExpress.XtraEditors.HyperLinkEdit
    Friend WithEvents devMemoDescription As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents devLinkInsertObjective As DevExpress.XtraEditors.HyperLinkEdit
    Friend WithEvents devMemoObjective As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents devLabelPageTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblInstruction As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl16 As DevExpress.XtraEditors.LabelControl

End Class
