Partial Class ContinuousImprovementStepResultsActionPlanOLD
    Inherits RendaVia.ToolStepControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ContinuousImprovementStepResultsActionPlanOLD))
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl()
        Me.devTabControl = New DevExpress.XtraTab.XtraTabControl()
        Me.devTabPageFinancial = New DevExpress.XtraTab.XtraTabPage()
        Me.devGridFinancial = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gridColumnID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gridColumnType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnLookupCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnHasPopup = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gridColumnGoalMeasure = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemMemoEditQuestion = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit()
        Me.gridColumnPractice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnGoal = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnStepsForImprovement = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemMemoEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit()
        Me.GridColumnHelp = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnRemoveFromActionPlan = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEditSelect = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.GridColumnSpacer = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemHyperLinkEditHelp = New DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit()
        Me.RepositoryItemCheckEditYesNo = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.RepositoryItemLookUpEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.RepositoryItemLookUpEditUnitOfMeasure = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.RepositoryItemCheckEdit9 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.devTabPageOperational = New DevExpress.XtraTab.XtraTabPage()
        Me.devGridOperational = New DevExpress.XtraGrid.GridControl()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemMemoEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn55 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemMemoEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit()
        Me.GridColumn9 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn10 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.GridColumn11 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemHyperLinkEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit()
        Me.RepositoryItemCheckEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.RepositoryItemLookUpEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.RepositoryItemTextEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.RepositoryItemLookUpEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.RepositoryItemCheckEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.devTabPageClinicalPreventive = New DevExpress.XtraTab.XtraTabPage()
        Me.devGridClinicalPreventive = New DevExpress.XtraGrid.GridControl()
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn12 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn13 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn14 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn15 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn16 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemMemoEdit4 = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit()
        Me.GridColumn17 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn18 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn19 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemMemoEdit5 = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit()
        Me.GridColumn20 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn21 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit4 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.GridColumn22 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemHyperLinkEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit()
        Me.RepositoryItemCheckEdit5 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.RepositoryItemLookUpEdit4 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.RepositoryItemTextEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.RepositoryItemLookUpEdit5 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.RepositoryItemCheckEdit6 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.devTabPageClinicalDiseases = New DevExpress.XtraTab.XtraTabPage()
        Me.devGridClinicalDiseases = New DevExpress.XtraGrid.GridControl()
        Me.GridView4 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn23 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn24 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn25 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn26 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn27 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemMemoEdit6 = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit()
        Me.GridColumn28 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn29 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn30 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemMemoEdit7 = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit()
        Me.GridColumn31 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn32 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit7 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.GridColumn33 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemHyperLinkEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit()
        Me.RepositoryItemCheckEdit8 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.RepositoryItemLookUpEdit6 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.RepositoryItemTextEdit4 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.RepositoryItemLookUpEdit7 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.RepositoryItemCheckEdit10 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.devTabPageSatisfaction = New DevExpress.XtraTab.XtraTabPage()
        Me.devGridSatisfaction = New DevExpress.XtraGrid.GridControl()
        Me.GridView5 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn34 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn35 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn36 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn37 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn38 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemMemoEdit8 = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit()
        Me.GridColumn39 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn40 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn41 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemMemoEdit9 = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit()
        Me.GridColumn42 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn43 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit11 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.GridColumn44 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemHyperLinkEdit4 = New DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit()
        Me.RepositoryItemCheckEdit12 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.RepositoryItemLookUpEdit8 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.RepositoryItemTextEdit5 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.RepositoryItemLookUpEdit9 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.RepositoryItemCheckEdit13 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.devGridPrint = New DevExpress.XtraGrid.GridControl()
        Me.GridView6 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn45 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn46 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn47 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn48 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemMemoEdit10 = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit()
        Me.GridColumn49 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn50 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn51 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemMemoEdit11 = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit()
        Me.GridColumn52 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn54 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn53 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemHyperLinkEdit5 = New DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit()
        Me.RepositoryItemCheckEdit15 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.RepositoryItemLookUpEdit10 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.RepositoryItemTextEdit6 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.RepositoryItemCheckEdit14 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.RepositoryItemLookUpEdit11 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.RepositoryItemCheckEdit16 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.devButtonPrevTab = New DevExpress.XtraEditors.SimpleButton()
        Me.devButtonNextTab = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.ScrollableControl.SuspendLayout()
        CType(Me.devTabControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.devTabControl.SuspendLayout()
        Me.devTabPageFinancial.SuspendLayout()
        CType(Me.devGridFinancial, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMemoEditQuestion, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMemoEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEditSelect, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemHyperLinkEditHelp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEditYesNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEditUnitOfMeasure, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.devTabPageOperational.SuspendLayout()
        CType(Me.devGridOperational, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMemoEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMemoEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemHyperLinkEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.devTabPageClinicalPreventive.SuspendLayout()
        CType(Me.devGridClinicalPreventive, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMemoEdit4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMemoEdit5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemHyperLinkEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.devTabPageClinicalDiseases.SuspendLayout()
        CType(Me.devGridClinicalDiseases, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMemoEdit6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMemoEdit7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemHyperLinkEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.devTabPageSatisfaction.SuspendLayout()
        CType(Me.devGridSatisfaction, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMemoEdit8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMemoEdit9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemHyperLinkEdit4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devGridPrint, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMemoEdit10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMemoEdit11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemHyperLinkEdit5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit16, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ScrollableControl
        '
        Me.ScrollableControl.Appearance.BackColor = System.Drawing.Color.DarkGray
        Me.ScrollableControl.Appearance.Options.UseBackColor = True
        Me.ScrollableControl.Controls.Add(Me.LabelControl1)
        Me.ScrollableControl.Controls.Add(Me.devButtonNextTab)
        Me.ScrollableControl.Controls.Add(Me.devButtonPrevTab)
        Me.ScrollableControl.Controls.Add(Me.LabelControl16)
        Me.ScrollableControl.Controls.Add(Me.devTabControl)
        Me.ScrollableControl.Controls.Add(Me.devGridPrint)
        Me.ScrollableControl.FireScrollEventOnMouseWheel = True
        Me.ScrollableControl.Margin = New System.Windows.Forms.Padding(3)
        Me.ScrollableControl.Size = New System.Drawing.Size(782, 685)
        '
        'LabelControl16
        '
        Me.LabelControl16.Appearance.Font = New System.Drawing.Font("Segoe UI", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl16.Appearance.ForeColor = System.Drawing.Color.LightSlateGray
        Me.LabelControl16.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl16.LineLocation = DevExpress.XtraEditors.LineLocation.Bottom
        Me.LabelControl16.Location = New System.Drawing.Point(23, 22)
        Me.LabelControl16.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(381, 31)
        Me.LabelControl16.TabIndex = 0
        Me.LabelControl16.Text = "Continuous Improvement Action Plan"
        '
        'devTabControl
        '
        Me.devTabControl.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.devTabControl.Location = New System.Drawing.Point(23, 279)
        Me.devTabControl.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devTabControl.Name = "devTabControl"
        Me.devTabControl.SelectedTabPage = Me.devTabPageFinancial
        Me.devTabControl.Size = New System.Drawing.Size(741, 389)
        Me.devTabControl.TabIndex = 3
        Me.devTabControl.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.devTabPageFinancial, Me.devTabPageOperational, Me.devTabPageClinicalPreventive, Me.devTabPageClinicalDiseases, Me.devTabPageSatisfaction})
        '
        'devTabPageFinancial
        '
        Me.devTabPageFinancial.Controls.Add(Me.devGridFinancial)
        Me.devTabPageFinancial.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devTabPageFinancial.Name = "devTabPageFinancial"
        Me.devTabPageFinancial.Size = New System.Drawing.Size(735, 358)
        Me.devTabPageFinancial.Text = "Financial"
        '
        'devGridFinancial
        '
        Me.devGridFinancial.Dock = System.Windows.Forms.DockStyle.Fill
        Me.devGridFinancial.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devGridFinancial.Location = New System.Drawing.Point(0, 0)
        Me.devGridFinancial.LookAndFeel.SkinName = "Office 2013"
        Me.devGridFinancial.LookAndFeel.UseDefaultLookAndFeel = False
        Me.devGridFinancial.MainView = Me.GridView1
        Me.devGridFinancial.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devGridFinancial.Name = "devGridFinancial"
        Me.devGridFinancial.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemHyperLinkEditHelp, Me.RepositoryItemCheckEditYesNo, Me.RepositoryItemLookUpEdit1, Me.RepositoryItemTextEdit1, Me.RepositoryItemCheckEditSelect, Me.RepositoryItemMemoEditQuestion, Me.RepositoryItemLookUpEditUnitOfMeasure, Me.RepositoryItemMemoEdit1, Me.RepositoryItemCheckEdit9})
        Me.devGridFinancial.Size = New System.Drawing.Size(735, 358)
        Me.devGridFinancial.TabIndex = 0
        Me.devGridFinancial.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Appearance.Empty.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GridView1.Appearance.Empty.Options.UseBackColor = True
        Me.GridView1.Appearance.FocusedCell.BackColor = System.Drawing.Color.AliceBlue
        Me.GridView1.Appearance.FocusedCell.BorderColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.FocusedCell.Options.UseBackColor = True
        Me.GridView1.Appearance.FocusedCell.Options.UseBorderColor = True
        Me.GridView1.Appearance.FocusedRow.BackColor = System.Drawing.Color.SkyBlue
        Me.GridView1.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GridView1.Appearance.HeaderPanel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GridView1.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.GridView1.Appearance.HorzLine.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.GridView1.Appearance.HorzLine.Options.UseForeColor = True
        Me.GridView1.Appearance.SelectedRow.BackColor = System.Drawing.Color.SkyBlue
        Me.GridView1.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GridView1.AppearancePrint.HeaderPanel.Options.UseTextOptions = True
        Me.GridView1.AppearancePrint.HeaderPanel.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.GridView1.AppearancePrint.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridView1.ColumnPanelRowHeight = 55
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gridColumnID, Me.gridColumnType, Me.GridColumnLookupCode, Me.GridColumnHasPopup, Me.gridColumnGoalMeasure, Me.gridColumnPractice, Me.GridColumnGoal, Me.GridColumnStepsForImprovement, Me.GridColumnHelp, Me.GridColumnRemoveFromActionPlan, Me.GridColumnSpacer})
        Me.GridView1.GridControl = Me.devGridFinancial
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsBehavior.AllowFixedGroups = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsBehavior.AutoExpandAllGroups = True
        Me.GridView1.OptionsCustomization.AllowFilter = False
        Me.GridView1.OptionsCustomization.AllowGroup = False
        Me.GridView1.OptionsMenu.EnableColumnMenu = False
        Me.GridView1.OptionsPrint.PrintHeader = False
        Me.GridView1.OptionsPrint.PrintHorzLines = False
        Me.GridView1.OptionsPrint.PrintVertLines = False
        Me.GridView1.OptionsPrint.UsePrintStyles = False
        Me.GridView1.OptionsView.RowAutoHeight = True
        Me.GridView1.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.OptionsView.ShowIndicator = False
        Me.GridView1.OptionsView.ShowVerticalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.PaintStyleName = "Skin"
        Me.GridView1.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumnSpacer, DevExpress.Data.ColumnSortOrder.Descending)})
        '
        'gridColumnID
        '
        Me.gridColumnID.Caption = "ID"
        Me.gridColumnID.FieldName = "ID"
        Me.gridColumnID.Name = "gridColumnID"
        Me.gridColumnID.OptionsColumn.AllowEdit = False
        Me.gridColumnID.OptionsColumn.AllowFocus = False
        '
        'gridColumnType
        '
        Me.gridColumnType.Caption = "Type"
        Me.gridColumnType.FieldName = "Type"
        Me.gridColumnType.Name = "gridColumnType"
        '
        'GridColumnLookupCode
        '
        Me.GridColumnLookupCode.Caption = "LookupCode"
        Me.GridColumnLookupCode.FieldName = "LookupCode"
        Me.GridColumnLookupCode.Name = "GridColumnLookupCode"
        '
        'GridColumnHasPopup
        '
        Me.GridColumnHasPopup.Caption = "HasPopup"
        Me.GridColumnHasPopup.FieldName = "HasPopup"
        Me.GridColumnHasPopup.Name = "GridColumnHasPopup"
        '
        'gridColumnGoalMeasure
        '
        Me.gridColumnGoalMeasure.AppearanceCell.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gridColumnGoalMeasure.AppearanceCell.Options.UseBackColor = True
        Me.gridColumnGoalMeasure.AppearanceCell.Options.UseTextOptions = True
        Me.gridColumnGoalMeasure.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.gridColumnGoalMeasure.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.gridColumnGoalMeasure.AppearanceHeader.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gridColumnGoalMeasure.AppearanceHeader.Options.UseBackColor = True
        Me.gridColumnGoalMeasure.AppearanceHeader.Options.UseTextOptions = True
        Me.gridColumnGoalMeasure.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gridColumnGoalMeasure.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.None
        Me.gridColumnGoalMeasure.AppearanceHeader.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.gridColumnGoalMeasure.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.gridColumnGoalMeasure.Caption = "Action"
        Me.gridColumnGoalMeasure.ColumnEdit = Me.RepositoryItemMemoEditQuestion
        Me.gridColumnGoalMeasure.FieldName = "Measure"
        Me.gridColumnGoalMeasure.Name = "gridColumnGoalMeasure"
        Me.gridColumnGoalMeasure.OptionsColumn.AllowEdit = False
        Me.gridColumnGoalMeasure.OptionsColumn.AllowFocus = False
        Me.gridColumnGoalMeasure.OptionsColumn.AllowMove = False
        Me.gridColumnGoalMeasure.OptionsColumn.ReadOnly = True
        Me.gridColumnGoalMeasure.OptionsColumn.TabStop = False
        Me.gridColumnGoalMeasure.OptionsFilter.AllowAutoFilter = False
        Me.gridColumnGoalMeasure.OptionsFilter.AllowFilter = False
        Me.gridColumnGoalMeasure.Visible = True
        Me.gridColumnGoalMeasure.VisibleIndex = 0
        Me.gridColumnGoalMeasure.Width = 182
        '
        'RepositoryItemMemoEditQuestion
        '
        Me.RepositoryItemMemoEditQuestion.Name = "RepositoryItemMemoEditQuestion"
        Me.RepositoryItemMemoEditQuestion.ReadOnly = True
        Me.RepositoryItemMemoEditQuestion.ScrollBars = System.Windows.Forms.ScrollBars.None
        '
        'gridColumnPractice
        '
        Me.gridColumnPractice.AppearanceCell.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gridColumnPractice.AppearanceCell.Options.UseBackColor = True
        Me.gridColumnPractice.AppearanceCell.Options.UseTextOptions = True
        Me.gridColumnPractice.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.gridColumnPractice.AppearanceHeader.BackColor = System.Drawing.Color.White
        Me.gridColumnPractice.AppearanceHeader.Options.UseBackColor = True
        Me.gridColumnPractice.AppearanceHeader.Options.UseTextOptions = True
        Me.gridColumnPractice.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gridColumnPractice.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.None
        Me.gridColumnPractice.AppearanceHeader.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.gridColumnPractice.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.gridColumnPractice.Caption = "Practice to Date"
        Me.gridColumnPractice.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gridColumnPractice.FieldName = "Practice"
        Me.gridColumnPractice.Name = "gridColumnPractice"
        Me.gridColumnPractice.OptionsColumn.AllowEdit = False
        Me.gridColumnPractice.OptionsColumn.AllowFocus = False
        Me.gridColumnPractice.OptionsColumn.AllowMove = False
        Me.gridColumnPractice.OptionsColumn.ReadOnly = True
        Me.gridColumnPractice.OptionsFilter.AllowAutoFilter = False
        Me.gridColumnPractice.OptionsFilter.AllowFilter = False
        Me.gridColumnPractice.Visible = True
        Me.gridColumnPractice.VisibleIndex = 1
        Me.gridColumnPractice.Width = 66
        '
        'GridColumnGoal
        '
        Me.GridColumnGoal.AppearanceCell.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GridColumnGoal.AppearanceCell.Options.UseBackColor = True
        Me.GridColumnGoal.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumnGoal.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.GridColumnGoal.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumnGoal.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumnGoal.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.None
        Me.GridColumnGoal.AppearanceHeader.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GridColumnGoal.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridColumnGoal.Caption = "Practice Goal"
        Me.GridColumnGoal.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumnGoal.FieldName = "Goal"
        Me.GridColumnGoal.Name = "GridColumnGoal"
        Me.GridColumnGoal.OptionsColumn.AllowEdit = False
        Me.GridColumnGoal.OptionsColumn.AllowFocus = False
        Me.GridColumnGoal.OptionsColumn.ReadOnly = True
        Me.GridColumnGoal.Visible = True
        Me.GridColumnGoal.VisibleIndex = 2
        Me.GridColumnGoal.Width = 60
        '
        'GridColumnStepsForImprovement
        '
        Me.GridColumnStepsForImprovement.AppearanceCell.BackColor = System.Drawing.Color.White
        Me.GridColumnStepsForImprovement.AppearanceCell.Options.UseBackColor = True
        Me.GridColumnStepsForImprovement.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumnStepsForImprovement.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumnStepsForImprovement.AppearanceHeader.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GridColumnStepsForImprovement.Caption = "Steps for Improvement"
        Me.GridColumnStepsForImprovement.ColumnEdit = Me.RepositoryItemMemoEdit1
        Me.GridColumnStepsForImprovement.FieldName = "StepsForImprovement"
        Me.GridColumnStepsForImprovement.Name = "GridColumnStepsForImprovement"
        Me.GridColumnStepsForImprovement.Visible = True
        Me.GridColumnStepsForImprovement.VisibleIndex = 3
        Me.GridColumnStepsForImprovement.Width = 247
        '
        'RepositoryItemMemoEdit1
        '
        Me.RepositoryItemMemoEdit1.Name = "RepositoryItemMemoEdit1"
        '
        'GridColumnHelp
        '
        Me.GridColumnHelp.AppearanceCell.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GridColumnHelp.AppearanceCell.Options.UseBackColor = True
        Me.GridColumnHelp.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumnHelp.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumnHelp.AppearanceHeader.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GridColumnHelp.Caption = "Help"
        Me.GridColumnHelp.FieldName = "Help"
        Me.GridColumnHelp.Name = "GridColumnHelp"
        Me.GridColumnHelp.OptionsColumn.ReadOnly = True
        Me.GridColumnHelp.Width = 55
        '
        'GridColumnRemoveFromActionPlan
        '
        Me.GridColumnRemoveFromActionPlan.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumnRemoveFromActionPlan.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumnRemoveFromActionPlan.AppearanceHeader.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GridColumnRemoveFromActionPlan.Caption = "Remove"
        Me.GridColumnRemoveFromActionPlan.ColumnEdit = Me.RepositoryItemCheckEditSelect
        Me.GridColumnRemoveFromActionPlan.FieldName = "RemoveFromActionPlan"
        Me.GridColumnRemoveFromActionPlan.Name = "GridColumnRemoveFromActionPlan"
        Me.GridColumnRemoveFromActionPlan.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        Me.GridColumnRemoveFromActionPlan.Visible = True
        Me.GridColumnRemoveFromActionPlan.VisibleIndex = 4
        Me.GridColumnRemoveFromActionPlan.Width = 63
        '
        'RepositoryItemCheckEditSelect
        '
        Me.RepositoryItemCheckEditSelect.AutoHeight = False
        Me.RepositoryItemCheckEditSelect.Name = "RepositoryItemCheckEditSelect"
        Me.RepositoryItemCheckEditSelect.NullStyle = DevExpress.XtraEditors.Controls.StyleIndeterminate.Unchecked
        '
        'GridColumnSpacer
        '
        Me.GridColumnSpacer.AppearanceCell.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GridColumnSpacer.AppearanceCell.Options.UseBackColor = True
        Me.GridColumnSpacer.Caption = " "
        Me.GridColumnSpacer.FieldName = "GridColumnSpacer"
        Me.GridColumnSpacer.Name = "GridColumnSpacer"
        Me.GridColumnSpacer.OptionsColumn.AllowEdit = False
        Me.GridColumnSpacer.OptionsColumn.AllowFocus = False
        Me.GridColumnSpacer.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridColumnSpacer.OptionsColumn.AllowMove = False
        Me.GridColumnSpacer.OptionsColumn.AllowShowHide = False
        Me.GridColumnSpacer.OptionsColumn.AllowSize = False
        Me.GridColumnSpacer.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridColumnSpacer.OptionsColumn.ReadOnly = True
        Me.GridColumnSpacer.OptionsFilter.AllowAutoFilter = False
        Me.GridColumnSpacer.OptionsFilter.AllowFilter = False
        Me.GridColumnSpacer.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        Me.GridColumnSpacer.Width = 24
        '
        'RepositoryItemHyperLinkEditHelp
        '
        Me.RepositoryItemHyperLinkEditHelp.AllowHtmlDraw = DevExpress.Utils.DefaultBoolean.[False]
        Me.RepositoryItemHyperLinkEditHelp.AutoHeight = False
        Me.RepositoryItemHyperLinkEditHelp.Caption = "Help"
        Me.RepositoryItemHyperLinkEditHelp.LookAndFeel.SkinName = "Office 2013"
        Me.RepositoryItemHyperLinkEditHelp.Name = "RepositoryItemHyperLinkEditHelp"
        Me.RepositoryItemHyperLinkEditHelp.SingleClick = True
        '
        'RepositoryItemCheckEditYesNo
        '
        Me.RepositoryItemCheckEditYesNo.Appearance.Options.UseTextOptions = True
        Me.RepositoryItemCheckEditYesNo.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.RepositoryItemCheckEditYesNo.AutoHeight = False
        Me.RepositoryItemCheckEditYesNo.Name = "RepositoryItemCheckEditYesNo"
        '
        'RepositoryItemLookUpEdit1
        '
        Me.RepositoryItemLookUpEdit1.AutoHeight = False
        Me.RepositoryItemLookUpEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEdit1.Name = "RepositoryItemLookUpEdit1"
        '
        'RepositoryItemTextEdit1
        '
        Me.RepositoryItemTextEdit1.AutoHeight = False
        Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        '
        'RepositoryItemLookUpEditUnitOfMeasure
        '
        Me.RepositoryItemLookUpEditUnitOfMeasure.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEditUnitOfMeasure.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("UnitOfMeasure", "Unit", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[False])})
        Me.RepositoryItemLookUpEditUnitOfMeasure.DisplayMember = "UnitOfMeasure"
        Me.RepositoryItemLookUpEditUnitOfMeasure.DropDownRows = 2
        Me.RepositoryItemLookUpEditUnitOfMeasure.Name = "RepositoryItemLookUpEditUnitOfMeasure"
        Me.RepositoryItemLookUpEditUnitOfMeasure.PopupSizeable = False
        Me.RepositoryItemLookUpEditUnitOfMeasure.PopupWidth = 50
        Me.RepositoryItemLookUpEditUnitOfMeasure.ShowFooter = False
        Me.RepositoryItemLookUpEditUnitOfMeasure.ShowHeader = False
        Me.RepositoryItemLookUpEditUnitOfMeasure.ShowPopupShadow = False
        Me.RepositoryItemLookUpEditUnitOfMeasure.ValueMember = "UnitOfMeasure"
        '
        'RepositoryItemCheckEdit9
        '
        Me.RepositoryItemCheckEdit9.AutoHeight = False
        Me.RepositoryItemCheckEdit9.Name = "RepositoryItemCheckEdit9"
        '
        'devTabPageOperational
        '
        Me.devTabPageOperational.Controls.Add(Me.devGridOperational)
        Me.devTabPageOperational.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devTabPageOperational.Name = "devTabPageOperational"
        Me.devTabPageOperational.Size = New System.Drawing.Size(735, 324)
        Me.devTabPageOperational.Text = "Operational"
        '
        'devGridOperational
        '
        Me.devGridOperational.Dock = System.Windows.Forms.DockStyle.Fill
        Me.devGridOperational.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devGridOperational.Location = New System.Drawing.Point(0, 0)
        Me.devGridOperational.LookAndFeel.SkinName = "Office 2013"
        Me.devGridOperational.LookAndFeel.UseDefaultLookAndFeel = False
        Me.devGridOperational.MainView = Me.GridView2
        Me.devGridOperational.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devGridOperational.Name = "devGridOperational"
        Me.devGridOperational.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemHyperLinkEdit1, Me.RepositoryItemCheckEdit2, Me.RepositoryItemLookUpEdit2, Me.RepositoryItemTextEdit2, Me.RepositoryItemCheckEdit1, Me.RepositoryItemMemoEdit2, Me.RepositoryItemLookUpEdit3, Me.RepositoryItemMemoEdit3, Me.RepositoryItemCheckEdit3})
        Me.devGridOperational.Size = New System.Drawing.Size(735, 324)
        Me.devGridOperational.TabIndex = 123
        Me.devGridOperational.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView2})
        '
        'GridView2
        '
        Me.GridView2.Appearance.Empty.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GridView2.Appearance.Empty.Options.UseBackColor = True
        Me.GridView2.Appearance.FocusedCell.BackColor = System.Drawing.Color.AliceBlue
        Me.GridView2.Appearance.FocusedCell.BorderColor = System.Drawing.Color.Black
        Me.GridView2.Appearance.FocusedCell.Options.UseBackColor = True
        Me.GridView2.Appearance.FocusedCell.Options.UseBorderColor = True
        Me.GridView2.Appearance.FocusedRow.BackColor = System.Drawing.Color.SkyBlue
        Me.GridView2.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GridView2.Appearance.HeaderPanel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GridView2.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.GridView2.Appearance.HorzLine.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.GridView2.Appearance.HorzLine.Options.UseForeColor = True
        Me.GridView2.Appearance.SelectedRow.BackColor = System.Drawing.Color.SkyBlue
        Me.GridView2.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GridView2.AppearancePrint.HeaderPanel.Options.UseTextOptions = True
        Me.GridView2.AppearancePrint.HeaderPanel.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.GridView2.AppearancePrint.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridView2.ColumnPanelRowHeight = 55
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn2, Me.GridColumn3, Me.GridColumn4, Me.GridColumn5, Me.GridColumn6, Me.GridColumn7, Me.GridColumn55, Me.GridColumn9, Me.GridColumn10, Me.GridColumn11})
        Me.GridView2.GridControl = Me.devGridOperational
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView2.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView2.OptionsBehavior.AllowFixedGroups = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView2.OptionsBehavior.AutoExpandAllGroups = True
        Me.GridView2.OptionsCustomization.AllowFilter = False
        Me.GridView2.OptionsCustomization.AllowGroup = False
        Me.GridView2.OptionsMenu.EnableColumnMenu = False
        Me.GridView2.OptionsPrint.PrintHeader = False
        Me.GridView2.OptionsPrint.PrintHorzLines = False
        Me.GridView2.OptionsPrint.PrintVertLines = False
        Me.GridView2.OptionsPrint.UsePrintStyles = False
        Me.GridView2.OptionsView.RowAutoHeight = True
        Me.GridView2.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.GridView2.OptionsView.ShowGroupPanel = False
        Me.GridView2.OptionsView.ShowIndicator = False
        Me.GridView2.OptionsView.ShowVerticalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView2.PaintStyleName = "Skin"
        Me.GridView2.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn11, DevExpress.Data.ColumnSortOrder.Descending)})
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "ID"
        Me.GridColumn1.FieldName = "ID"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.OptionsColumn.AllowEdit = False
        Me.GridColumn1.OptionsColumn.AllowFocus = False
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Type"
        Me.GridColumn2.FieldName = "Type"
        Me.GridColumn2.Name = "GridColumn2"
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "LookupCode"
        Me.GridColumn3.FieldName = "LookupCode"
        Me.GridColumn3.Name = "GridColumn3"
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "HasPopup"
        Me.GridColumn4.FieldName = "HasPopup"
        Me.GridColumn4.Name = "GridColumn4"
        '
        'GridColumn5
        '
        Me.GridColumn5.AppearanceCell.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GridColumn5.AppearanceCell.Options.UseBackColor = True
        Me.GridColumn5.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn5.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.GridColumn5.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridColumn5.AppearanceHeader.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GridColumn5.AppearanceHeader.Options.UseBackColor = True
        Me.GridColumn5.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn5.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn5.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.None
        Me.GridColumn5.AppearanceHeader.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GridColumn5.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridColumn5.Caption = "Action"
        Me.GridColumn5.ColumnEdit = Me.RepositoryItemMemoEdit2
        Me.GridColumn5.FieldName = "Measure"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.OptionsColumn.AllowEdit = False
        Me.GridColumn5.OptionsColumn.AllowFocus = False
        Me.GridColumn5.OptionsColumn.AllowMove = False
        Me.GridColumn5.OptionsColumn.ReadOnly = True
        Me.GridColumn5.OptionsColumn.TabStop = False
        Me.GridColumn5.OptionsFilter.AllowAutoFilter = False
        Me.GridColumn5.OptionsFilter.AllowFilter = False
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 0
        Me.GridColumn5.Width = 182
        '
        'RepositoryItemMemoEdit2
        '
        Me.RepositoryItemMemoEdit2.Name = "RepositoryItemMemoEdit2"
        Me.RepositoryItemMemoEdit2.ReadOnly = True
        Me.RepositoryItemMemoEdit2.ScrollBars = System.Windows.Forms.ScrollBars.None
        '
        'GridColumn6
        '
        Me.GridColumn6.AppearanceCell.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GridColumn6.AppearanceCell.Options.UseBackColor = True
        Me.GridColumn6.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn6.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.GridColumn6.AppearanceHeader.BackColor = System.Drawing.Color.White
        Me.GridColumn6.AppearanceHeader.Options.UseBackColor = True
        Me.GridColumn6.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn6.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn6.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.None
        Me.GridColumn6.AppearanceHeader.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GridColumn6.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridColumn6.Caption = "Practice to Date"
        Me.GridColumn6.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn6.FieldName = "Practice"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.OptionsColumn.AllowEdit = False
        Me.GridColumn6.OptionsColumn.AllowFocus = False
        Me.GridColumn6.OptionsColumn.AllowMove = False
        Me.GridColumn6.OptionsColumn.ReadOnly = True
        Me.GridColumn6.OptionsFilter.AllowAutoFilter = False
        Me.GridColumn6.OptionsFilter.AllowFilter = False
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 1
        Me.GridColumn6.Width = 66
        '
        'GridColumn7
        '
        Me.GridColumn7.AppearanceCell.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GridColumn7.AppearanceCell.Options.UseBackColor = True
        Me.GridColumn7.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn7.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.GridColumn7.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn7.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn7.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.None
        Me.GridColumn7.AppearanceHeader.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GridColumn7.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridColumn7.Caption = "Practice Goal"
        Me.GridColumn7.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn7.FieldName = "Goal"
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.OptionsColumn.AllowEdit = False
        Me.GridColumn7.OptionsColumn.AllowFocus = False
        Me.GridColumn7.OptionsColumn.ReadOnly = True
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 2
        Me.GridColumn7.Width = 60
        '
        'GridColumn55
        '
        Me.GridColumn55.AppearanceCell.BackColor = System.Drawing.Color.White
        Me.GridColumn55.AppearanceCell.Options.UseBackColor = True
        Me.GridColumn55.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn55.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn55.AppearanceHeader.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GridColumn55.Caption = "Steps for Improvement"
        Me.GridColumn55.ColumnEdit = Me.RepositoryItemMemoEdit3
        Me.GridColumn55.FieldName = "StepsForImprovement"
        Me.GridColumn55.Name = "GridColumn55"
        Me.GridColumn55.Visible = True
        Me.GridColumn55.VisibleIndex = 3
        Me.GridColumn55.Width = 247
        '
        'RepositoryItemMemoEdit3
        '
        Me.RepositoryItemMemoEdit3.Name = "RepositoryItemMemoEdit3"
        '
        'GridColumn9
        '
        Me.GridColumn9.AppearanceCell.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GridColumn9.AppearanceCell.Options.UseBackColor = True
        Me.GridColumn9.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn9.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn9.AppearanceHeader.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GridColumn9.Caption = "Help"
        Me.GridColumn9.FieldName = "Help"
        Me.GridColumn9.Name = "GridColumn9"
        Me.GridColumn9.OptionsColumn.ReadOnly = True
        Me.GridColumn9.Width = 55
        '
        'GridColumn10
        '
        Me.GridColumn10.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn10.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn10.AppearanceHeader.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GridColumn10.Caption = "Remove"
        Me.GridColumn10.ColumnEdit = Me.RepositoryItemCheckEdit1
        Me.GridColumn10.FieldName = "RemoveFromActionPlan"
        Me.GridColumn10.Name = "GridColumn10"
        Me.GridColumn10.Visible = True
        Me.GridColumn10.VisibleIndex = 4
        Me.GridColumn10.Width = 63
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        '
        'GridColumn11
        '
        Me.GridColumn11.AppearanceCell.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GridColumn11.AppearanceCell.Options.UseBackColor = True
        Me.GridColumn11.Caption = " "
        Me.GridColumn11.FieldName = "GridColumnSpacer"
        Me.GridColumn11.Name = "GridColumn11"
        Me.GridColumn11.OptionsColumn.AllowEdit = False
        Me.GridColumn11.OptionsColumn.AllowFocus = False
        Me.GridColumn11.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridColumn11.OptionsColumn.AllowMove = False
        Me.GridColumn11.OptionsColumn.AllowShowHide = False
        Me.GridColumn11.OptionsColumn.AllowSize = False
        Me.GridColumn11.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridColumn11.OptionsColumn.ReadOnly = True
        Me.GridColumn11.OptionsFilter.AllowAutoFilter = False
        Me.GridColumn11.OptionsFilter.AllowFilter = False
        Me.GridColumn11.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        Me.GridColumn11.Width = 24
        '
        'RepositoryItemHyperLinkEdit1
        '
        Me.RepositoryItemHyperLinkEdit1.AllowHtmlDraw = DevExpress.Utils.DefaultBoolean.[False]
        Me.RepositoryItemHyperLinkEdit1.AutoHeight = False
        Me.RepositoryItemHyperLinkEdit1.Caption = "Help"
        Me.RepositoryItemHyperLinkEdit1.LookAndFeel.SkinName = "Office 2013"
        Me.RepositoryItemHyperLinkEdit1.Name = "RepositoryItemHyperLinkEdit1"
        Me.RepositoryItemHyperLinkEdit1.SingleClick = True
        '
        'RepositoryItemCheckEdit2
        '
        Me.RepositoryItemCheckEdit2.Appearance.Options.UseTextOptions = True
        Me.RepositoryItemCheckEdit2.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.RepositoryItemCheckEdit2.AutoHeight = False
        Me.RepositoryItemCheckEdit2.Name = "RepositoryItemCheckEdit2"
        '
        'RepositoryItemLookUpEdit2
        '
        Me.RepositoryItemLookUpEdit2.AutoHeight = False
        Me.RepositoryItemLookUpEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEdit2.Name = "RepositoryItemLookUpEdit2"
        '
        'RepositoryItemTextEdit2
        '
        Me.RepositoryItemTextEdit2.AutoHeight = False
        Me.RepositoryItemTextEdit2.Name = "RepositoryItemTextEdit2"
        '
        'RepositoryItemLookUpEdit3
        '
        Me.RepositoryItemLookUpEdit3.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEdit3.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("UnitOfMeasure", "Unit", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[False])})
        Me.RepositoryItemLookUpEdit3.DisplayMember = "UnitOfMeasure"
        Me.RepositoryItemLookUpEdit3.DropDownRows = 2
        Me.RepositoryItemLookUpEdit3.Name = "RepositoryItemLookUpEdit3"
        Me.RepositoryItemLookUpEdit3.PopupSizeable = False
        Me.RepositoryItemLookUpEdit3.PopupWidth = 50
        Me.RepositoryItemLookUpEdit3.ShowFooter = False
        Me.RepositoryItemLookUpEdit3.ShowHeader = False
        Me.RepositoryItemLookUpEdit3.ShowPopupShadow = False
        Me.RepositoryItemLookUpEdit3.ValueMember = "UnitOfMeasure"
        '
        'RepositoryItemCheckEdit3
        '
        Me.RepositoryItemCheckEdit3.AutoHeight = False
        Me.RepositoryItemCheckEdit3.Name = "RepositoryItemCheckEdit3"
        '
        'devTabPageClinicalPreventive
        '
        Me.devTabPageClinicalPreventive.Controls.Add(Me.devGridClinicalPreventive)
        Me.devTabPageClinicalPreventive.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devTabPageClinicalPreventive.Name = "devTabPageClinicalPreventive"
        Me.devTabPageClinicalPreventive.Size = New System.Drawing.Size(735, 324)
        Me.devTabPageClinicalPreventive.Text = "Clinical - Preventive"
        '
        'devGridClinicalPreventive
        '
        Me.devGridClinicalPreventive.Dock = System.Windows.Forms.DockStyle.Fill
        Me.devGridClinicalPreventive.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devGridClinicalPreventive.Location = New System.Drawing.Point(0, 0)
        Me.devGridClinicalPreventive.LookAndFeel.SkinName = "Office 2013"
        Me.devGridClinicalPreventive.LookAndFeel.UseDefaultLookAndFeel = False
        Me.devGridClinicalPreventive.MainView = Me.GridView3
        Me.devGridClinicalPreventive.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devGridClinicalPreventive.Name = "devGridClinicalPreventive"
        Me.devGridClinicalPreventive.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemHyperLinkEdit2, Me.RepositoryItemCheckEdit5, Me.RepositoryItemLookUpEdit4, Me.RepositoryItemTextEdit3, Me.RepositoryItemCheckEdit4, Me.RepositoryItemMemoEdit4, Me.RepositoryItemLookUpEdit5, Me.RepositoryItemMemoEdit5, Me.RepositoryItemCheckEdit6})
        Me.devGridClinicalPreventive.Size = New System.Drawing.Size(735, 324)
        Me.devGridClinicalPreventive.TabIndex = 124
        Me.devGridClinicalPreventive.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView3})
        '
        'GridView3
        '
        Me.GridView3.Appearance.Empty.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GridView3.Appearance.Empty.Options.UseBackColor = True
        Me.GridView3.Appearance.FocusedCell.BackColor = System.Drawing.Color.AliceBlue
        Me.GridView3.Appearance.FocusedCell.BorderColor = System.Drawing.Color.Black
        Me.GridView3.Appearance.FocusedCell.Options.UseBackColor = True
        Me.GridView3.Appearance.FocusedCell.Options.UseBorderColor = True
        Me.GridView3.Appearance.FocusedRow.BackColor = System.Drawing.Color.SkyBlue
        Me.GridView3.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GridView3.Appearance.HeaderPanel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GridView3.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.GridView3.Appearance.HorzLine.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.GridView3.Appearance.HorzLine.Options.UseForeColor = True
        Me.GridView3.Appearance.SelectedRow.BackColor = System.Drawing.Color.SkyBlue
        Me.GridView3.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GridView3.AppearancePrint.HeaderPanel.Options.UseTextOptions = True
        Me.GridView3.AppearancePrint.HeaderPanel.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.GridView3.AppearancePrint.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridView3.ColumnPanelRowHeight = 55
        Me.GridView3.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn12, Me.GridColumn13, Me.GridColumn14, Me.GridColumn15, Me.GridColumn16, Me.GridColumn17, Me.GridColumn18, Me.GridColumn19, Me.GridColumn20, Me.GridColumn21, Me.GridColumn22})
        Me.GridView3.GridControl = Me.devGridClinicalPreventive
        Me.GridView3.Name = "GridView3"
        Me.GridView3.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView3.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView3.OptionsBehavior.AllowFixedGroups = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView3.OptionsBehavior.AutoExpandAllGroups = True
        Me.GridView3.OptionsCustomization.AllowFilter = False
        Me.GridView3.OptionsCustomization.AllowGroup = False
        Me.GridView3.OptionsMenu.EnableColumnMenu = False
        Me.GridView3.OptionsPrint.PrintHeader = False
        Me.GridView3.OptionsPrint.PrintHorzLines = False
        Me.GridView3.OptionsPrint.PrintVertLines = False
        Me.GridView3.OptionsPrint.UsePrintStyles = False
        Me.GridView3.OptionsView.RowAutoHeight = True
        Me.GridView3.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.GridView3.OptionsView.ShowGroupPanel = False
        Me.GridView3.OptionsView.ShowIndicator = False
        Me.GridView3.OptionsView.ShowVerticalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView3.PaintStyleName = "Skin"
        Me.GridView3.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn22, DevExpress.Data.ColumnSortOrder.Descending)})
        '
        'GridColumn12
        '
        Me.GridColumn12.Caption = "ID"
        Me.GridColumn12.FieldName = "ID"
        Me.GridColumn12.Name = "GridColumn12"
        Me.GridColumn12.OptionsColumn.AllowEdit = False
        Me.GridColumn12.OptionsColumn.AllowFocus = False
        '
        'GridColumn13
        '
        Me.GridColumn13.Caption = "Type"
        Me.GridColumn13.FieldName = "Type"
        Me.GridColumn13.Name = "GridColumn13"
        '
        'GridColumn14
        '
        Me.GridColumn14.Caption = "LookupCode"
        Me.GridColumn14.FieldName = "LookupCode"
        Me.GridColumn14.Name = "GridColumn14"
        '
        'GridColumn15
        '
        Me.GridColumn15.Caption = "HasPopup"
        Me.GridColumn15.FieldName = "HasPopup"
        Me.GridColumn15.Name = "GridColumn15"
        '
        'GridColumn16
        '
        Me.GridColumn16.AppearanceCell.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GridColumn16.AppearanceCell.Options.UseBackColor = True
        Me.GridColumn16.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn16.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.GridColumn16.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridColumn16.AppearanceHeader.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GridColumn16.AppearanceHeader.Options.UseBackColor = True
        Me.GridColumn16.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn16.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn16.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.None
        Me.GridColumn16.AppearanceHeader.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GridColumn16.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridColumn16.Caption = "Action"
        Me.GridColumn16.ColumnEdit = Me.RepositoryItemMemoEdit4
        Me.GridColumn16.FieldName = "Measure"
        Me.GridColumn16.Name = "GridColumn16"
        Me.GridColumn16.OptionsColumn.AllowEdit = False
        Me.GridColumn16.OptionsColumn.AllowFocus = False
        Me.GridColumn16.OptionsColumn.AllowMove = False
        Me.GridColumn16.OptionsColumn.ReadOnly = True
        Me.GridColumn16.OptionsColumn.TabStop = False
        Me.GridColumn16.OptionsFilter.AllowAutoFilter = False
        Me.GridColumn16.OptionsFilter.AllowFilter = False
        Me.GridColumn16.Visible = True
        Me.GridColumn16.VisibleIndex = 0
        Me.GridColumn16.Width = 182
        '
        'RepositoryItemMemoEdit4
        '
        Me.RepositoryItemMemoEdit4.Name = "RepositoryItemMemoEdit4"
        Me.RepositoryItemMemoEdit4.ReadOnly = True
        Me.RepositoryItemMemoEdit4.ScrollBars = System.Windows.Forms.ScrollBars.None
        '
        'GridColumn17
        '
        Me.GridColumn17.AppearanceCell.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GridColumn17.AppearanceCell.Options.UseBackColor = True
        Me.GridColumn17.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn17.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.GridColumn17.AppearanceHeader.BackColor = System.Drawing.Color.White
        Me.GridColumn17.AppearanceHeader.Options.UseBackColor = True
        Me.GridColumn17.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn17.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn17.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.None
        Me.GridColumn17.AppearanceHeader.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GridColumn17.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridColumn17.Caption = "Practice to Date"
        Me.GridColumn17.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn17.FieldName = "Practice"
        Me.GridColumn17.Name = "GridColumn17"
        Me.GridColumn17.OptionsColumn.AllowEdit = False
        Me.GridColumn17.OptionsColumn.AllowFocus = False
        Me.GridColumn17.OptionsColumn.AllowMove = False
        Me.GridColumn17.OptionsColumn.ReadOnly = True
        Me.GridColumn17.OptionsFilter.AllowAutoFilter = False
        Me.GridColumn17.OptionsFilter.AllowFilter = False
        Me.GridColumn17.Visible = True
        Me.GridColumn17.VisibleIndex = 1
        Me.GridColumn17.Width = 66
        '
        'GridColumn18
        '
        Me.GridColumn18.AppearanceCell.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GridColumn18.AppearanceCell.Options.UseBackColor = True
        Me.GridColumn18.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn18.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.GridColumn18.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn18.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn18.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.None
        Me.GridColumn18.AppearanceHeader.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GridColumn18.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridColumn18.Caption = "Practice Goal"
        Me.GridColumn18.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn18.FieldName = "Goal"
        Me.GridColumn18.Name = "GridColumn18"
        Me.GridColumn18.OptionsColumn.AllowEdit = False
        Me.GridColumn18.OptionsColumn.AllowFocus = False
        Me.GridColumn18.OptionsColumn.ReadOnly = True
        Me.GridColumn18.Visible = True
        Me.GridColumn18.VisibleIndex = 2
        Me.GridColumn18.Width = 60
        '
        'GridColumn19
        '
        Me.GridColumn19.AppearanceCell.BackColor = System.Drawing.Color.White
        Me.GridColumn19.AppearanceCell.Options.UseBackColor = True
        Me.GridColumn19.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn19.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn19.AppearanceHeader.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GridColumn19.Caption = "Steps for Improvement"
        Me.GridColumn19.ColumnEdit = Me.RepositoryItemMemoEdit5
        Me.GridColumn19.FieldName = "StepsForImprovement"
        Me.GridColumn19.Name = "GridColumn19"
        Me.GridColumn19.Visible = True
        Me.GridColumn19.VisibleIndex = 3
        Me.GridColumn19.Width = 247
        '
        'RepositoryItemMemoEdit5
        '
        Me.RepositoryItemMemoEdit5.Name = "RepositoryItemMemoEdit5"
        '
        'GridColumn20
        '
        Me.GridColumn20.AppearanceCell.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GridColumn20.AppearanceCell.Options.UseBackColor = True
        Me.GridColumn20.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn20.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn20.AppearanceHeader.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GridColumn20.Caption = "Help"
        Me.GridColumn20.FieldName = "Help"
        Me.GridColumn20.Name = "GridColumn20"
        Me.GridColumn20.OptionsColumn.ReadOnly = True
        Me.GridColumn20.Width = 55
        '
        'GridColumn21
        '
        Me.GridColumn21.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn21.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn21.AppearanceHeader.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GridColumn21.Caption = "Remove"
        Me.GridColumn21.ColumnEdit = Me.RepositoryItemCheckEdit4
        Me.GridColumn21.FieldName = "RemoveFromActionPlan"
        Me.GridColumn21.Name = "GridColumn21"
        Me.GridColumn21.Visible = True
        Me.GridColumn21.VisibleIndex = 4
        Me.GridColumn21.Width = 63
        '
        'RepositoryItemCheckEdit4
        '
        Me.RepositoryItemCheckEdit4.AutoHeight = False
        Me.RepositoryItemCheckEdit4.Name = "RepositoryItemCheckEdit4"
        '
        'GridColumn22
        '
        Me.GridColumn22.AppearanceCell.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GridColumn22.AppearanceCell.Options.UseBackColor = True
        Me.GridColumn22.Caption = " "
        Me.GridColumn22.FieldName = "GridColumnSpacer"
        Me.GridColumn22.Name = "GridColumn22"
        Me.GridColumn22.OptionsColumn.AllowEdit = False
        Me.GridColumn22.OptionsColumn.AllowFocus = False
        Me.GridColumn22.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridColumn22.OptionsColumn.AllowMove = False
        Me.GridColumn22.OptionsColumn.AllowShowHide = False
        Me.GridColumn22.OptionsColumn.AllowSize = False
        Me.GridColumn22.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridColumn22.OptionsColumn.ReadOnly = True
        Me.GridColumn22.OptionsFilter.AllowAutoFilter = False
        Me.GridColumn22.OptionsFilter.AllowFilter = False
        Me.GridColumn22.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        Me.GridColumn22.Width = 24
        '
        'RepositoryItemHyperLinkEdit2
        '
        Me.RepositoryItemHyperLinkEdit2.AllowHtmlDraw = DevExpress.Utils.DefaultBoolean.[False]
        Me.RepositoryItemHyperLinkEdit2.AutoHeight = False
        Me.RepositoryItemHyperLinkEdit2.Caption = "Help"
        Me.RepositoryItemHyperLinkEdit2.LookAndFeel.SkinName = "Office 2013"
        Me.RepositoryItemHyperLinkEdit2.Name = "RepositoryItemHyperLinkEdit2"
        Me.RepositoryItemHyperLinkEdit2.SingleClick = True
        '
        'RepositoryItemCheckEdit5
        '
        Me.RepositoryItemCheckEdit5.Appearance.Options.UseTextOptions = True
        Me.RepositoryItemCheckEdit5.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.RepositoryItemCheckEdit5.AutoHeight = False
        Me.RepositoryItemCheckEdit5.Name = "RepositoryItemCheckEdit5"
        '
        'RepositoryItemLookUpEdit4
        '
        Me.RepositoryItemLookUpEdit4.AutoHeight = False
        Me.RepositoryItemLookUpEdit4.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEdit4.Name = "RepositoryItemLookUpEdit4"
        '
        'RepositoryItemTextEdit3
        '
        Me.RepositoryItemTextEdit3.AutoHeight = False
        Me.RepositoryItemTextEdit3.Name = "RepositoryItemTextEdit3"
        '
        'RepositoryItemLookUpEdit5
        '
        Me.RepositoryItemLookUpEdit5.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEdit5.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("UnitOfMeasure", "Unit", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[False])})
        Me.RepositoryItemLookUpEdit5.DisplayMember = "UnitOfMeasure"
        Me.RepositoryItemLookUpEdit5.DropDownRows = 2
        Me.RepositoryItemLookUpEdit5.Name = "RepositoryItemLookUpEdit5"
        Me.RepositoryItemLookUpEdit5.PopupSizeable = False
        Me.RepositoryItemLookUpEdit5.PopupWidth = 50
        Me.RepositoryItemLookUpEdit5.ShowFooter = False
        Me.RepositoryItemLookUpEdit5.ShowHeader = False
        Me.RepositoryItemLookUpEdit5.ShowPopupShadow = False
        Me.RepositoryItemLookUpEdit5.ValueMember = "UnitOfMeasure"
        '
        'RepositoryItemCheckEdit6
        '
        Me.RepositoryItemCheckEdit6.AutoHeight = False
        Me.RepositoryItemCheckEdit6.Name = "RepositoryItemCheckEdit6"
        '
        'devTabPageClinicalDiseases
        '
        Me.devTabPageClinicalDiseases.Controls.Add(Me.devGridClinicalDiseases)
        Me.devTabPageClinicalDiseases.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devTabPageClinicalDiseases.Name = "devTabPageClinicalDiseases"
        Me.devTabPageClinicalDiseases.Size = New System.Drawing.Size(735, 324)
        Me.devTabPageClinicalDiseases.Text = "Clinical - Diseases/Conditions"
        '
        'devGridClinicalDiseases
        '
        Me.devGridClinicalDiseases.Dock = System.Windows.Forms.DockStyle.Fill
        Me.devGridClinicalDiseases.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devGridClinicalDiseases.Location = New System.Drawing.Point(0, 0)
        Me.devGridClinicalDiseases.LookAndFeel.SkinName = "Office 2013"
        Me.devGridClinicalDiseases.LookAndFeel.UseDefaultLookAndFeel = False
        Me.devGridClinicalDiseases.MainView = Me.GridView4
        Me.devGridClinicalDiseases.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devGridClinicalDiseases.Name = "devGridClinicalDiseases"
        Me.devGridClinicalDiseases.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemHyperLinkEdit3, Me.RepositoryItemCheckEdit8, Me.RepositoryItemLookUpEdit6, Me.RepositoryItemTextEdit4, Me.RepositoryItemCheckEdit7, Me.RepositoryItemMemoEdit6, Me.RepositoryItemLookUpEdit7, Me.RepositoryItemMemoEdit7, Me.RepositoryItemCheckEdit10})
        Me.devGridClinicalDiseases.Size = New System.Drawing.Size(735, 324)
        Me.devGridClinicalDiseases.TabIndex = 124
        Me.devGridClinicalDiseases.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView4})
        '
        'GridView4
        '
        Me.GridView4.Appearance.Empty.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GridView4.Appearance.Empty.Options.UseBackColor = True
        Me.GridView4.Appearance.FocusedCell.BackColor = System.Drawing.Color.AliceBlue
        Me.GridView4.Appearance.FocusedCell.BorderColor = System.Drawing.Color.Black
        Me.GridView4.Appearance.FocusedCell.Options.UseBackColor = True
        Me.GridView4.Appearance.FocusedCell.Options.UseBorderColor = True
        Me.GridView4.Appearance.FocusedRow.BackColor = System.Drawing.Color.SkyBlue
        Me.GridView4.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GridView4.Appearance.HeaderPanel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GridView4.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.GridView4.Appearance.HorzLine.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.GridView4.Appearance.HorzLine.Options.UseForeColor = True
        Me.GridView4.Appearance.SelectedRow.BackColor = System.Drawing.Color.SkyBlue
        Me.GridView4.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GridView4.AppearancePrint.HeaderPanel.Options.UseTextOptions = True
        Me.GridView4.AppearancePrint.HeaderPanel.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.GridView4.AppearancePrint.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridView4.ColumnPanelRowHeight = 55
        Me.GridView4.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn23, Me.GridColumn24, Me.GridColumn25, Me.GridColumn26, Me.GridColumn27, Me.GridColumn28, Me.GridColumn29, Me.GridColumn30, Me.GridColumn31, Me.GridColumn32, Me.GridColumn33})
        Me.GridView4.GridControl = Me.devGridClinicalDiseases
        Me.GridView4.Name = "GridView4"
        Me.GridView4.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView4.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView4.OptionsBehavior.AllowFixedGroups = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView4.OptionsBehavior.AutoExpandAllGroups = True
        Me.GridView4.OptionsCustomization.AllowFilter = False
        Me.GridView4.OptionsCustomization.AllowGroup = False
        Me.GridView4.OptionsMenu.EnableColumnMenu = False
        Me.GridView4.OptionsPrint.PrintHeader = False
        Me.GridView4.OptionsPrint.PrintHorzLines = False
        Me.GridView4.OptionsPrint.PrintVertLines = False
        Me.GridView4.OptionsPrint.UsePrintStyles = False
        Me.GridView4.OptionsView.RowAutoHeight = True
        Me.GridView4.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.GridView4.OptionsView.ShowGroupPanel = False
        Me.GridView4.OptionsView.ShowIndicator = False
        Me.GridView4.OptionsView.ShowVerticalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView4.PaintStyleName = "Skin"
        Me.GridView4.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn33, DevExpress.Data.ColumnSortOrder.Descending)})
        '
        'GridColumn23
        '
        Me.GridColumn23.Caption = "ID"
        Me.GridColumn23.FieldName = "ID"
        Me.GridColumn23.Name = "GridColumn23"
        Me.GridColumn23.OptionsColumn.AllowEdit = False
        Me.GridColumn23.OptionsColumn.AllowFocus = False
        '
        'GridColumn24
        '
        Me.GridColumn24.Caption = "Type"
        Me.GridColumn24.FieldName = "Type"
        Me.GridColumn24.Name = "GridColumn24"
        '
        'GridColumn25
        '
        Me.GridColumn25.Caption = "LookupCode"
        Me.GridColumn25.FieldName = "LookupCode"
        Me.GridColumn25.Name = "GridColumn25"
        '
        'GridColumn26
        '
        Me.GridColumn26.Caption = "HasPopup"
        Me.GridColumn26.FieldName = "HasPopup"
        Me.GridColumn26.Name = "GridColumn26"
        '
        'GridColumn27
        '
        Me.GridColumn27.AppearanceCell.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GridColumn27.AppearanceCell.Options.UseBackColor = True
        Me.GridColumn27.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn27.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.GridColumn27.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridColumn27.AppearanceHeader.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GridColumn27.AppearanceHeader.Options.UseBackColor = True
        Me.GridColumn27.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn27.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn27.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.None
        Me.GridColumn27.AppearanceHeader.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GridColumn27.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridColumn27.Caption = "Action"
        Me.GridColumn27.ColumnEdit = Me.RepositoryItemMemoEdit6
        Me.GridColumn27.FieldName = "Measure"
        Me.GridColumn27.Name = "GridColumn27"
        Me.GridColumn27.OptionsColumn.AllowEdit = False
        Me.GridColumn27.OptionsColumn.AllowFocus = False
        Me.GridColumn27.OptionsColumn.AllowMove = False
        Me.GridColumn27.OptionsColumn.ReadOnly = True
        Me.GridColumn27.OptionsColumn.TabStop = False
        Me.GridColumn27.OptionsFilter.AllowAutoFilter = False
        Me.GridColumn27.OptionsFilter.AllowFilter = False
        Me.GridColumn27.Visible = True
        Me.GridColumn27.VisibleIndex = 0
        Me.GridColumn27.Width = 182
        '
        'RepositoryItemMemoEdit6
        '
        Me.RepositoryItemMemoEdit6.Name = "RepositoryItemMemoEdit6"
        Me.RepositoryItemMemoEdit6.ReadOnly = True
        Me.RepositoryItemMemoEdit6.ScrollBars = System.Windows.Forms.ScrollBars.None
        '
        'GridColumn28
        '
        Me.GridColumn28.AppearanceCell.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GridColumn28.AppearanceCell.Options.UseBackColor = True
        Me.GridColumn28.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn28.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.GridColumn28.AppearanceHeader.BackColor = System.Drawing.Color.White
        Me.GridColumn28.AppearanceHeader.Options.UseBackColor = True
        Me.GridColumn28.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn28.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn28.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.None
        Me.GridColumn28.AppearanceHeader.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GridColumn28.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridColumn28.Caption = "Practice to Date"
        Me.GridColumn28.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn28.FieldName = "Practice"
        Me.GridColumn28.Name = "GridColumn28"
        Me.GridColumn28.OptionsColumn.AllowEdit = False
        Me.GridColumn28.OptionsColumn.AllowFocus = False
        Me.GridColumn28.OptionsColumn.AllowMove = False
        Me.GridColumn28.OptionsColumn.ReadOnly = True
        Me.GridColumn28.OptionsFilter.AllowAutoFilter = False
        Me.GridColumn28.OptionsFilter.AllowFilter = False
        Me.GridColumn28.Visible = True
        Me.GridColumn28.VisibleIndex = 1
        Me.GridColumn28.Width = 66
        '
        'GridColumn29
        '
        Me.GridColumn29.AppearanceCell.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GridColumn29.AppearanceCell.Options.UseBackColor = True
        Me.GridColumn29.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn29.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.GridColumn29.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn29.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn29.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.None
        Me.GridColumn29.AppearanceHeader.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GridColumn29.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridColumn29.Caption = "Practice Goal"
        Me.GridColumn29.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn29.FieldName = "Goal"
        Me.GridColumn29.Name = "GridColumn29"
        Me.GridColumn29.OptionsColumn.AllowEdit = False
        Me.GridColumn29.OptionsColumn.AllowFocus = False
        Me.GridColumn29.OptionsColumn.ReadOnly = True
        Me.GridColumn29.Visible = True
        Me.GridColumn29.VisibleIndex = 2
        Me.GridColumn29.Width = 60
        '
        'GridColumn30
        '
        Me.GridColumn30.AppearanceCell.BackColor = System.Drawing.Color.White
        Me.GridColumn30.AppearanceCell.Options.UseBackColor = True
        Me.GridColumn30.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn30.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn30.AppearanceHeader.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GridColumn30.Caption = "Steps for Improvement"
        Me.GridColumn30.ColumnEdit = Me.RepositoryItemMemoEdit7
        Me.GridColumn30.FieldName = "StepsForImprovement"
        Me.GridColumn30.Name = "GridColumn30"
        Me.GridColumn30.Visible = True
        Me.GridColumn30.VisibleIndex = 3
        Me.GridColumn30.Width = 247
        '
        'RepositoryItemMemoEdit7
        '
        Me.RepositoryItemMemoEdit7.Name = "RepositoryItemMemoEdit7"
        '
        'GridColumn31
        '
        Me.GridColumn31.AppearanceCell.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GridColumn31.AppearanceCell.Options.UseBackColor = True
        Me.GridColumn31.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn31.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn31.AppearanceHeader.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GridColumn31.Caption = "Help"
        Me.GridColumn31.FieldName = "Help"
        Me.GridColumn31.Name = "GridColumn31"
        Me.GridColumn31.OptionsColumn.ReadOnly = True
        Me.GridColumn31.Width = 55
        '
        'GridColumn32
        '
        Me.GridColumn32.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn32.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn32.AppearanceHeader.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GridColumn32.Caption = "Remove"
        Me.GridColumn32.ColumnEdit = Me.RepositoryItemCheckEdit7
        Me.GridColumn32.FieldName = "RemoveFromActionPlan"
        Me.GridColumn32.Name = "GridColumn32"
        Me.GridColumn32.Visible = True
        Me.GridColumn32.VisibleIndex = 4
        Me.GridColumn32.Width = 63
        '
        'RepositoryItemCheckEdit7
        '
        Me.RepositoryItemCheckEdit7.AutoHeight = False
        Me.RepositoryItemCheckEdit7.Name = "RepositoryItemCheckEdit7"
        '
        'GridColumn33
        '
        Me.GridColumn33.AppearanceCell.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GridColumn33.AppearanceCell.Options.UseBackColor = True
        Me.GridColumn33.Caption = " "
        Me.GridColumn33.FieldName = "GridColumnSpacer"
        Me.GridColumn33.Name = "GridColumn33"
        Me.GridColumn33.OptionsColumn.AllowEdit = False
        Me.GridColumn33.OptionsColumn.AllowFocus = False
        Me.GridColumn33.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridColumn33.OptionsColumn.AllowMove = False
        Me.GridColumn33.OptionsColumn.AllowShowHide = False
        Me.GridColumn33.OptionsColumn.AllowSize = False
        Me.GridColumn33.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridColumn33.OptionsColumn.ReadOnly = True
        Me.GridColumn33.OptionsFilter.AllowAutoFilter = False
        Me.GridColumn33.OptionsFilter.AllowFilter = False
        Me.GridColumn33.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        Me.GridColumn33.Width = 24
        '
        'RepositoryItemHyperLinkEdit3
        '
        Me.RepositoryItemHyperLinkEdit3.AllowHtmlDraw = DevExpress.Utils.DefaultBoolean.[False]
        Me.RepositoryItemHyperLinkEdit3.AutoHeight = False
        Me.RepositoryItemHyperLinkEdit3.Caption = "Help"
        Me.RepositoryItemHyperLinkEdit3.LookAndFeel.SkinName = "Office 2013"
        Me.RepositoryItemHyperLinkEdit3.Name = "RepositoryItemHyperLinkEdit3"
        Me.RepositoryItemHyperLinkEdit3.SingleClick = True
        '
        'RepositoryItemCheckEdit8
        '
        Me.RepositoryItemCheckEdit8.Appearance.Options.UseTextOptions = True
        Me.RepositoryItemCheckEdit8.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.RepositoryItemCheckEdit8.AutoHeight = False
        Me.RepositoryItemCheckEdit8.Name = "RepositoryItemCheckEdit8"
        '
        'RepositoryItemLookUpEdit6
        '
        Me.RepositoryItemLookUpEdit6.AutoHeight = False
        Me.RepositoryItemLookUpEdit6.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEdit6.Name = "RepositoryItemLookUpEdit6"
        '
        'RepositoryItemTextEdit4
        '
        Me.RepositoryItemTextEdit4.AutoHeight = False
        Me.RepositoryItemTextEdit4.Name = "RepositoryItemTextEdit4"
        '
        'RepositoryItemLookUpEdit7
        '
        Me.RepositoryItemLookUpEdit7.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEdit7.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("UnitOfMeasure", "Unit", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[False])})
        Me.RepositoryItemLookUpEdit7.DisplayMember = "UnitOfMeasure"
        Me.RepositoryItemLookUpEdit7.DropDownRows = 2
        Me.RepositoryItemLookUpEdit7.Name = "RepositoryItemLookUpEdit7"
        Me.RepositoryItemLookUpEdit7.PopupSizeable = False
        Me.RepositoryItemLookUpEdit7.PopupWidth = 50
        Me.RepositoryItemLookUpEdit7.ShowFooter = False
        Me.RepositoryItemLookUpEdit7.ShowHeader = False
        Me.RepositoryItemLookUpEdit7.ShowPopupShadow = False
        Me.RepositoryItemLookUpEdit7.ValueMember = "UnitOfMeasure"
        '
        'RepositoryItemCheckEdit10
        '
        Me.RepositoryItemCheckEdit10.AutoHeight = False
        Me.RepositoryItemCheckEdit10.Name = "RepositoryItemCheckEdit10"
        '
        'devTabPageSatisfaction
        '
        Me.devTabPageSatisfaction.Controls.Add(Me.devGridSatisfaction)
        Me.devTabPageSatisfaction.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devTabPageSatisfaction.Name = "devTabPageSatisfaction"
        Me.devTabPageSatisfaction.Size = New System.Drawing.Size(735, 324)
        Me.devTabPageSatisfaction.Text = "Satisfaction"
        '
        'devGridSatisfaction
        '
        Me.devGridSatisfaction.Dock = System.Windows.Forms.DockStyle.Fill
        Me.devGridSatisfaction.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devGridSatisfaction.Location = New System.Drawing.Point(0, 0)
        Me.devGridSatisfaction.LookAndFeel.SkinName = "Office 2013"
        Me.devGridSatisfaction.LookAndFeel.UseDefaultLookAndFeel = False
        Me.devGridSatisfaction.MainView = Me.GridView5
        Me.devGridSatisfaction.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devGridSatisfaction.Name = "devGridSatisfaction"
        Me.devGridSatisfaction.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemHyperLinkEdit4, Me.RepositoryItemCheckEdit12, Me.RepositoryItemLookUpEdit8, Me.RepositoryItemTextEdit5, Me.RepositoryItemCheckEdit11, Me.RepositoryItemMemoEdit8, Me.RepositoryItemLookUpEdit9, Me.RepositoryItemMemoEdit9, Me.RepositoryItemCheckEdit13})
        Me.devGridSatisfaction.Size = New System.Drawing.Size(735, 324)
        Me.devGridSatisfaction.TabIndex = 124
        Me.devGridSatisfaction.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView5})
        '
        'GridView5
        '
        Me.GridView5.Appearance.Empty.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GridView5.Appearance.Empty.Options.UseBackColor = True
        Me.GridView5.Appearance.FocusedCell.BackColor = System.Drawing.Color.AliceBlue
        Me.GridView5.Appearance.FocusedCell.BorderColor = System.Drawing.Color.Black
        Me.GridView5.Appearance.FocusedCell.Options.UseBackColor = True
        Me.GridView5.Appearance.FocusedCell.Options.UseBorderColor = True
        Me.GridView5.Appearance.FocusedRow.BackColor = System.Drawing.Color.SkyBlue
        Me.GridView5.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GridView5.Appearance.HeaderPanel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GridView5.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.GridView5.Appearance.HorzLine.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.GridView5.Appearance.HorzLine.Options.UseForeColor = True
        Me.GridView5.Appearance.SelectedRow.BackColor = System.Drawing.Color.SkyBlue
        Me.GridView5.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GridView5.AppearancePrint.HeaderPanel.Options.UseTextOptions = True
        Me.GridView5.AppearancePrint.HeaderPanel.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.GridView5.AppearancePrint.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridView5.ColumnPanelRowHeight = 55
        Me.GridView5.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn34, Me.GridColumn35, Me.GridColumn36, Me.GridColumn37, Me.GridColumn38, Me.GridColumn39, Me.GridColumn40, Me.GridColumn41, Me.GridColumn42, Me.GridColumn43, Me.GridColumn44})
        Me.GridView5.GridControl = Me.devGridSatisfaction
        Me.GridView5.Name = "GridView5"
        Me.GridView5.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView5.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView5.OptionsBehavior.AllowFixedGroups = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView5.OptionsBehavior.AutoExpandAllGroups = True
        Me.GridView5.OptionsCustomization.AllowFilter = False
        Me.GridView5.OptionsCustomization.AllowGroup = False
        Me.GridView5.OptionsMenu.EnableColumnMenu = False
        Me.GridView5.OptionsPrint.PrintHeader = False
        Me.GridView5.OptionsPrint.PrintHorzLines = False
        Me.GridView5.OptionsPrint.PrintVertLines = False
        Me.GridView5.OptionsPrint.UsePrintStyles = False
        Me.GridView5.OptionsView.RowAutoHeight = True
        Me.GridView5.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.GridView5.OptionsView.ShowGroupPanel = False
        Me.GridView5.OptionsView.ShowIndicator = False
        Me.GridView5.OptionsView.ShowVerticalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView5.PaintStyleName = "Skin"
        Me.GridView5.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn44, DevExpress.Data.ColumnSortOrder.Descending)})
        '
        'GridColumn34
        '
        Me.GridColumn34.Caption = "ID"
        Me.GridColumn34.FieldName = "ID"
        Me.GridColumn34.Name = "GridColumn34"
        Me.GridColumn34.OptionsColumn.AllowEdit = False
        Me.GridColumn34.OptionsColumn.AllowFocus = False
        '
        'GridColumn35
        '
        Me.GridColumn35.Caption = "Type"
        Me.GridColumn35.FieldName = "Type"
        Me.GridColumn35.Name = "GridColumn35"
        '
        'GridColumn36
        '
        Me.GridColumn36.Caption = "LookupCode"
        Me.GridColumn36.FieldName = "LookupCode"
        Me.GridColumn36.Name = "GridColumn36"
        '
        'GridColumn37
        '
        Me.GridColumn37.Caption = "HasPopup"
        Me.GridColumn37.FieldName = "HasPopup"
        Me.GridColumn37.Name = "GridColumn37"
        '
        'GridColumn38
        '
        Me.GridColumn38.AppearanceCell.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GridColumn38.AppearanceCell.Options.UseBackColor = True
        Me.GridColumn38.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn38.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.GridColumn38.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridColumn38.AppearanceHeader.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GridColumn38.AppearanceHeader.Options.UseBackColor = True
        Me.GridColumn38.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn38.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn38.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.None
        Me.GridColumn38.AppearanceHeader.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GridColumn38.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridColumn38.Caption = "Action"
        Me.GridColumn38.ColumnEdit = Me.RepositoryItemMemoEdit8
        Me.GridColumn38.FieldName = "Measure"
        Me.GridColumn38.Name = "GridColumn38"
        Me.GridColumn38.OptionsColumn.AllowEdit = False
        Me.GridColumn38.OptionsColumn.AllowFocus = False
        Me.GridColumn38.OptionsColumn.AllowMove = False
        Me.GridColumn38.OptionsColumn.ReadOnly = True
        Me.GridColumn38.OptionsColumn.TabStop = False
        Me.GridColumn38.OptionsFilter.AllowAutoFilter = False
        Me.GridColumn38.OptionsFilter.AllowFilter = False
        Me.GridColumn38.Visible = True
        Me.GridColumn38.VisibleIndex = 0
        Me.GridColumn38.Width = 182
        '
        'RepositoryItemMemoEdit8
        '
        Me.RepositoryItemMemoEdit8.Name = "RepositoryItemMemoEdit8"
        Me.RepositoryItemMemoEdit8.ReadOnly = True
        Me.RepositoryItemMemoEdit8.ScrollBars = System.Windows.Forms.ScrollBars.None
        '
        'GridColumn39
        '
        Me.GridColumn39.AppearanceCell.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GridColumn39.AppearanceCell.Options.UseBackColor = True
        Me.GridColumn39.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn39.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.GridColumn39.AppearanceHeader.BackColor = System.Drawing.Color.White
        Me.GridColumn39.AppearanceHeader.Options.UseBackColor = True
        Me.GridColumn39.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn39.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn39.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.None
        Me.GridColumn39.AppearanceHeader.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GridColumn39.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridColumn39.Caption = "Practice to Date"
        Me.GridColumn39.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn39.FieldName = "Practice"
        Me.GridColumn39.Name = "GridColumn39"
        Me.GridColumn39.OptionsColumn.AllowEdit = False
        Me.GridColumn39.OptionsColumn.AllowFocus = False
        Me.GridColumn39.OptionsColumn.AllowMove = False
        Me.GridColumn39.OptionsColumn.ReadOnly = True
        Me.GridColumn39.OptionsFilter.AllowAutoFilter = False
        Me.GridColumn39.OptionsFilter.AllowFilter = False
        Me.GridColumn39.Visible = True
        Me.GridColumn39.VisibleIndex = 1
        Me.GridColumn39.Width = 66
        '
        'GridColumn40
        '
        Me.GridColumn40.AppearanceCell.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GridColumn40.AppearanceCell.Options.UseBackColor = True
        Me.GridColumn40.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn40.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.GridColumn40.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn40.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn40.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.None
        Me.GridColumn40.AppearanceHeader.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GridColumn40.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridColumn40.Caption = "Practice Goal"
        Me.GridColumn40.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn40.FieldName = "Goal"
        Me.GridColumn40.Name = "GridColumn40"
        Me.GridColumn40.OptionsColumn.AllowEdit = False
        Me.GridColumn40.OptionsColumn.AllowFocus = False
        Me.GridColumn40.OptionsColumn.ReadOnly = True
        Me.GridColumn40.Visible = True
        Me.GridColumn40.VisibleIndex = 2
        Me.GridColumn40.Width = 60
        '
        'GridColumn41
        '
        Me.GridColumn41.AppearanceCell.BackColor = System.Drawing.Color.White
        Me.GridColumn41.AppearanceCell.Options.UseBackColor = True
        Me.GridColumn41.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn41.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn41.AppearanceHeader.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GridColumn41.Caption = "Steps for Improvement"
        Me.GridColumn41.ColumnEdit = Me.RepositoryItemMemoEdit9
        Me.GridColumn41.FieldName = "StepsForImprovement"
        Me.GridColumn41.Name = "GridColumn41"
        Me.GridColumn41.Visible = True
        Me.GridColumn41.VisibleIndex = 3
        Me.GridColumn41.Width = 247
        '
        'RepositoryItemMemoEdit9
        '
        Me.RepositoryItemMemoEdit9.Name = "RepositoryItemMemoEdit9"
        '
        'GridColumn42
        '
        Me.GridColumn42.AppearanceCell.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GridColumn42.AppearanceCell.Options.UseBackColor = True
        Me.GridColumn42.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn42.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn42.AppearanceHeader.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GridColumn42.Caption = "Help"
        Me.GridColumn42.FieldName = "Help"
        Me.GridColumn42.Name = "GridColumn42"
        Me.GridColumn42.OptionsColumn.ReadOnly = True
        Me.GridColumn42.Width = 55
        '
        'GridColumn43
        '
        Me.GridColumn43.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn43.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn43.AppearanceHeader.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GridColumn43.Caption = "Remove"
        Me.GridColumn43.ColumnEdit = Me.RepositoryItemCheckEdit11
        Me.GridColumn43.FieldName = "RemoveFromActionPlan"
        Me.GridColumn43.Name = "GridColumn43"
        Me.GridColumn43.Visible = True
        Me.GridColumn43.VisibleIndex = 4
        Me.GridColumn43.Width = 63
        '
        'RepositoryItemCheckEdit11
        '
        Me.RepositoryItemCheckEdit11.AutoHeight = False
        Me.RepositoryItemCheckEdit11.Name = "RepositoryItemCheckEdit11"
        '
        'GridColumn44
        '
        Me.GridColumn44.AppearanceCell.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GridColumn44.AppearanceCell.Options.UseBackColor = True
        Me.GridColumn44.Caption = " "
        Me.GridColumn44.FieldName = "GridColumnSpacer"
        Me.GridColumn44.Name = "GridColumn44"
        Me.GridColumn44.OptionsColumn.AllowEdit = False
        Me.GridColumn44.OptionsColumn.AllowFocus = False
        Me.GridColumn44.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridColumn44.OptionsColumn.AllowMove = False
        Me.GridColumn44.OptionsColumn.AllowShowHide = False
        Me.GridColumn44.OptionsColumn.AllowSize = False
        Me.GridColumn44.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridColumn44.OptionsColumn.ReadOnly = True
        Me.GridColumn44.OptionsFilter.AllowAutoFilter = False
        Me.GridColumn44.OptionsFilter.AllowFilter = False
        Me.GridColumn44.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        Me.GridColumn44.Width = 24
        '
        'RepositoryItemHyperLinkEdit4
        '
        Me.RepositoryItemHyperLinkEdit4.AllowHtmlDraw = DevExpress.Utils.DefaultBoolean.[False]
        Me.RepositoryItemHyperLinkEdit4.AutoHeight = False
        Me.RepositoryItemHyperLinkEdit4.Caption = "Help"
        Me.RepositoryItemHyperLinkEdit4.LookAndFeel.SkinName = "Office 2013"
        Me.RepositoryItemHyperLinkEdit4.Name = "RepositoryItemHyperLinkEdit4"
        Me.RepositoryItemHyperLinkEdit4.SingleClick = True
        '
        'RepositoryItemCheckEdit12
        '
        Me.RepositoryItemCheckEdit12.Appearance.Options.UseTextOptions = True
        Me.RepositoryItemCheckEdit12.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.RepositoryItemCheckEdit12.AutoHeight = False
        Me.RepositoryItemCheckEdit12.Name = "RepositoryItemCheckEdit12"
        '
        'RepositoryItemLookUpEdit8
        '
        Me.RepositoryItemLookUpEdit8.AutoHeight = False
        Me.RepositoryItemLookUpEdit8.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEdit8.Name = "RepositoryItemLookUpEdit8"
        '
        'RepositoryItemTextEdit5
        '
        Me.RepositoryItemTextEdit5.AutoHeight = False
        Me.RepositoryItemTextEdit5.Name = "RepositoryItemTextEdit5"
        '
        'RepositoryItemLookUpEdit9
        '
        Me.RepositoryItemLookUpEdit9.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEdit9.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("UnitOfMeasure", "Unit", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[False])})
        Me.RepositoryItemLookUpEdit9.DisplayMember = "UnitOfMeasure"
        Me.RepositoryItemLookUpEdit9.DropDownRows = 2
        Me.RepositoryItemLookUpEdit9.Name = "RepositoryItemLookUpEdit9"
        Me.RepositoryItemLookUpEdit9.PopupSizeable = False
        Me.RepositoryItemLookUpEdit9.PopupWidth = 50
        Me.RepositoryItemLookUpEdit9.ShowFooter = False
        Me.RepositoryItemLookUpEdit9.ShowHeader = False
        Me.RepositoryItemLookUpEdit9.ShowPopupShadow = False
        Me.RepositoryItemLookUpEdit9.ValueMember = "UnitOfMeasure"
        '
        'RepositoryItemCheckEdit13
        '
        Me.RepositoryItemCheckEdit13.AutoHeight = False
        Me.RepositoryItemCheckEdit13.Name = "RepositoryItemCheckEdit13"
        '
        'devGridPrint
        '
        Me.devGridPrint.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.devGridPrint.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devGridPrint.Location = New System.Drawing.Point(410, 32)
        Me.devGridPrint.LookAndFeel.SkinName = "Office 2013"
        Me.devGridPrint.LookAndFeel.UseDefaultLookAndFeel = False
        Me.devGridPrint.MainView = Me.GridView6
        Me.devGridPrint.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devGridPrint.Name = "devGridPrint"
        Me.devGridPrint.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemHyperLinkEdit5, Me.RepositoryItemCheckEdit15, Me.RepositoryItemLookUpEdit10, Me.RepositoryItemTextEdit6, Me.RepositoryItemCheckEdit14, Me.RepositoryItemMemoEdit10, Me.RepositoryItemLookUpEdit11, Me.RepositoryItemMemoEdit11, Me.RepositoryItemCheckEdit16})
        Me.devGridPrint.Size = New System.Drawing.Size(360, 243)
        Me.devGridPrint.TabIndex = 5
        Me.devGridPrint.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView6})
        Me.devGridPrint.Visible = False
        '
        'GridView6
        '
        Me.GridView6.Appearance.Empty.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GridView6.Appearance.Empty.Options.UseBackColor = True
        Me.GridView6.Appearance.FocusedCell.BackColor = System.Drawing.Color.AliceBlue
        Me.GridView6.Appearance.FocusedCell.BorderColor = System.Drawing.Color.Black
        Me.GridView6.Appearance.FocusedCell.Options.UseBackColor = True
        Me.GridView6.Appearance.FocusedCell.Options.UseBorderColor = True
        Me.GridView6.Appearance.FocusedRow.BackColor = System.Drawing.Color.SkyBlue
        Me.GridView6.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GridView6.Appearance.HeaderPanel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GridView6.Appearance.HeaderPanel.Options.UseBackColor = True
        Me.GridView6.Appearance.HorzLine.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.GridView6.Appearance.HorzLine.Options.UseForeColor = True
        Me.GridView6.Appearance.SelectedRow.BackColor = System.Drawing.Color.SkyBlue
        Me.GridView6.Appearance.SelectedRow.Options.UseBackColor = True
        Me.GridView6.AppearancePrint.HeaderPanel.Options.UseTextOptions = True
        Me.GridView6.AppearancePrint.HeaderPanel.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.GridView6.AppearancePrint.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridView6.ColumnPanelRowHeight = 55
        Me.GridView6.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn8, Me.GridColumn45, Me.GridColumn46, Me.GridColumn47, Me.GridColumn48, Me.GridColumn49, Me.GridColumn50, Me.GridColumn51, Me.GridColumn52, Me.GridColumn54, Me.GridColumn53})
        Me.GridView6.GridControl = Me.devGridPrint
        Me.GridView6.Name = "GridView6"
        Me.GridView6.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView6.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView6.OptionsBehavior.AllowFixedGroups = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView6.OptionsBehavior.AutoExpandAllGroups = True
        Me.GridView6.OptionsCustomization.AllowFilter = False
        Me.GridView6.OptionsCustomization.AllowGroup = False
        Me.GridView6.OptionsMenu.EnableColumnMenu = False
        Me.GridView6.OptionsPrint.PrintHeader = False
        Me.GridView6.OptionsPrint.PrintHorzLines = False
        Me.GridView6.OptionsPrint.PrintVertLines = False
        Me.GridView6.OptionsPrint.UsePrintStyles = False
        Me.GridView6.OptionsView.RowAutoHeight = True
        Me.GridView6.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.GridView6.OptionsView.ShowGroupPanel = False
        Me.GridView6.OptionsView.ShowIndicator = False
        Me.GridView6.OptionsView.ShowVerticalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView6.PaintStyleName = "Skin"
        Me.GridView6.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn54, DevExpress.Data.ColumnSortOrder.Descending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn53, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumn8
        '
        Me.GridColumn8.Caption = "ID"
        Me.GridColumn8.FieldName = "ID"
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.OptionsColumn.AllowEdit = False
        Me.GridColumn8.OptionsColumn.AllowFocus = False
        '
        'GridColumn45
        '
        Me.GridColumn45.Caption = "Type"
        Me.GridColumn45.FieldName = "Type"
        Me.GridColumn45.Name = "GridColumn45"
        '
        'GridColumn46
        '
        Me.GridColumn46.Caption = "LookupCode"
        Me.GridColumn46.FieldName = "LookupCode"
        Me.GridColumn46.Name = "GridColumn46"
        '
        'GridColumn47
        '
        Me.GridColumn47.Caption = "HasPopup"
        Me.GridColumn47.FieldName = "HasPopup"
        Me.GridColumn47.Name = "GridColumn47"
        '
        'GridColumn48
        '
        Me.GridColumn48.AppearanceCell.BackColor = System.Drawing.Color.White
        Me.GridColumn48.AppearanceCell.Options.UseBackColor = True
        Me.GridColumn48.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn48.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.GridColumn48.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridColumn48.AppearanceHeader.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GridColumn48.AppearanceHeader.Options.UseBackColor = True
        Me.GridColumn48.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn48.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn48.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.None
        Me.GridColumn48.AppearanceHeader.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GridColumn48.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridColumn48.Caption = "Action"
        Me.GridColumn48.ColumnEdit = Me.RepositoryItemMemoEdit10
        Me.GridColumn48.FieldName = "Measure"
        Me.GridColumn48.Name = "GridColumn48"
        Me.GridColumn48.OptionsColumn.AllowEdit = False
        Me.GridColumn48.OptionsColumn.AllowFocus = False
        Me.GridColumn48.OptionsColumn.AllowMove = False
        Me.GridColumn48.OptionsColumn.ReadOnly = True
        Me.GridColumn48.OptionsColumn.TabStop = False
        Me.GridColumn48.OptionsFilter.AllowAutoFilter = False
        Me.GridColumn48.OptionsFilter.AllowFilter = False
        Me.GridColumn48.Visible = True
        Me.GridColumn48.VisibleIndex = 0
        Me.GridColumn48.Width = 182
        '
        'RepositoryItemMemoEdit10
        '
        Me.RepositoryItemMemoEdit10.Name = "RepositoryItemMemoEdit10"
        Me.RepositoryItemMemoEdit10.ReadOnly = True
        Me.RepositoryItemMemoEdit10.ScrollBars = System.Windows.Forms.ScrollBars.None
        '
        'GridColumn49
        '
        Me.GridColumn49.AppearanceCell.BackColor = System.Drawing.Color.White
        Me.GridColumn49.AppearanceCell.Options.UseBackColor = True
        Me.GridColumn49.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn49.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.GridColumn49.AppearanceHeader.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GridColumn49.AppearanceHeader.Options.UseBackColor = True
        Me.GridColumn49.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn49.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn49.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.None
        Me.GridColumn49.AppearanceHeader.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GridColumn49.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridColumn49.Caption = "Practice to Date"
        Me.GridColumn49.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn49.FieldName = "Practice"
        Me.GridColumn49.Name = "GridColumn49"
        Me.GridColumn49.OptionsColumn.AllowEdit = False
        Me.GridColumn49.OptionsColumn.AllowFocus = False
        Me.GridColumn49.OptionsColumn.AllowMove = False
        Me.GridColumn49.OptionsColumn.ReadOnly = True
        Me.GridColumn49.OptionsFilter.AllowAutoFilter = False
        Me.GridColumn49.OptionsFilter.AllowFilter = False
        Me.GridColumn49.Visible = True
        Me.GridColumn49.VisibleIndex = 1
        Me.GridColumn49.Width = 66
        '
        'GridColumn50
        '
        Me.GridColumn50.AppearanceCell.BackColor = System.Drawing.Color.White
        Me.GridColumn50.AppearanceCell.Options.UseBackColor = True
        Me.GridColumn50.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn50.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.GridColumn50.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn50.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn50.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.None
        Me.GridColumn50.AppearanceHeader.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GridColumn50.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridColumn50.Caption = "Practice Goal"
        Me.GridColumn50.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn50.FieldName = "Goal"
        Me.GridColumn50.Name = "GridColumn50"
        Me.GridColumn50.OptionsColumn.AllowEdit = False
        Me.GridColumn50.OptionsColumn.AllowFocus = False
        Me.GridColumn50.OptionsColumn.ReadOnly = True
        Me.GridColumn50.Visible = True
        Me.GridColumn50.VisibleIndex = 2
        Me.GridColumn50.Width = 60
        '
        'GridColumn51
        '
        Me.GridColumn51.AppearanceCell.BackColor = System.Drawing.Color.White
        Me.GridColumn51.AppearanceCell.Options.UseBackColor = True
        Me.GridColumn51.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn51.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumn51.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn51.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn51.AppearanceHeader.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GridColumn51.Caption = "Steps for Improvement"
        Me.GridColumn51.ColumnEdit = Me.RepositoryItemMemoEdit11
        Me.GridColumn51.FieldName = "StepsForImprovement"
        Me.GridColumn51.Name = "GridColumn51"
        Me.GridColumn51.Visible = True
        Me.GridColumn51.VisibleIndex = 3
        Me.GridColumn51.Width = 247
        '
        'RepositoryItemMemoEdit11
        '
        Me.RepositoryItemMemoEdit11.Name = "RepositoryItemMemoEdit11"
        '
        'GridColumn52
        '
        Me.GridColumn52.AppearanceCell.BackColor = System.Drawing.Color.White
        Me.GridColumn52.AppearanceCell.Options.UseBackColor = True
        Me.GridColumn52.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn52.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn52.AppearanceHeader.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GridColumn52.Caption = "Help"
        Me.GridColumn52.FieldName = "Help"
        Me.GridColumn52.Name = "GridColumn52"
        Me.GridColumn52.OptionsColumn.ReadOnly = True
        Me.GridColumn52.Width = 55
        '
        'GridColumn54
        '
        Me.GridColumn54.AppearanceCell.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GridColumn54.AppearanceCell.Options.UseBackColor = True
        Me.GridColumn54.Caption = " "
        Me.GridColumn54.FieldName = "GridColumnSpacer"
        Me.GridColumn54.Name = "GridColumn54"
        Me.GridColumn54.OptionsColumn.AllowEdit = False
        Me.GridColumn54.OptionsColumn.AllowFocus = False
        Me.GridColumn54.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridColumn54.OptionsColumn.AllowMove = False
        Me.GridColumn54.OptionsColumn.AllowShowHide = False
        Me.GridColumn54.OptionsColumn.AllowSize = False
        Me.GridColumn54.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridColumn54.OptionsColumn.ReadOnly = True
        Me.GridColumn54.OptionsFilter.AllowAutoFilter = False
        Me.GridColumn54.OptionsFilter.AllowFilter = False
        Me.GridColumn54.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        Me.GridColumn54.Width = 24
        '
        'GridColumn53
        '
        Me.GridColumn53.AppearanceHeader.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GridColumn53.AppearanceHeader.Options.UseBackColor = True
        Me.GridColumn53.Caption = "Type"
        Me.GridColumn53.FieldName = "Type1"
        Me.GridColumn53.Name = "GridColumn53"
        Me.GridColumn53.SortMode = DevExpress.XtraGrid.ColumnSortMode.DisplayText
        Me.GridColumn53.Visible = True
        Me.GridColumn53.VisibleIndex = 4
        '
        'RepositoryItemHyperLinkEdit5
        '
        Me.RepositoryItemHyperLinkEdit5.AllowHtmlDraw = DevExpress.Utils.DefaultBoolean.[False]
        Me.RepositoryItemHyperLinkEdit5.AutoHeight = False
        Me.RepositoryItemHyperLinkEdit5.Caption = "Help"
        Me.RepositoryItemHyperLinkEdit5.LookAndFeel.SkinName = "Office 2013"
        Me.RepositoryItemHyperLinkEdit5.Name = "RepositoryItemHyperLinkEdit5"
        Me.RepositoryItemHyperLinkEdit5.SingleClick = True
        '
        'RepositoryItemCheckEdit15
        '
        Me.RepositoryItemCheckEdit15.Appearance.Options.UseTextOptions = True
        Me.RepositoryItemCheckEdit15.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.RepositoryItemCheckEdit15.AutoHeight = False
        Me.RepositoryItemCheckEdit15.Name = "RepositoryItemCheckEdit15"
        '
        'RepositoryItemLookUpEdit10
        '
        Me.RepositoryItemLookUpEdit10.AutoHeight = False
        Me.RepositoryItemLookUpEdit10.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEdit10.Name = "RepositoryItemLookUpEdit10"
        '
        'RepositoryItemTextEdit6
        '
        Me.RepositoryItemTextEdit6.AutoHeight = False
        Me.RepositoryItemTextEdit6.Name = "RepositoryItemTextEdit6"
        '
        'RepositoryItemCheckEdit14
        '
        Me.RepositoryItemCheckEdit14.AutoHeight = False
        Me.RepositoryItemCheckEdit14.Name = "RepositoryItemCheckEdit14"
        Me.RepositoryItemCheckEdit14.NullStyle = DevExpress.XtraEditors.Controls.StyleIndeterminate.Unchecked
        '
        'RepositoryItemLookUpEdit11
        '
        Me.RepositoryItemLookUpEdit11.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEdit11.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("UnitOfMeasure", "Unit", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[False])})
        Me.RepositoryItemLookUpEdit11.DisplayMember = "UnitOfMeasure"
        Me.RepositoryItemLookUpEdit11.DropDownRows = 2
        Me.RepositoryItemLookUpEdit11.Name = "RepositoryItemLookUpEdit11"
        Me.RepositoryItemLookUpEdit11.PopupSizeable = False
        Me.RepositoryItemLookUpEdit11.PopupWidth = 50
        Me.RepositoryItemLookUpEdit11.ShowFooter = False
        Me.RepositoryItemLookUpEdit11.ShowHeader = False
        Me.RepositoryItemLookUpEdit11.ShowPopupShadow = False
        Me.RepositoryItemLookUpEdit11.ValueMember = "UnitOfMeasure"
        '
        'RepositoryItemCheckEdit16
        '
        Me.RepositoryItemCheckEdit16.AutoHeight = False
        Me.RepositoryItemCheckEdit16.Name = "RepositoryItemCheckEdit16"
        '
        'devButtonPrevTab
        '
        Me.devButtonPrevTab.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.devButtonPrevTab.Location = New System.Drawing.Point(607, 256)
        Me.devButtonPrevTab.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devButtonPrevTab.Name = "devButtonPrevTab"
        Me.devButtonPrevTab.Size = New System.Drawing.Size(65, 19)
        Me.devButtonPrevTab.TabIndex = 1
        Me.devButtonPrevTab.Text = "Prev Tab"
        '
        'devButtonNextTab
        '
        Me.devButtonNextTab.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.devButtonNextTab.Location = New System.Drawing.Point(678, 256)
        Me.devButtonNextTab.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devButtonNextTab.Name = "devButtonNextTab"
        Me.devButtonNextTab.Size = New System.Drawing.Size(65, 19)
        Me.devButtonNextTab.TabIndex = 2
        Me.devButtonNextTab.Text = "Next Tab"
        '
        'LabelControl1
        '
        Me.LabelControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl1.Location = New System.Drawing.Point(21, 72)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(738, 168)
        Me.LabelControl1.TabIndex = 4
        Me.LabelControl1.Text = resources.GetString("LabelControl1.Text")
        Me.LabelControl1.UseWaitCursor = True
        '
        'ContinuousImprovementStepResultsActionPlan
        '
        Me.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Appearance.Options.UseBackColor = True
        Me.Margin = New System.Windows.Forms.Padding(3)
        Me.Name = "ContinuousImprovementStepResultsActionPlan"
        Me.Size = New System.Drawing.Size(782, 685)
        Me.ScrollableControl.ResumeLayout(False)
        Me.ScrollableControl.PerformLayout()
        CType(Me.devTabControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.devTabControl.ResumeLayout(False)
        Me.devTabPageFinancial.ResumeLayout(False)
        CType(Me.devGridFinancial, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemMemoEditQuestion, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemMemoEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEditSelect, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemHyperLinkEditHelp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEditYesNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEditUnitOfMeasure, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.devTabPageOperational.ResumeLayout(False)
        CType(Me.devGridOperational, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemMemoEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemMemoEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemHyperLinkEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.devTabPageClinicalPreventive.ResumeLayout(False)
        CType(Me.devGridClinicalPreventive, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemMemoEdit4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemMemoEdit5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemHyperLinkEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.devTabPageClinicalDiseases.ResumeLayout(False)
        CType(Me.devGridClinicalDiseases, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemMemoEdit6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemMemoEdit7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemHyperLinkEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.devTabPageSatisfaction.ResumeLayout(False)
        CType(Me.devGridSatisfaction, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemMemoEdit8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemMemoEdit9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemHyperLinkEdit4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devGridPrint, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemMemoEdit10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemMemoEdit11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemHyperLinkEdit5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit16, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
