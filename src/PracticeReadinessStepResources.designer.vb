<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PracticeReadinessStepResources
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblInstruction = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.devGrid = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumnResourceID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnSection = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnTopic = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnSpacer = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnLinkTitle = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemMemoEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit()
        Me.GridColumnLinkURL = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemHyperLinkEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit()
        Me.GridFindControl1 = New RendaVia.GridFindControl()
        Me.devButtonExpand = New DevExpress.XtraEditors.SimpleButton()
        Me.devButtonCollapse = New DevExpress.XtraEditors.SimpleButton()
        Me.ScrollableControl.SuspendLayout()
        CType(Me.devGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMemoEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemHyperLinkEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ScrollableControl
        '
        Me.ScrollableControl.Appearance.BackColor = System.Drawing.Color.DarkGray
        Me.ScrollableControl.Appearance.Options.UseBackColor = True
        Me.ScrollableControl.Controls.Add(Me.devButtonExpand)
        Me.ScrollableControl.Controls.Add(Me.devButtonCollapse)
        Me.ScrollableControl.Controls.Add(Me.GridFindControl1)
        Me.ScrollableControl.Controls.Add(Me.lblInstruction)
        Me.ScrollableControl.Controls.Add(Me.LabelControl3)
        Me.ScrollableControl.Controls.Add(Me.devGrid)
        Me.ScrollableControl.Size = New System.Drawing.Size(782, 554)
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
        Me.lblInstruction.TabIndex = 90
        Me.lblInstruction.Tag = "AUTO_STEPINSTRUCTION"
        Me.lblInstruction.Text = "Below are links to additional resources."
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Segoe UI", 13.8!)
        Me.LabelControl3.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(114, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.LabelControl3.Location = New System.Drawing.Point(19, 20)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(119, 31)
        Me.LabelControl3.TabIndex = 89
        Me.LabelControl3.Tag = "AUTO_PAGETITLE"
        Me.LabelControl3.Text = "Instructions"
        '
        'devGrid
        '
        Me.devGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.devGrid.BackgroundImage = My.Resources.Resources.toolProviderIncentiveHeaderStandAlone
        Me.devGrid.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.devGrid.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.devGrid.Location = New System.Drawing.Point(19, 139)
        Me.devGrid.LookAndFeel.SkinName = "Office 2013"
        Me.devGrid.MainView = Me.GridView1
        Me.devGrid.Name = "devGrid"
        Me.devGrid.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemHyperLinkEdit1, Me.RepositoryItemMemoEdit1})
        Me.devGrid.Size = New System.Drawing.Size(745, 360)
        Me.devGrid.TabIndex = 88
        Me.devGrid.Tag = "AUTO_GRID"
        Me.devGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumnResourceID, Me.GridColumnSection, Me.GridColumnTopic, Me.GridColumnSpacer, Me.GridColumnLinkTitle, Me.GridColumnLinkURL})
        Me.GridView1.GridControl = Me.devGrid
        Me.GridView1.GroupCount = 2
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsView.RowAutoHeight = True
        Me.GridView1.OptionsView.ShowViewCaption = True
        Me.GridView1.RowHeight = 30
        Me.GridView1.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumnSection, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumnTopic, DevExpress.Data.ColumnSortOrder.Ascending)})
        Me.GridView1.ViewCaption = " "
        '
        'GridColumnResourceID
        '
        Me.GridColumnResourceID.Caption = "ResourceID"
        Me.GridColumnResourceID.FieldName = "ResourceID"
        Me.GridColumnResourceID.Name = "GridColumnResourceID"
        '
        'GridColumnSection
        '
        Me.GridColumnSection.Caption = "Section"
        Me.GridColumnSection.FieldName = "Section"
        Me.GridColumnSection.Name = "GridColumnSection"
        '
        'GridColumnTopic
        '
        Me.GridColumnTopic.Caption = "Topic"
        Me.GridColumnTopic.FieldName = "Topic"
        Me.GridColumnTopic.Name = "GridColumnTopic"
        Me.GridColumnTopic.Visible = True
        Me.GridColumnTopic.VisibleIndex = 3
        '
        'GridColumnSpacer
        '
        Me.GridColumnSpacer.Caption = " "
        Me.GridColumnSpacer.Name = "GridColumnSpacer"
        Me.GridColumnSpacer.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridColumnSpacer.OptionsFilter.AllowFilter = False
        Me.GridColumnSpacer.Tag = "AUTO_READONLYCOLUMN"
        Me.GridColumnSpacer.Visible = True
        Me.GridColumnSpacer.VisibleIndex = 0
        Me.GridColumnSpacer.Width = 42
        '
        'GridColumnLinkTitle
        '
        Me.GridColumnLinkTitle.Caption = "Title"
        Me.GridColumnLinkTitle.ColumnEdit = Me.RepositoryItemMemoEdit1
        Me.GridColumnLinkTitle.FieldName = "LinkTitle"
        Me.GridColumnLinkTitle.Name = "GridColumnLinkTitle"
        Me.GridColumnLinkTitle.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridColumnLinkTitle.OptionsFilter.AllowFilter = False
        Me.GridColumnLinkTitle.Tag = "AUTO_READONLYCOLUMN"
        Me.GridColumnLinkTitle.Visible = True
        Me.GridColumnLinkTitle.VisibleIndex = 1
        Me.GridColumnLinkTitle.Width = 284
        '
        'RepositoryItemMemoEdit1
        '
        Me.RepositoryItemMemoEdit1.Name = "RepositoryItemMemoEdit1"
        '
        'GridColumnLinkURL
        '
        Me.GridColumnLinkURL.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumnLinkURL.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.GridColumnLinkURL.Caption = "Web Address"
        Me.GridColumnLinkURL.ColumnEdit = Me.RepositoryItemHyperLinkEdit1
        Me.GridColumnLinkURL.FieldName = "LinkURL"
        Me.GridColumnLinkURL.Name = "GridColumnLinkURL"
        Me.GridColumnLinkURL.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridColumnLinkURL.OptionsColumn.AllowMove = False
        Me.GridColumnLinkURL.OptionsFilter.AllowFilter = False
        Me.GridColumnLinkURL.Tag = ""
        Me.GridColumnLinkURL.Visible = True
        Me.GridColumnLinkURL.VisibleIndex = 2
        Me.GridColumnLinkURL.Width = 979
        '
        'RepositoryItemHyperLinkEdit1
        '
        Me.RepositoryItemHyperLinkEdit1.Name = "RepositoryItemHyperLinkEdit1"
        Me.RepositoryItemHyperLinkEdit1.SingleClick = True
        Me.RepositoryItemHyperLinkEdit1.StartLinkOnClickingEmptySpace = False
        '
        'GridFindControl1
        '
        Me.GridFindControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridFindControl1.FilterText = ""
        Me.GridFindControl1.GridView = Me.GridView1
        Me.GridFindControl1.LayoutView = Nothing
        Me.GridFindControl1.Location = New System.Drawing.Point(18, 499)
        Me.GridFindControl1.Margin = New System.Windows.Forms.Padding(4)
        Me.GridFindControl1.Name = "GridFindControl1"
        Me.GridFindControl1.RowCountPluralLabel = "resources"
        Me.GridFindControl1.RowCountSingleLabel = "resource"
        Me.GridFindControl1.Size = New System.Drawing.Size(746, 33)
        Me.GridFindControl1.TabIndex = 91
        Me.GridFindControl1.TabStop = False
        Me.GridFindControl1.Tag = "AUTO_GRIDFIND"
        '
        'devButtonExpand
        '
        Me.devButtonExpand.Appearance.Font = New System.Drawing.Font("Segoe UI", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.devButtonExpand.Appearance.Options.UseFont = True
        Me.devButtonExpand.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.devButtonExpand.Location = New System.Drawing.Point(53, 140)
        Me.devButtonExpand.Name = "devButtonExpand"
        Me.devButtonExpand.Size = New System.Drawing.Size(28, 26)
        Me.devButtonExpand.TabIndex = 93
        Me.devButtonExpand.Text = "+"
        Me.devButtonExpand.ToolTip = "Expand groupings"
        '
        'devButtonCollapse
        '
        Me.devButtonCollapse.Appearance.Font = New System.Drawing.Font("Segoe UI", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.devButtonCollapse.Appearance.Options.UseFont = True
        Me.devButtonCollapse.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.devButtonCollapse.Location = New System.Drawing.Point(20, 140)
        Me.devButtonCollapse.Name = "devButtonCollapse"
        Me.devButtonCollapse.Size = New System.Drawing.Size(28, 26)
        Me.devButtonCollapse.TabIndex = 92
        Me.devButtonCollapse.Text = "-"
        Me.devButtonCollapse.ToolTip = "Collapse groupings"
        '
        'PracticeReadinessStepResources
        '
        Me.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Appearance.Options.UseBackColor = True
        Me.Name = "PracticeReadinessStepResources"
        Me.Size = New System.Drawing.Size(782, 554)
        Me.ScrollableControl.ResumeLayout(False)
        Me.ScrollableControl.PerformLayout()
        CType(Me.devGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemMemoEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemHyperLinkEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblInstruction As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents devGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumnResourceID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnSection As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnLinkURL As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnTopic As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemHyperLinkEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit
    Friend WithEvents GridColumnSpacer As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemMemoEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
    Friend WithEvents GridFindControl1 As RendaVia.GridFindControl
    Friend WithEvents devButtonExpand As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents devButtonCollapse As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridColumnLinkTitle As DevExpress.XtraGrid.Columns.GridColumn
End Class
