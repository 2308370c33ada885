<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PracticeReadinessStepResults
    Inherits RendaVia.ToolStepControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblHelpLink = New DevExpress.XtraEditors.LabelControl()
        Me.lblInstruction = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.devGrid = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumnSectionTopicID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnSection = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemMemoEditSection = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit()
        Me.GridColumnTopic = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemMemoEditTopic = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit()
        Me.GridColumnFormattedScore = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemMemoEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit()
        Me.GridColumnGuidanceAndLinks = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemRichTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemRichTextEdit()
        Me.GridFindControl1 = New RendaVia.GridFindControl()
        Me.devButtonDelete = New DevExpress.XtraEditors.SimpleButton()
        Me.ScrollableControl.SuspendLayout()
        CType(Me.devGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMemoEditSection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMemoEditTopic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMemoEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemRichTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ScrollableControl
        '
        Me.ScrollableControl.Appearance.BackColor = System.Drawing.Color.DarkGray
        Me.ScrollableControl.Appearance.Options.UseBackColor = True
        Me.ScrollableControl.Controls.Add(Me.devButtonDelete)
        Me.ScrollableControl.Controls.Add(Me.GridFindControl1)
        Me.ScrollableControl.Controls.Add(Me.devGrid)
        Me.ScrollableControl.Controls.Add(Me.lblHelpLink)
        Me.ScrollableControl.Controls.Add(Me.lblInstruction)
        Me.ScrollableControl.Controls.Add(Me.LabelControl3)
        Me.ScrollableControl.Size = New System.Drawing.Size(782, 554)
        '
        'lblHelpLink
        '
        Me.lblHelpLink.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblHelpLink.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHelpLink.Appearance.ForeColor = System.Drawing.Color.FromArgb(0, 114, 198)
        Me.lblHelpLink.Appearance.Image = My.Resources.help20_blue
        Me.lblHelpLink.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblHelpLink.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.lblHelpLink.Location = New System.Drawing.Point(701, 27)
        Me.lblHelpLink.Margin = New System.Windows.Forms.Padding(0)
        Me.lblHelpLink.MaximumSize = New System.Drawing.Size(350, 46)
        Me.lblHelpLink.Name = "lblHelpLink"
        Me.lblHelpLink.Size = New System.Drawing.Size(57, 24)
        Me.lblHelpLink.TabIndex = 87
        Me.lblHelpLink.Tag = "AUTO_STEPHELP"
        Me.lblHelpLink.Text = "&Help"
        Me.lblHelpLink.ToolTip = "Click for help"
        '
        'lblInstruction
        '
        Me.lblInstruction.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblInstruction.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInstruction.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblInstruction.Location = New System.Drawing.Point(19, 50)
        Me.lblInstruction.Name = "lblInstruction"
        Me.lblInstruction.Size = New System.Drawing.Size(745, 20)
        Me.lblInstruction.TabIndex = 86
        Me.lblInstruction.Tag = "AUTO_STEPINSTRUCTION"
        Me.lblInstruction.Text = "Your practice readiness results are displayed below."
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Segoe UI", 13.8!)
        Me.LabelControl3.Appearance.ForeColor = System.Drawing.Color.FromArgb(0, 114, 198)
        Me.LabelControl3.Location = New System.Drawing.Point(19, 20)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(119, 31)
        Me.LabelControl3.TabIndex = 85
        Me.LabelControl3.Tag = "AUTO_PAGETITLE"
        Me.LabelControl3.Text = "Instructions"
        '
        'devGrid
        '
        Me.devGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.devGrid.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.devGrid.Location = New System.Drawing.Point(19, 168)
        Me.devGrid.LookAndFeel.SkinName = "Office 2013"
        Me.devGrid.MainView = Me.GridView1
        Me.devGrid.Name = "devGrid"
        Me.devGrid.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemMemoEditSection, Me.RepositoryItemMemoEditTopic, Me.RepositoryItemMemoEdit1, Me.RepositoryItemRichTextEdit1})
        Me.devGrid.Size = New System.Drawing.Size(746, 322)
        Me.devGrid.TabIndex = 98
        Me.devGrid.Tag = "AUTO_GRID"
        Me.devGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumnSectionTopicID, Me.GridColumnSection, Me.GridColumnTopic, Me.GridColumnFormattedScore, Me.GridColumnGuidanceAndLinks})
        Me.GridView1.GridControl = Me.devGrid
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsView.RowAutoHeight = True
        Me.GridView1.OptionsView.ShowViewCaption = True
        Me.GridView1.ViewCaption = " "
        '
        'GridColumnSectionTopicID
        '
        Me.GridColumnSectionTopicID.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumnSectionTopicID.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.GridColumnSectionTopicID.Caption = "SectionTopicID"
        Me.GridColumnSectionTopicID.FieldName = "SectionTopicID"
        Me.GridColumnSectionTopicID.Name = "GridColumnSectionTopicID"
        '
        'GridColumnSection
        '
        Me.GridColumnSection.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumnSection.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.GridColumnSection.Caption = "Section"
        Me.GridColumnSection.ColumnEdit = Me.RepositoryItemMemoEditSection
        Me.GridColumnSection.FieldName = "Section"
        Me.GridColumnSection.Name = "GridColumnSection"
        Me.GridColumnSection.Tag = "AUTO_READONLYCOLUMN"
        Me.GridColumnSection.Visible = True
        Me.GridColumnSection.VisibleIndex = 0
        Me.GridColumnSection.Width = 128
        '
        'RepositoryItemMemoEditSection
        '
        Me.RepositoryItemMemoEditSection.Name = "RepositoryItemMemoEditSection"
        '
        'GridColumnTopic
        '
        Me.GridColumnTopic.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumnTopic.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.GridColumnTopic.Caption = "Topic"
        Me.GridColumnTopic.ColumnEdit = Me.RepositoryItemMemoEditTopic
        Me.GridColumnTopic.FieldName = "Topic"
        Me.GridColumnTopic.Name = "GridColumnTopic"
        Me.GridColumnTopic.Tag = "AUTO_READONLYCOLUMN"
        Me.GridColumnTopic.Visible = True
        Me.GridColumnTopic.VisibleIndex = 1
        Me.GridColumnTopic.Width = 142
        '
        'RepositoryItemMemoEditTopic
        '
        Me.RepositoryItemMemoEditTopic.Name = "RepositoryItemMemoEditTopic"
        '
        'GridColumnFormattedScore
        '
        Me.GridColumnFormattedScore.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumnFormattedScore.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumnFormattedScore.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.GridColumnFormattedScore.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GridColumnFormattedScore.Caption = "Score"
        Me.GridColumnFormattedScore.ColumnEdit = Me.RepositoryItemMemoEdit1
        Me.GridColumnFormattedScore.FieldName = "FormattedScore"
        Me.GridColumnFormattedScore.Name = "GridColumnFormattedScore"
        Me.GridColumnFormattedScore.Tag = "AUTO_READONLYCOLUMN"
        Me.GridColumnFormattedScore.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        Me.GridColumnFormattedScore.Visible = True
        Me.GridColumnFormattedScore.VisibleIndex = 2
        Me.GridColumnFormattedScore.Width = 83
        '
        'RepositoryItemMemoEdit1
        '
        Me.RepositoryItemMemoEdit1.Name = "RepositoryItemMemoEdit1"
        '
        'GridColumnGuidanceAndLinks
        '
        Me.GridColumnGuidanceAndLinks.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumnGuidanceAndLinks.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.GridColumnGuidanceAndLinks.Caption = "Guidance"
        Me.GridColumnGuidanceAndLinks.ColumnEdit = Me.RepositoryItemRichTextEdit1
        Me.GridColumnGuidanceAndLinks.FieldName = "GuidanceAndLinks"
        Me.GridColumnGuidanceAndLinks.Name = "GridColumnGuidanceAndLinks"
        Me.GridColumnGuidanceAndLinks.OptionsColumn.ReadOnly = True
        Me.GridColumnGuidanceAndLinks.Tag = ""
        Me.GridColumnGuidanceAndLinks.UnboundType = DevExpress.Data.UnboundColumnType.[Object]
        Me.GridColumnGuidanceAndLinks.Visible = True
        Me.GridColumnGuidanceAndLinks.VisibleIndex = 3
        Me.GridColumnGuidanceAndLinks.Width = 365
        '
        'RepositoryItemRichTextEdit1
        '
        Me.RepositoryItemRichTextEdit1.AllowHtmlDraw = DevExpress.Utils.DefaultBoolean.[False]
        Me.RepositoryItemRichTextEdit1.DocumentFormat = DevExpress.XtraRichEdit.DocumentFormat.Html
        Me.RepositoryItemRichTextEdit1.Name = "RepositoryItemRichTextEdit1"
        Me.RepositoryItemRichTextEdit1.OptionsVerticalScrollbar.Visibility = DevExpress.XtraRichEdit.RichEditScrollbarVisibility.Hidden
        Me.RepositoryItemRichTextEdit1.ShowCaretInReadOnly = False
        '
        'GridFindControl1
        '
        Me.GridFindControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridFindControl1.FilterText = ""
        Me.GridFindControl1.GridView = Me.GridView1
        Me.GridFindControl1.LayoutView = Nothing
        Me.GridFindControl1.Location = New System.Drawing.Point(19, 493)
        Me.GridFindControl1.Margin = New System.Windows.Forms.Padding(4)
        Me.GridFindControl1.Name = "GridFindControl1"
        Me.GridFindControl1.RowCountPluralLabel = "topics"
        Me.GridFindControl1.RowCountSingleLabel = "topic"
        Me.GridFindControl1.Size = New System.Drawing.Size(746, 33)
        Me.GridFindControl1.TabIndex = 99
        Me.GridFindControl1.TabStop = False
        Me.GridFindControl1.Tag = "AUTO_GRIDFIND"
        '
        'devButtonDelete
        '
        Me.devButtonDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.devButtonDelete.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.devButtonDelete.Appearance.Options.UseFont = True
        Me.devButtonDelete.Location = New System.Drawing.Point(621, 131)
        Me.devButtonDelete.LookAndFeel.SkinName = "Office 2013"
        Me.devButtonDelete.LookAndFeel.UseDefaultLookAndFeel = False
        Me.devButtonDelete.Name = "devButtonDelete"
        Me.devButtonDelete.Size = New System.Drawing.Size(144, 31)
        Me.devButtonDelete.TabIndex = 100
        Me.devButtonDelete.Text = "Reset Tool"
        '
        'PracticeReadinessStepResults
        '
        Me.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Appearance.Options.UseBackColor = True
        Me.Name = "PracticeReadinessStepResults"
        Me.Size = New System.Drawing.Size(782, 554)
        Me.ScrollableControl.ResumeLayout(False)
        Me.ScrollableControl.PerformLayout()
        CType(Me.devGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemMemoEditSection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemMemoEditTopic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemMemoEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemRichTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblHelpLink As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblInstruction As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents devGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumnSectionTopicID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnSection As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnTopic As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnGuidanceAndLinks As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnFormattedScore As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemMemoEditSection As DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
    Friend WithEvents RepositoryItemMemoEditTopic As DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
    Friend WithEvents GridFindControl1 As RendaVia.GridFindControl
    Friend WithEvents RepositoryItemMemoEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
    Friend WithEvents devButtonDelete As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents RepositoryItemRichTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemRichTextEdit

End Class
