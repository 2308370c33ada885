<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class VendorSelectionStepCharterAndScope2
    Inherits RendaVia.ToolStepControl

    'NOTE: The following procedure is required by the component designer
    'It can be modified using the component designer.  Do not modify it
    'using the code editor.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the component designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the component designer
    'It can be modified using the component designer.  Do not modify it
    'using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.devMemoConstraints = New DevExpress.XtraEditors.MemoEdit()
        Me.devLinkInsertConstaints = New DevExpress.XtraEditors.HyperLinkEdit()
        Me.devLinkInsertBudget = New DevExpress.XtraEditors.HyperLinkEdit()
        Me.devMemoBudget = New DevExpress.XtraEditors.MemoEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.devLinkInsertCompletionDate = New DevExpress.XtraEditors.HyperLinkEdit()
        Me.devMemoCompletionDate = New DevExpress.XtraEditors.MemoEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.devMemoDecisionMaker = New DevExpress.XtraEditors.MemoEdit()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.devLabelPageTitle = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl()
        Me.ScrollableControl.SuspendLayout()
        CType(Me.devMemoConstraints.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devLinkInsertConstaints.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devLinkInsertBudget.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devMemoBudget.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devLinkInsertCompletionDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devMemoCompletionDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devMemoDecisionMaker.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ScrollableControl
        '
        Me.ScrollableControl.Appearance.BackColor = System.Drawing.Color.DarkGray
        Me.ScrollableControl.Appearance.Options.UseBackColor = True
        Me.ScrollableControl.Controls.Add(Me.LabelControl16)
        Me.ScrollableControl.Controls.Add(Me.devLabelPageTitle)
        Me.ScrollableControl.Controls.Add(Me.LabelControl10)
        Me.ScrollableControl.Controls.Add(Me.devMemoDecisionMaker)
        Me.ScrollableControl.Controls.Add(Me.LabelControl8)
        Me.ScrollableControl.Controls.Add(Me.LabelControl9)
        Me.ScrollableControl.Controls.Add(Me.LabelControl6)
        Me.ScrollableControl.Controls.Add(Me.devLinkInsertCompletionDate)
        Me.ScrollableControl.Controls.Add(Me.devMemoCompletionDate)
        Me.ScrollableControl.Controls.Add(Me.LabelControl5)
        Me.ScrollableControl.Controls.Add(Me.devLinkInsertBudget)
        Me.ScrollableControl.Controls.Add(Me.devMemoBudget)
        Me.ScrollableControl.Controls.Add(Me.LabelControl4)
        Me.ScrollableControl.Controls.Add(Me.devLinkInsertConstaints)
        Me.ScrollableControl.Controls.Add(Me.devMemoConstraints)
        Me.ScrollableControl.Controls.Add(Me.LabelControl3)
        Me.ScrollableControl.Controls.Add(Me.LabelControl2)
        Me.ScrollableControl.Controls.Add(Me.LabelControl7)
        Me.ScrollableControl.Controls.Add(Me.LabelControl1)
        Me.ScrollableControl.FireScrollEventOnMouseWheel = True
        Me.ScrollableControl.Size = New System.Drawing.Size(782, 908)
        '
        'LabelControl1
        '
        Me.LabelControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl1.Location = New System.Drawing.Point(11, 152)
        Me.LabelControl1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(733, 42)
        Me.LabelControl1.TabIndex = 1
        Me.LabelControl1.Text = "What are the key facilitators and constraints for this project?  E.g., leadership " & _
    "support, staff involvement, budget, contractual restrictions."
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("Segoe UI", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl7.Appearance.ForeColor = System.Drawing.Color.LightSlateGray
        Me.LabelControl7.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl7.LineLocation = DevExpress.XtraEditors.LineLocation.Bottom
        Me.LabelControl7.Location = New System.Drawing.Point(11, 117)
        Me.LabelControl7.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(409, 31)
        Me.LabelControl7.TabIndex = 0
        Me.LabelControl7.Tag = "AUTO_GROUPTITLE"
        Me.LabelControl7.Text = "Major Facilitators and Major Constraints"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Segoe UI", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.ForeColor = System.Drawing.Color.LightSlateGray
        Me.LabelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl2.LineLocation = DevExpress.XtraEditors.LineLocation.Bottom
        Me.LabelControl2.Location = New System.Drawing.Point(11, 351)
        Me.LabelControl2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(199, 31)
        Me.LabelControl2.TabIndex = 5
        Me.LabelControl2.Tag = "AUTO_GROUPTITLE"
        Me.LabelControl2.Text = "Budget Information"
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Segoe UI", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Appearance.ForeColor = System.Drawing.Color.LightSlateGray
        Me.LabelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl3.LineLocation = DevExpress.XtraEditors.LineLocation.Bottom
        Me.LabelControl3.Location = New System.Drawing.Point(11, 581)
        Me.LabelControl3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(250, 31)
        Me.LabelControl3.TabIndex = 7
        Me.LabelControl3.Tag = "AUTO_GROUPTITLE"
        Me.LabelControl3.Text = "Project Completion Date"
        '
        'devMemoConstraints
        '
        Me.devMemoConstraints.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.devMemoConstraints.Location = New System.Drawing.Point(11, 203)
        Me.devMemoConstraints.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devMemoConstraints.Name = "devMemoConstraints"
        Me.devMemoConstraints.Properties.AcceptsTab = True
        Me.devMemoConstraints.Size = New System.Drawing.Size(733, 130)
        Me.devMemoConstraints.TabIndex = 2
        Me.devMemoConstraints.Tag = "AUTO_DATAENTRY"
        Me.devMemoConstraints.UseOptimizedRendering = True
        '
        'devLinkInsertConstaints
        '
        Me.devLinkInsertConstaints.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.devLinkInsertConstaints.EditValue = "Insert sample text"
        Me.devLinkInsertConstaints.Location = New System.Drawing.Point(623, 124)
        Me.devLinkInsertConstaints.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devLinkInsertConstaints.Name = "devLinkInsertConstaints"
        Me.devLinkInsertConstaints.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.devLinkInsertConstaints.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.devLinkInsertConstaints.Properties.Appearance.Options.UseBackColor = True
        Me.devLinkInsertConstaints.Properties.Appearance.Options.UseFont = True
        Me.devLinkInsertConstaints.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.devLinkInsertConstaints.Size = New System.Drawing.Size(123, 24)
        Me.devLinkInsertConstaints.TabIndex = 0
        '
        'devLinkInsertBudget
        '
        Me.devLinkInsertBudget.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.devLinkInsertBudget.EditValue = "Insert sample text"
        Me.devLinkInsertBudget.Location = New System.Drawing.Point(613, 358)
        Me.devLinkInsertBudget.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devLinkInsertBudget.Name = "devLinkInsertBudget"
        Me.devLinkInsertBudget.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.devLinkInsertBudget.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.devLinkInsertBudget.Properties.Appearance.Options.UseBackColor = True
        Me.devLinkInsertBudget.Properties.Appearance.Options.UseFont = True
        Me.devLinkInsertBudget.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.devLinkInsertBudget.Size = New System.Drawing.Size(131, 24)
        Me.devLinkInsertBudget.TabIndex = 3
        '
        'devMemoBudget
        '
        Me.devMemoBudget.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.devMemoBudget.Location = New System.Drawing.Point(11, 413)
        Me.devMemoBudget.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devMemoBudget.Name = "devMemoBudget"
        Me.devMemoBudget.Properties.AcceptsTab = True
        Me.devMemoBudget.Size = New System.Drawing.Size(733, 130)
        Me.devMemoBudget.TabIndex = 5
        Me.devMemoBudget.Tag = "AUTO_DATAENTRY"
        Me.devMemoBudget.UseOptimizedRendering = True
        '
        'LabelControl4
        '
        Me.LabelControl4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl4.Location = New System.Drawing.Point(11, 386)
        Me.LabelControl4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(733, 21)
        Me.LabelControl4.TabIndex = 4
        Me.LabelControl4.Text = "Include total project budget, and how the project will be funded."
        '
        'devLinkInsertCompletionDate
        '
        Me.devLinkInsertCompletionDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.devLinkInsertCompletionDate.EditValue = "Insert sample text"
        Me.devLinkInsertCompletionDate.Location = New System.Drawing.Point(619, 588)
        Me.devLinkInsertCompletionDate.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devLinkInsertCompletionDate.Name = "devLinkInsertCompletionDate"
        Me.devLinkInsertCompletionDate.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.devLinkInsertCompletionDate.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.devLinkInsertCompletionDate.Properties.Appearance.Options.UseBackColor = True
        Me.devLinkInsertCompletionDate.Properties.Appearance.Options.UseFont = True
        Me.devLinkInsertCompletionDate.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.devLinkInsertCompletionDate.Size = New System.Drawing.Size(125, 24)
        Me.devLinkInsertCompletionDate.TabIndex = 6
        '
        'devMemoCompletionDate
        '
        Me.devMemoCompletionDate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.devMemoCompletionDate.Location = New System.Drawing.Point(11, 646)
        Me.devMemoCompletionDate.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devMemoCompletionDate.Name = "devMemoCompletionDate"
        Me.devMemoCompletionDate.Properties.AcceptsTab = True
        Me.devMemoCompletionDate.Size = New System.Drawing.Size(733, 65)
        Me.devMemoCompletionDate.TabIndex = 8
        Me.devMemoCompletionDate.Tag = "AUTO_DATAENTRY"
        Me.devMemoCompletionDate.UseOptimizedRendering = True
        '
        'LabelControl5
        '
        Me.LabelControl5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl5.Location = New System.Drawing.Point(11, 616)
        Me.LabelControl5.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(722, 21)
        Me.LabelControl5.TabIndex = 7
        Me.LabelControl5.Text = "Include projected completion date of implementation."
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(32, 794)
        Me.LabelControl6.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(0, 16)
        Me.LabelControl6.TabIndex = 13
        '
        'devMemoDecisionMaker
        '
        Me.devMemoDecisionMaker.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.devMemoDecisionMaker.Location = New System.Drawing.Point(11, 791)
        Me.devMemoDecisionMaker.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devMemoDecisionMaker.Name = "devMemoDecisionMaker"
        Me.devMemoDecisionMaker.Properties.AcceptsTab = True
        Me.devMemoDecisionMaker.Size = New System.Drawing.Size(735, 65)
        Me.devMemoDecisionMaker.TabIndex = 10
        Me.devMemoDecisionMaker.Tag = "AUTO_DATAENTRY"
        Me.devMemoDecisionMaker.UseOptimizedRendering = True
        '
        'LabelControl8
        '
        Me.LabelControl8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl8.Location = New System.Drawing.Point(11, 761)
        Me.LabelControl8.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(722, 21)
        Me.LabelControl8.TabIndex = 9
        Me.LabelControl8.Text = "Include physician champion or implementation team leader."
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.Font = New System.Drawing.Font("Segoe UI", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl9.Appearance.ForeColor = System.Drawing.Color.LightSlateGray
        Me.LabelControl9.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl9.LineLocation = DevExpress.XtraEditors.LineLocation.Bottom
        Me.LabelControl9.Location = New System.Drawing.Point(11, 726)
        Me.LabelControl9.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(241, 31)
        Me.LabelControl9.TabIndex = 11
        Me.LabelControl9.Tag = "AUTO_GROUPTITLE"
        Me.LabelControl9.Text = "Primary Decision Maker"
        '
        'LabelControl10
        '
        Me.LabelControl10.Location = New System.Drawing.Point(93, 846)
        Me.LabelControl10.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(0, 16)
        Me.LabelControl10.TabIndex = 15
        '
        'devLabelPageTitle
        '
        Me.devLabelPageTitle.Appearance.Font = New System.Drawing.Font("Segoe UI", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.devLabelPageTitle.Appearance.ForeColor = System.Drawing.Color.LightSlateGray
        Me.devLabelPageTitle.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.devLabelPageTitle.LineLocation = DevExpress.XtraEditors.LineLocation.Bottom
        Me.devLabelPageTitle.Location = New System.Drawing.Point(11, 19)
        Me.devLabelPageTitle.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devLabelPageTitle.Name = "devLabelPageTitle"
        Me.devLabelPageTitle.Size = New System.Drawing.Size(101, 31)
        Me.devLabelPageTitle.TabIndex = 44
        Me.devLabelPageTitle.Tag = "AUTO_PAGETITLE"
        Me.devLabelPageTitle.Text = "Page Title"
        '
        'LabelControl16
        '
        Me.LabelControl16.Location = New System.Drawing.Point(11, 889)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(12, 16)
        Me.LabelControl16.TabIndex = 182
        Me.LabelControl16.Text = "   "
        '
        'Appearance
        '
        Me.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Appearance.Options.UseBackColor = True
        '
        'VendorSelectionStepCharterAndScope2
        '
        Me.Name = "VendorSelectionStepCharterAndScope2"
        Me.Size = New System.Drawing.Size(782, 908)
        Me.ScrollableControl.ResumeLayout(False)
        Me.ScrollableControl.PerformLayout()
        CType(Me.devMemoConstraints.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devLinkInsertConstaints.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devLinkInsertBudget.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devMemoBudget.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devLinkInsertCompletionDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devMemoCompletionDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devMemoDecisionMaker.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents devMemoConstraints As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents devLinkInsertConstaints As DevExpress.XtraEditors.HyperLinkEdit
    Friend WithEvents devLinkInsertCompletionDate As DevExpress.XtraEditors.HyperLinkEdit
    Friend WithEvents devMemoCompletionDate As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents devLinkInsertBudget As DevExpress.XtraEditors.HyperLinkEdit
    Friend WithEvents devMemoBudget As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents devMemoDecisionMaker As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
	Friend WithEvents devLabelPageTitle As DevExpress.XtraEditors.LabelControl
	Friend WithEvents LabelControl16 As DevExpress.XtraEditors.LabelControl

End Class
