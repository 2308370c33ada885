Partial Class ContinuousImprovementStepResultsSummary1
    Inherits RendaVia.ToolStepControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.RepositoryItemMemoEditQuestion = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.GridView8 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridView9 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl()
        Me.devTabControl = New DevExpress.XtraTab.XtraTabControl()
        Me.devTabPageFinancial = New DevExpress.XtraTab.XtraTabPage()
        Me.devGridFinancial = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gridColumnID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gridColumnType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnLookupCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnHasPopup = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnAction = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gridColumnPractice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnGoal = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnSpacer = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.devTabPageOperational = New DevExpress.XtraTab.XtraTabPage()
        Me.devGridExpense = New DevExpress.XtraGrid.GridControl()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnAction2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemMemoEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn11 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemHyperLinkEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit()
        Me.RepositoryItemCheckEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.RepositoryItemLookUpEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.RepositoryItemTextEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.RepositoryItemLookUpEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.RepositoryItemMemoEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit()
        Me.RepositoryItemCheckEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.devTabPageClinicalPreventive = New DevExpress.XtraTab.XtraTabPage()
        Me.devGridMU1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn12 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn13 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn14 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn15 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnAction3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemMemoEdit4 = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit()
        Me.GridColumn17 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn18 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn22 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemHyperLinkEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit()
        Me.RepositoryItemCheckEdit5 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.RepositoryItemLookUpEdit4 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.RepositoryItemTextEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.RepositoryItemCheckEdit4 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.RepositoryItemLookUpEdit5 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.RepositoryItemMemoEdit5 = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit()
        Me.RepositoryItemCheckEdit6 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.devTabPageClinicalDiseases = New DevExpress.XtraTab.XtraTabPage()
        Me.devGridMU2 = New DevExpress.XtraGrid.GridControl()
        Me.GridView4 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn23 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn24 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn25 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn26 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnAction4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemMemoEdit6 = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit()
        Me.GridColumn28 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn29 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn33 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemHyperLinkEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit()
        Me.RepositoryItemCheckEdit8 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.RepositoryItemLookUpEdit6 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.RepositoryItemTextEdit4 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.RepositoryItemCheckEdit7 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.RepositoryItemLookUpEdit7 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.RepositoryItemMemoEdit7 = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit()
        Me.RepositoryItemCheckEdit10 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.devTabPageMortality = New DevExpress.XtraTab.XtraTabPage()
        Me.devGridMortality = New DevExpress.XtraGrid.GridControl()
        Me.GridView5 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn34 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn35 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn36 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn37 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnAction5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemMemoEdit8 = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit()
        Me.GridColumn39 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn40 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn44 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemHyperLinkEdit4 = New DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit()
        Me.RepositoryItemCheckEdit12 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.RepositoryItemLookUpEdit8 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.RepositoryItemTextEdit5 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.RepositoryItemCheckEdit11 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.RepositoryItemLookUpEdit9 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.RepositoryItemMemoEdit9 = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit()
        Me.RepositoryItemCheckEdit13 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.devTabPageStatisfaction = New DevExpress.XtraTab.XtraTabPage()
        Me.devGridSatisfaction = New DevExpress.XtraGrid.GridControl()
        Me.GridView6 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn9 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn10 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn16 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemMemoEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit()
        Me.GridColumn19 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn20 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn21 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemHyperLinkEdit5 = New DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit()
        Me.RepositoryItemCheckEdit9 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.RepositoryItemLookUpEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.RepositoryItemCheckEdit14 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.RepositoryItemLookUpEdit10 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.RepositoryItemMemoEdit10 = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit()
        Me.RepositoryItemCheckEdit15 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.Timer = New System.Windows.Forms.Timer(Me.components)
        Me.devLookUpEditYear = New DevExpress.XtraEditors.LookUpEdit()
        Me.LblProvider = New DevExpress.XtraEditors.LabelControl()
        Me.lblHelpLink = New DevExpress.XtraEditors.LabelControl()
        Me.LblInstruction1 = New DevExpress.XtraEditors.LabelControl()
        Me.ScrollableControl.SuspendLayout()
        CType(Me.RepositoryItemMemoEditQuestion, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devTabControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.devTabControl.SuspendLayout()
        Me.devTabPageFinancial.SuspendLayout()
        CType(Me.devGridFinancial, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.devTabPageOperational.SuspendLayout()
        CType(Me.devGridExpense, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMemoEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemHyperLinkEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMemoEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.devTabPageClinicalPreventive.SuspendLayout()
        CType(Me.devGridMU1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMemoEdit4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemHyperLinkEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMemoEdit5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.devTabPageClinicalDiseases.SuspendLayout()
        CType(Me.devGridMU2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMemoEdit6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemHyperLinkEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMemoEdit7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.devTabPageMortality.SuspendLayout()
        CType(Me.devGridMortality, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMemoEdit8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemHyperLinkEdit4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMemoEdit9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit13, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.devTabPageStatisfaction.SuspendLayout()
        CType(Me.devGridSatisfaction, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMemoEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemHyperLinkEdit5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMemoEdit10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devLookUpEditYear.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ScrollableControl
        '
        Me.ScrollableControl.Appearance.BackColor = System.Drawing.Color.DarkGray
        Me.ScrollableControl.Appearance.Options.UseBackColor = True
        Me.ScrollableControl.Controls.Add(Me.LblInstruction1)
        Me.ScrollableControl.Controls.Add(Me.lblHelpLink)
        Me.ScrollableControl.Controls.Add(Me.devLookUpEditYear)
        Me.ScrollableControl.Controls.Add(Me.LblProvider)
        Me.ScrollableControl.Controls.Add(Me.devTabControl)
        Me.ScrollableControl.Controls.Add(Me.LabelControl17)
        Me.ScrollableControl.Controls.Add(Me.LabelControl16)
        Me.ScrollableControl.FireScrollEventOnMouseWheel = True
        Me.ScrollableControl.Margin = New System.Windows.Forms.Padding(3)
        Me.ScrollableControl.Size = New System.Drawing.Size(782, 722)
        '
        'RepositoryItemMemoEditQuestion
        '
        Me.RepositoryItemMemoEditQuestion.LookAndFeel.SkinName = "Office 2013"
        Me.RepositoryItemMemoEditQuestion.Name = "RepositoryItemMemoEditQuestion"
        Me.RepositoryItemMemoEditQuestion.ReadOnly = True
        Me.RepositoryItemMemoEditQuestion.ScrollBars = System.Windows.Forms.ScrollBars.None
        '
        'LabelControl17
        '
        Me.LabelControl17.Location = New System.Drawing.Point(36, 679)
        Me.LabelControl17.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(0, 16)
        Me.LabelControl17.TabIndex = 18
        '
        'GridView8
        '
        Me.GridView8.Name = "GridView8"
        '
        'GridView9
        '
        Me.GridView9.Name = "GridView9"
        '
        'LabelControl16
        '
        Me.LabelControl16.Appearance.Font = New System.Drawing.Font("Segoe UI", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl16.Appearance.ForeColor = System.Drawing.Color.LightSlateGray
        Me.LabelControl16.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl16.LineLocation = DevExpress.XtraEditors.LineLocation.Bottom
        Me.LabelControl16.Location = New System.Drawing.Point(19, 33)
        Me.LabelControl16.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(335, 31)
        Me.LabelControl16.TabIndex = 17
        Me.LabelControl16.Tag = "AUTO_PAGETITLE"
        Me.LabelControl16.Text = "Continuous Improvement Details"
        '
        'devTabControl
        '
        Me.devTabControl.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.devTabControl.Location = New System.Drawing.Point(20, 202)
        Me.devTabControl.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devTabControl.Name = "devTabControl"
        Me.devTabControl.SelectedTabPage = Me.devTabPageFinancial
        Me.devTabControl.Size = New System.Drawing.Size(747, 500)
        Me.devTabControl.TabIndex = 21
        Me.devTabControl.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.devTabPageFinancial, Me.devTabPageOperational, Me.devTabPageClinicalPreventive, Me.devTabPageClinicalDiseases, Me.devTabPageMortality, Me.devTabPageStatisfaction})
        Me.devTabControl.Tag = ""
        '
        'devTabPageFinancial
        '
        Me.devTabPageFinancial.AutoScroll = True
        Me.devTabPageFinancial.Controls.Add(Me.devGridFinancial)
        Me.devTabPageFinancial.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devTabPageFinancial.Name = "devTabPageFinancial"
        Me.devTabPageFinancial.Size = New System.Drawing.Size(741, 469)
        Me.devTabPageFinancial.Text = "Revenue"
        '
        'devGridFinancial
        '
        Me.devGridFinancial.Dock = System.Windows.Forms.DockStyle.Fill
        Me.devGridFinancial.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devGridFinancial.Location = New System.Drawing.Point(0, 0)
        Me.devGridFinancial.LookAndFeel.SkinName = "Office 2013"
        Me.devGridFinancial.LookAndFeel.UseDefaultLookAndFeel = False
        Me.devGridFinancial.MainView = Me.GridView1
        Me.devGridFinancial.Margin = New System.Windows.Forms.Padding(0, 0, 3, 2)
        Me.devGridFinancial.Name = "devGridFinancial"
        Me.devGridFinancial.Size = New System.Drawing.Size(741, 469)
        Me.devGridFinancial.TabIndex = 0
        Me.devGridFinancial.Tag = ""
        Me.devGridFinancial.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Appearance.Empty.BackColor = System.Drawing.Color.White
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
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gridColumnID, Me.gridColumnType, Me.GridColumnLookupCode, Me.GridColumnHasPopup, Me.GridColumnAction, Me.gridColumnPractice, Me.GridColumnGoal, Me.GridColumnSpacer})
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
        'GridColumnAction
        '
        Me.GridColumnAction.AppearanceCell.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GridColumnAction.AppearanceCell.Options.UseBackColor = True
        Me.GridColumnAction.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumnAction.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.GridColumnAction.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridColumnAction.AppearanceHeader.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GridColumnAction.AppearanceHeader.Options.UseBackColor = True
        Me.GridColumnAction.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumnAction.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumnAction.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.None
        Me.GridColumnAction.AppearanceHeader.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GridColumnAction.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridColumnAction.Caption = "Action"
        Me.GridColumnAction.ColumnEdit = Me.RepositoryItemMemoEditQuestion
        Me.GridColumnAction.FieldName = "Measure"
        Me.GridColumnAction.Name = "GridColumnAction"
        Me.GridColumnAction.OptionsColumn.AllowEdit = False
        Me.GridColumnAction.OptionsColumn.AllowFocus = False
        Me.GridColumnAction.OptionsColumn.AllowMove = False
        Me.GridColumnAction.OptionsColumn.ReadOnly = True
        Me.GridColumnAction.OptionsColumn.TabStop = False
        Me.GridColumnAction.OptionsFilter.AllowAutoFilter = False
        Me.GridColumnAction.OptionsFilter.AllowFilter = False
        Me.GridColumnAction.Visible = True
        Me.GridColumnAction.VisibleIndex = 0
        Me.GridColumnAction.Width = 182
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
        Me.gridColumnPractice.Caption = "Annual ROI"
        Me.gridColumnPractice.DisplayFormat.FormatString = "{0:$#,##0}"
        Me.gridColumnPractice.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.gridColumnPractice.FieldName = "ROIToDate"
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
        Me.GridColumnGoal.Caption = "ROI Goal"
        Me.GridColumnGoal.DisplayFormat.FormatString = "{0:$#,##0}"
        Me.GridColumnGoal.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GridColumnGoal.FieldName = "ROIGoal"
        Me.GridColumnGoal.Name = "GridColumnGoal"
        Me.GridColumnGoal.OptionsColumn.AllowEdit = False
        Me.GridColumnGoal.OptionsColumn.AllowFocus = False
        Me.GridColumnGoal.OptionsColumn.ReadOnly = True
        Me.GridColumnGoal.Visible = True
        Me.GridColumnGoal.VisibleIndex = 2
        Me.GridColumnGoal.Width = 60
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
        'devTabPageOperational
        '
        Me.devTabPageOperational.Controls.Add(Me.devGridExpense)
        Me.devTabPageOperational.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devTabPageOperational.Name = "devTabPageOperational"
        Me.devTabPageOperational.Size = New System.Drawing.Size(741, 469)
        Me.devTabPageOperational.Text = "Expenses"
        '
        'devGridExpense
        '
        Me.devGridExpense.Dock = System.Windows.Forms.DockStyle.Fill
        Me.devGridExpense.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devGridExpense.Location = New System.Drawing.Point(0, 0)
        Me.devGridExpense.LookAndFeel.SkinName = "Office 2013"
        Me.devGridExpense.LookAndFeel.UseDefaultLookAndFeel = False
        Me.devGridExpense.MainView = Me.GridView2
        Me.devGridExpense.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devGridExpense.Name = "devGridExpense"
        Me.devGridExpense.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemHyperLinkEdit1, Me.RepositoryItemCheckEdit2, Me.RepositoryItemLookUpEdit2, Me.RepositoryItemTextEdit2, Me.RepositoryItemCheckEdit1, Me.RepositoryItemMemoEdit2, Me.RepositoryItemLookUpEdit3, Me.RepositoryItemMemoEdit3, Me.RepositoryItemCheckEdit3})
        Me.devGridExpense.Size = New System.Drawing.Size(741, 469)
        Me.devGridExpense.TabIndex = 123
        Me.devGridExpense.Tag = ""
        Me.devGridExpense.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView2})
        '
        'GridView2
        '
        Me.GridView2.Appearance.Empty.BackColor = System.Drawing.Color.White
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
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn2, Me.GridColumn3, Me.GridColumn4, Me.GridColumnAction2, Me.GridColumn6, Me.GridColumn7, Me.GridColumn11})
        Me.GridView2.GridControl = Me.devGridExpense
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
        'GridColumnAction2
        '
        Me.GridColumnAction2.AppearanceCell.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GridColumnAction2.AppearanceCell.Options.UseBackColor = True
        Me.GridColumnAction2.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumnAction2.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.GridColumnAction2.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridColumnAction2.AppearanceHeader.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GridColumnAction2.AppearanceHeader.Options.UseBackColor = True
        Me.GridColumnAction2.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumnAction2.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumnAction2.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.None
        Me.GridColumnAction2.AppearanceHeader.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GridColumnAction2.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridColumnAction2.Caption = "Action"
        Me.GridColumnAction2.ColumnEdit = Me.RepositoryItemMemoEdit2
        Me.GridColumnAction2.FieldName = "Measure"
        Me.GridColumnAction2.Name = "GridColumnAction2"
        Me.GridColumnAction2.OptionsColumn.AllowEdit = False
        Me.GridColumnAction2.OptionsColumn.AllowFocus = False
        Me.GridColumnAction2.OptionsColumn.AllowMove = False
        Me.GridColumnAction2.OptionsColumn.ReadOnly = True
        Me.GridColumnAction2.OptionsColumn.TabStop = False
        Me.GridColumnAction2.OptionsFilter.AllowAutoFilter = False
        Me.GridColumnAction2.OptionsFilter.AllowFilter = False
        Me.GridColumnAction2.Visible = True
        Me.GridColumnAction2.VisibleIndex = 0
        Me.GridColumnAction2.Width = 182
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
        Me.GridColumn6.Caption = "Annual ROI"
        Me.GridColumn6.DisplayFormat.FormatString = "{0:$#,##0}"
        Me.GridColumn6.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GridColumn6.FieldName = "ROIToDate"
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
        Me.GridColumn7.Caption = "ROI Goal"
        Me.GridColumn7.DisplayFormat.FormatString = "{0:$#,##0}"
        Me.GridColumn7.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GridColumn7.FieldName = "ROIGoal"
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.OptionsColumn.AllowEdit = False
        Me.GridColumn7.OptionsColumn.AllowFocus = False
        Me.GridColumn7.OptionsColumn.ReadOnly = True
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 2
        Me.GridColumn7.Width = 60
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
        Me.RepositoryItemCheckEdit2.Caption = "Check"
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
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.Caption = "Check"
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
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
        'RepositoryItemMemoEdit3
        '
        Me.RepositoryItemMemoEdit3.Name = "RepositoryItemMemoEdit3"
        '
        'RepositoryItemCheckEdit3
        '
        Me.RepositoryItemCheckEdit3.AutoHeight = False
        Me.RepositoryItemCheckEdit3.Caption = "Check"
        Me.RepositoryItemCheckEdit3.Name = "RepositoryItemCheckEdit3"
        '
        'devTabPageClinicalPreventive
        '
        Me.devTabPageClinicalPreventive.Controls.Add(Me.devGridMU1)
        Me.devTabPageClinicalPreventive.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devTabPageClinicalPreventive.Name = "devTabPageClinicalPreventive"
        Me.devTabPageClinicalPreventive.Size = New System.Drawing.Size(741, 469)
        Me.devTabPageClinicalPreventive.Text = "Labor Savings"
        '
        'devGridMU1
        '
        Me.devGridMU1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.devGridMU1.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devGridMU1.Location = New System.Drawing.Point(0, 0)
        Me.devGridMU1.LookAndFeel.SkinName = "Office 2013"
        Me.devGridMU1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.devGridMU1.MainView = Me.GridView3
        Me.devGridMU1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devGridMU1.Name = "devGridMU1"
        Me.devGridMU1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemHyperLinkEdit2, Me.RepositoryItemCheckEdit5, Me.RepositoryItemLookUpEdit4, Me.RepositoryItemTextEdit3, Me.RepositoryItemCheckEdit4, Me.RepositoryItemMemoEdit4, Me.RepositoryItemLookUpEdit5, Me.RepositoryItemMemoEdit5, Me.RepositoryItemCheckEdit6})
        Me.devGridMU1.Size = New System.Drawing.Size(741, 469)
        Me.devGridMU1.TabIndex = 124
        Me.devGridMU1.Tag = ""
        Me.devGridMU1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView3})
        '
        'GridView3
        '
        Me.GridView3.Appearance.Empty.BackColor = System.Drawing.Color.White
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
        Me.GridView3.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn12, Me.GridColumn13, Me.GridColumn14, Me.GridColumn15, Me.GridColumnAction3, Me.GridColumn17, Me.GridColumn18, Me.GridColumn22})
        Me.GridView3.GridControl = Me.devGridMU1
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
        'GridColumnAction3
        '
        Me.GridColumnAction3.AppearanceCell.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GridColumnAction3.AppearanceCell.Options.UseBackColor = True
        Me.GridColumnAction3.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumnAction3.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.GridColumnAction3.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridColumnAction3.AppearanceHeader.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GridColumnAction3.AppearanceHeader.Options.UseBackColor = True
        Me.GridColumnAction3.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumnAction3.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumnAction3.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.None
        Me.GridColumnAction3.AppearanceHeader.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GridColumnAction3.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridColumnAction3.Caption = "Action"
        Me.GridColumnAction3.ColumnEdit = Me.RepositoryItemMemoEdit4
        Me.GridColumnAction3.FieldName = "Measure"
        Me.GridColumnAction3.Name = "GridColumnAction3"
        Me.GridColumnAction3.OptionsColumn.AllowEdit = False
        Me.GridColumnAction3.OptionsColumn.AllowFocus = False
        Me.GridColumnAction3.OptionsColumn.AllowMove = False
        Me.GridColumnAction3.OptionsColumn.ReadOnly = True
        Me.GridColumnAction3.OptionsColumn.TabStop = False
        Me.GridColumnAction3.OptionsFilter.AllowAutoFilter = False
        Me.GridColumnAction3.OptionsFilter.AllowFilter = False
        Me.GridColumnAction3.Visible = True
        Me.GridColumnAction3.VisibleIndex = 0
        Me.GridColumnAction3.Width = 182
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
        Me.GridColumn17.Caption = "Annual ROI"
        Me.GridColumn17.DisplayFormat.FormatString = "{0:$#,##0}"
        Me.GridColumn17.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GridColumn17.FieldName = "ROIToDate"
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
        Me.GridColumn18.Caption = "ROI Goal"
        Me.GridColumn18.DisplayFormat.FormatString = "{0:$#,##0}"
        Me.GridColumn18.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GridColumn18.FieldName = "ROIGoal"
        Me.GridColumn18.Name = "GridColumn18"
        Me.GridColumn18.OptionsColumn.AllowEdit = False
        Me.GridColumn18.OptionsColumn.AllowFocus = False
        Me.GridColumn18.OptionsColumn.ReadOnly = True
        Me.GridColumn18.Visible = True
        Me.GridColumn18.VisibleIndex = 2
        Me.GridColumn18.Width = 60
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
        Me.RepositoryItemCheckEdit5.Caption = "Check"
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
        'RepositoryItemCheckEdit4
        '
        Me.RepositoryItemCheckEdit4.AutoHeight = False
        Me.RepositoryItemCheckEdit4.Caption = "Check"
        Me.RepositoryItemCheckEdit4.Name = "RepositoryItemCheckEdit4"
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
        'RepositoryItemMemoEdit5
        '
        Me.RepositoryItemMemoEdit5.Name = "RepositoryItemMemoEdit5"
        '
        'RepositoryItemCheckEdit6
        '
        Me.RepositoryItemCheckEdit6.AutoHeight = False
        Me.RepositoryItemCheckEdit6.Caption = "Check"
        Me.RepositoryItemCheckEdit6.Name = "RepositoryItemCheckEdit6"
        '
        'devTabPageClinicalDiseases
        '
        Me.devTabPageClinicalDiseases.Controls.Add(Me.devGridMU2)
        Me.devTabPageClinicalDiseases.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devTabPageClinicalDiseases.Name = "devTabPageClinicalDiseases"
        Me.devTabPageClinicalDiseases.Size = New System.Drawing.Size(741, 469)
        Me.devTabPageClinicalDiseases.Text = "Time Savings"
        '
        'devGridMU2
        '
        Me.devGridMU2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.devGridMU2.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devGridMU2.Location = New System.Drawing.Point(0, 0)
        Me.devGridMU2.LookAndFeel.SkinName = "Office 2013"
        Me.devGridMU2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.devGridMU2.MainView = Me.GridView4
        Me.devGridMU2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devGridMU2.Name = "devGridMU2"
        Me.devGridMU2.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemHyperLinkEdit3, Me.RepositoryItemCheckEdit8, Me.RepositoryItemLookUpEdit6, Me.RepositoryItemTextEdit4, Me.RepositoryItemCheckEdit7, Me.RepositoryItemMemoEdit6, Me.RepositoryItemLookUpEdit7, Me.RepositoryItemMemoEdit7, Me.RepositoryItemCheckEdit10})
        Me.devGridMU2.Size = New System.Drawing.Size(741, 469)
        Me.devGridMU2.TabIndex = 124
        Me.devGridMU2.Tag = ""
        Me.devGridMU2.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView4})
        '
        'GridView4
        '
        Me.GridView4.Appearance.Empty.BackColor = System.Drawing.Color.White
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
        Me.GridView4.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn23, Me.GridColumn24, Me.GridColumn25, Me.GridColumn26, Me.GridColumnAction4, Me.GridColumn28, Me.GridColumn29, Me.GridColumn33})
        Me.GridView4.GridControl = Me.devGridMU2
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
        'GridColumnAction4
        '
        Me.GridColumnAction4.AppearanceCell.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GridColumnAction4.AppearanceCell.Options.UseBackColor = True
        Me.GridColumnAction4.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumnAction4.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.GridColumnAction4.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridColumnAction4.AppearanceHeader.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GridColumnAction4.AppearanceHeader.Options.UseBackColor = True
        Me.GridColumnAction4.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumnAction4.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumnAction4.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.None
        Me.GridColumnAction4.AppearanceHeader.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GridColumnAction4.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridColumnAction4.Caption = "Action"
        Me.GridColumnAction4.ColumnEdit = Me.RepositoryItemMemoEdit6
        Me.GridColumnAction4.FieldName = "Measure"
        Me.GridColumnAction4.Name = "GridColumnAction4"
        Me.GridColumnAction4.OptionsColumn.AllowEdit = False
        Me.GridColumnAction4.OptionsColumn.AllowFocus = False
        Me.GridColumnAction4.OptionsColumn.AllowMove = False
        Me.GridColumnAction4.OptionsColumn.ReadOnly = True
        Me.GridColumnAction4.OptionsColumn.TabStop = False
        Me.GridColumnAction4.OptionsFilter.AllowAutoFilter = False
        Me.GridColumnAction4.OptionsFilter.AllowFilter = False
        Me.GridColumnAction4.Visible = True
        Me.GridColumnAction4.VisibleIndex = 0
        Me.GridColumnAction4.Width = 182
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
        Me.GridColumn28.Caption = "Annual Time Savings"
        Me.GridColumn28.DisplayFormat.FormatString = "N0"
        Me.GridColumn28.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn28.FieldName = "ROIToDate"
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
        Me.GridColumn29.Caption = "Potential Time Savings"
        Me.GridColumn29.DisplayFormat.FormatString = "N0"
        Me.GridColumn29.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn29.FieldName = "ROIGoal"
        Me.GridColumn29.Name = "GridColumn29"
        Me.GridColumn29.OptionsColumn.AllowEdit = False
        Me.GridColumn29.OptionsColumn.AllowFocus = False
        Me.GridColumn29.OptionsColumn.ReadOnly = True
        Me.GridColumn29.Visible = True
        Me.GridColumn29.VisibleIndex = 2
        Me.GridColumn29.Width = 60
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
        Me.RepositoryItemCheckEdit8.Caption = "Check"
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
        'RepositoryItemCheckEdit7
        '
        Me.RepositoryItemCheckEdit7.AutoHeight = False
        Me.RepositoryItemCheckEdit7.Caption = "Check"
        Me.RepositoryItemCheckEdit7.Name = "RepositoryItemCheckEdit7"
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
        'RepositoryItemMemoEdit7
        '
        Me.RepositoryItemMemoEdit7.Name = "RepositoryItemMemoEdit7"
        '
        'RepositoryItemCheckEdit10
        '
        Me.RepositoryItemCheckEdit10.AutoHeight = False
        Me.RepositoryItemCheckEdit10.Caption = "Check"
        Me.RepositoryItemCheckEdit10.Name = "RepositoryItemCheckEdit10"
        '
        'devTabPageMortality
        '
        Me.devTabPageMortality.Controls.Add(Me.devGridMortality)
        Me.devTabPageMortality.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devTabPageMortality.Name = "devTabPageMortality"
        Me.devTabPageMortality.Size = New System.Drawing.Size(741, 469)
        Me.devTabPageMortality.Tag = "AUTO_GRID"
        Me.devTabPageMortality.Text = "Lives Saved"
        '
        'devGridMortality
        '
        Me.devGridMortality.Dock = System.Windows.Forms.DockStyle.Fill
        Me.devGridMortality.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devGridMortality.Location = New System.Drawing.Point(0, 0)
        Me.devGridMortality.LookAndFeel.SkinName = "Office 2013"
        Me.devGridMortality.LookAndFeel.UseDefaultLookAndFeel = False
        Me.devGridMortality.MainView = Me.GridView5
        Me.devGridMortality.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devGridMortality.Name = "devGridMortality"
        Me.devGridMortality.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemHyperLinkEdit4, Me.RepositoryItemCheckEdit12, Me.RepositoryItemLookUpEdit8, Me.RepositoryItemTextEdit5, Me.RepositoryItemCheckEdit11, Me.RepositoryItemMemoEdit8, Me.RepositoryItemLookUpEdit9, Me.RepositoryItemMemoEdit9, Me.RepositoryItemCheckEdit13})
        Me.devGridMortality.Size = New System.Drawing.Size(741, 469)
        Me.devGridMortality.TabIndex = 124
        Me.devGridMortality.Tag = ""
        Me.devGridMortality.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView5})
        '
        'GridView5
        '
        Me.GridView5.Appearance.Empty.BackColor = System.Drawing.Color.White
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
        Me.GridView5.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn34, Me.GridColumn35, Me.GridColumn36, Me.GridColumn37, Me.GridColumnAction5, Me.GridColumn39, Me.GridColumn40, Me.GridColumn44})
        Me.GridView5.GridControl = Me.devGridMortality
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
        'GridColumnAction5
        '
        Me.GridColumnAction5.AppearanceCell.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GridColumnAction5.AppearanceCell.Options.UseBackColor = True
        Me.GridColumnAction5.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumnAction5.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.GridColumnAction5.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridColumnAction5.AppearanceHeader.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GridColumnAction5.AppearanceHeader.Options.UseBackColor = True
        Me.GridColumnAction5.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumnAction5.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumnAction5.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.None
        Me.GridColumnAction5.AppearanceHeader.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GridColumnAction5.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridColumnAction5.Caption = "Action"
        Me.GridColumnAction5.ColumnEdit = Me.RepositoryItemMemoEdit8
        Me.GridColumnAction5.FieldName = "Measure"
        Me.GridColumnAction5.Name = "GridColumnAction5"
        Me.GridColumnAction5.OptionsColumn.AllowEdit = False
        Me.GridColumnAction5.OptionsColumn.AllowFocus = False
        Me.GridColumnAction5.OptionsColumn.AllowMove = False
        Me.GridColumnAction5.OptionsColumn.ReadOnly = True
        Me.GridColumnAction5.OptionsColumn.TabStop = False
        Me.GridColumnAction5.OptionsFilter.AllowAutoFilter = False
        Me.GridColumnAction5.OptionsFilter.AllowFilter = False
        Me.GridColumnAction5.Visible = True
        Me.GridColumnAction5.VisibleIndex = 0
        Me.GridColumnAction5.Width = 182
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
        Me.GridColumn39.Caption = "Lives Saved Annually"
        Me.GridColumn39.DisplayFormat.FormatString = "N4"
        Me.GridColumn39.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn39.FieldName = "ROIToDate"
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
        Me.GridColumn40.Caption = "Potential Lives Saved"
        Me.GridColumn40.DisplayFormat.FormatString = "N4"
        Me.GridColumn40.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn40.FieldName = "ROIGoal"
        Me.GridColumn40.Name = "GridColumn40"
        Me.GridColumn40.OptionsColumn.AllowEdit = False
        Me.GridColumn40.OptionsColumn.AllowFocus = False
        Me.GridColumn40.OptionsColumn.ReadOnly = True
        Me.GridColumn40.Visible = True
        Me.GridColumn40.VisibleIndex = 2
        Me.GridColumn40.Width = 60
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
        Me.RepositoryItemCheckEdit12.Caption = "Check"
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
        'RepositoryItemCheckEdit11
        '
        Me.RepositoryItemCheckEdit11.AutoHeight = False
        Me.RepositoryItemCheckEdit11.Caption = "Check"
        Me.RepositoryItemCheckEdit11.Name = "RepositoryItemCheckEdit11"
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
        'RepositoryItemMemoEdit9
        '
        Me.RepositoryItemMemoEdit9.Name = "RepositoryItemMemoEdit9"
        '
        'RepositoryItemCheckEdit13
        '
        Me.RepositoryItemCheckEdit13.AutoHeight = False
        Me.RepositoryItemCheckEdit13.Caption = "Check"
        Me.RepositoryItemCheckEdit13.Name = "RepositoryItemCheckEdit13"
        '
        'devTabPageStatisfaction
        '
        Me.devTabPageStatisfaction.Controls.Add(Me.devGridSatisfaction)
        Me.devTabPageStatisfaction.Name = "devTabPageStatisfaction"
        Me.devTabPageStatisfaction.Size = New System.Drawing.Size(741, 469)
        Me.devTabPageStatisfaction.Tag = "AUTO_GRID"
        Me.devTabPageStatisfaction.Text = "Satisfaction"
        '
        'devGridSatisfaction
        '
        Me.devGridSatisfaction.AccessibleRole = System.Windows.Forms.AccessibleRole.MenuBar
        Me.devGridSatisfaction.Dock = System.Windows.Forms.DockStyle.Fill
        Me.devGridSatisfaction.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devGridSatisfaction.Location = New System.Drawing.Point(0, 0)
        Me.devGridSatisfaction.LookAndFeel.SkinName = "Office 2013"
        Me.devGridSatisfaction.LookAndFeel.UseDefaultLookAndFeel = False
        Me.devGridSatisfaction.MainView = Me.GridView6
        Me.devGridSatisfaction.Margin = New System.Windows.Forms.Padding(0)
        Me.devGridSatisfaction.Name = "devGridSatisfaction"
        Me.devGridSatisfaction.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemHyperLinkEdit5, Me.RepositoryItemCheckEdit9, Me.RepositoryItemLookUpEdit1, Me.RepositoryItemTextEdit1, Me.RepositoryItemCheckEdit14, Me.RepositoryItemMemoEdit1, Me.RepositoryItemLookUpEdit10, Me.RepositoryItemMemoEdit10, Me.RepositoryItemCheckEdit15})
        Me.devGridSatisfaction.Size = New System.Drawing.Size(741, 469)
        Me.devGridSatisfaction.TabIndex = 125
        Me.devGridSatisfaction.Tag = ""
        Me.devGridSatisfaction.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView6})
        '
        'GridView6
        '
        Me.GridView6.Appearance.Empty.BackColor = System.Drawing.Color.White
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
        Me.GridView6.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn5, Me.GridColumn8, Me.GridColumn9, Me.GridColumn10, Me.GridColumn16, Me.GridColumn19, Me.GridColumn20, Me.GridColumn21})
        Me.GridView6.GridControl = Me.devGridSatisfaction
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
        Me.GridView6.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumn21, DevExpress.Data.ColumnSortOrder.Descending)})
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "ID"
        Me.GridColumn5.FieldName = "ID"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.OptionsColumn.AllowEdit = False
        Me.GridColumn5.OptionsColumn.AllowFocus = False
        '
        'GridColumn8
        '
        Me.GridColumn8.Caption = "Type"
        Me.GridColumn8.FieldName = "Type"
        Me.GridColumn8.Name = "GridColumn8"
        '
        'GridColumn9
        '
        Me.GridColumn9.Caption = "LookupCode"
        Me.GridColumn9.FieldName = "LookupCode"
        Me.GridColumn9.Name = "GridColumn9"
        '
        'GridColumn10
        '
        Me.GridColumn10.Caption = "HasPopup"
        Me.GridColumn10.FieldName = "HasPopup"
        Me.GridColumn10.Name = "GridColumn10"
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
        Me.GridColumn16.ColumnEdit = Me.RepositoryItemMemoEdit1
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
        'RepositoryItemMemoEdit1
        '
        Me.RepositoryItemMemoEdit1.Name = "RepositoryItemMemoEdit1"
        Me.RepositoryItemMemoEdit1.ReadOnly = True
        Me.RepositoryItemMemoEdit1.ScrollBars = System.Windows.Forms.ScrollBars.None
        '
        'GridColumn19
        '
        Me.GridColumn19.AppearanceCell.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GridColumn19.AppearanceCell.Options.UseBackColor = True
        Me.GridColumn19.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn19.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.GridColumn19.AppearanceHeader.BackColor = System.Drawing.Color.White
        Me.GridColumn19.AppearanceHeader.Options.UseBackColor = True
        Me.GridColumn19.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn19.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn19.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.None
        Me.GridColumn19.AppearanceHeader.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GridColumn19.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridColumn19.Caption = "Annual Satisfaction"
        Me.GridColumn19.DisplayFormat.FormatString = "{0:$#,##0.00}"
        Me.GridColumn19.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GridColumn19.FieldName = "ROIToDate"
        Me.GridColumn19.Name = "GridColumn19"
        Me.GridColumn19.OptionsColumn.AllowEdit = False
        Me.GridColumn19.OptionsColumn.AllowFocus = False
        Me.GridColumn19.OptionsColumn.AllowMove = False
        Me.GridColumn19.OptionsColumn.ReadOnly = True
        Me.GridColumn19.OptionsFilter.AllowAutoFilter = False
        Me.GridColumn19.OptionsFilter.AllowFilter = False
        Me.GridColumn19.Visible = True
        Me.GridColumn19.VisibleIndex = 1
        Me.GridColumn19.Width = 66
        '
        'GridColumn20
        '
        Me.GridColumn20.AppearanceCell.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GridColumn20.AppearanceCell.Options.UseBackColor = True
        Me.GridColumn20.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn20.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.GridColumn20.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn20.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn20.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.None
        Me.GridColumn20.AppearanceHeader.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GridColumn20.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridColumn20.Caption = "Potential Satisfaction Savings"
        Me.GridColumn20.DisplayFormat.FormatString = "{0:$#,##0.00}"
        Me.GridColumn20.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.GridColumn20.FieldName = "ROIGoal"
        Me.GridColumn20.Name = "GridColumn20"
        Me.GridColumn20.OptionsColumn.AllowEdit = False
        Me.GridColumn20.OptionsColumn.AllowFocus = False
        Me.GridColumn20.OptionsColumn.ReadOnly = True
        Me.GridColumn20.Visible = True
        Me.GridColumn20.VisibleIndex = 2
        Me.GridColumn20.Width = 60
        '
        'GridColumn21
        '
        Me.GridColumn21.AppearanceCell.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GridColumn21.AppearanceCell.Options.UseBackColor = True
        Me.GridColumn21.Caption = " "
        Me.GridColumn21.FieldName = "GridColumnSpacer"
        Me.GridColumn21.Name = "GridColumn21"
        Me.GridColumn21.OptionsColumn.AllowEdit = False
        Me.GridColumn21.OptionsColumn.AllowFocus = False
        Me.GridColumn21.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridColumn21.OptionsColumn.AllowMove = False
        Me.GridColumn21.OptionsColumn.AllowShowHide = False
        Me.GridColumn21.OptionsColumn.AllowSize = False
        Me.GridColumn21.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridColumn21.OptionsColumn.ReadOnly = True
        Me.GridColumn21.OptionsFilter.AllowAutoFilter = False
        Me.GridColumn21.OptionsFilter.AllowFilter = False
        Me.GridColumn21.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        Me.GridColumn21.Width = 24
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
        'RepositoryItemCheckEdit9
        '
        Me.RepositoryItemCheckEdit9.Appearance.Options.UseTextOptions = True
        Me.RepositoryItemCheckEdit9.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.RepositoryItemCheckEdit9.AutoHeight = False
        Me.RepositoryItemCheckEdit9.Caption = "Check"
        Me.RepositoryItemCheckEdit9.Name = "RepositoryItemCheckEdit9"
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
        'RepositoryItemCheckEdit14
        '
        Me.RepositoryItemCheckEdit14.AutoHeight = False
        Me.RepositoryItemCheckEdit14.Caption = "Check"
        Me.RepositoryItemCheckEdit14.Name = "RepositoryItemCheckEdit14"
        '
        'RepositoryItemLookUpEdit10
        '
        Me.RepositoryItemLookUpEdit10.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEdit10.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("UnitOfMeasure", "Unit", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.[Default], DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[False])})
        Me.RepositoryItemLookUpEdit10.DisplayMember = "UnitOfMeasure"
        Me.RepositoryItemLookUpEdit10.DropDownRows = 2
        Me.RepositoryItemLookUpEdit10.Name = "RepositoryItemLookUpEdit10"
        Me.RepositoryItemLookUpEdit10.PopupSizeable = False
        Me.RepositoryItemLookUpEdit10.PopupWidth = 50
        Me.RepositoryItemLookUpEdit10.ShowFooter = False
        Me.RepositoryItemLookUpEdit10.ShowHeader = False
        Me.RepositoryItemLookUpEdit10.ShowPopupShadow = False
        Me.RepositoryItemLookUpEdit10.ValueMember = "UnitOfMeasure"
        '
        'RepositoryItemMemoEdit10
        '
        Me.RepositoryItemMemoEdit10.Name = "RepositoryItemMemoEdit10"
        '
        'RepositoryItemCheckEdit15
        '
        Me.RepositoryItemCheckEdit15.AutoHeight = False
        Me.RepositoryItemCheckEdit15.Caption = "Check"
        Me.RepositoryItemCheckEdit15.Name = "RepositoryItemCheckEdit15"
        '
        'Timer
        '
        Me.Timer.Enabled = True
        Me.Timer.Interval = 15
        '
        'devLookUpEditYear
        '
        Me.devLookUpEditYear.Location = New System.Drawing.Point(59, 175)
        Me.devLookUpEditYear.Name = "devLookUpEditYear"
        Me.devLookUpEditYear.Properties.Appearance.Options.UseTextOptions = True
        Me.devLookUpEditYear.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.devLookUpEditYear.Properties.AppearanceDropDown.Options.UseTextOptions = True
        Me.devLookUpEditYear.Properties.AppearanceDropDown.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.devLookUpEditYear.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.devLookUpEditYear.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Display", "Year", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.devLookUpEditYear.Properties.DisplayMember = "Display"
        Me.devLookUpEditYear.Properties.DropDownRows = 9
        Me.devLookUpEditYear.Properties.NullText = ""
        Me.devLookUpEditYear.Properties.PopupFormMinSize = New System.Drawing.Size(200, 0)
        Me.devLookUpEditYear.Properties.PopupSizeable = False
        Me.devLookUpEditYear.Properties.PopupWidth = 200
        Me.devLookUpEditYear.Properties.ShowFooter = False
        Me.devLookUpEditYear.Properties.ShowHeader = False
        Me.devLookUpEditYear.Properties.ShowLines = False
        Me.devLookUpEditYear.Properties.ShowPopupShadow = False
        Me.devLookUpEditYear.Properties.ValueMember = "Value"
        Me.devLookUpEditYear.Size = New System.Drawing.Size(224, 22)
        Me.devLookUpEditYear.TabIndex = 24
        '
        'LblProvider
        '
        Me.LblProvider.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LblProvider.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.LblProvider.Location = New System.Drawing.Point(21, 174)
        Me.LblProvider.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblProvider.Name = "LblProvider"
        Me.LblProvider.Size = New System.Drawing.Size(31, 21)
        Me.LblProvider.TabIndex = 23
        Me.LblProvider.Text = "Year"
        '
        'lblHelpLink
        '
        Me.lblHelpLink.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblHelpLink.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Underline)
        Me.lblHelpLink.Appearance.Image = My.Resources.Resources.infoIcon
        Me.lblHelpLink.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblHelpLink.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.lblHelpLink.Location = New System.Drawing.Point(672, 40)
        Me.lblHelpLink.Margin = New System.Windows.Forms.Padding(0)
        Me.lblHelpLink.MaximumSize = New System.Drawing.Size(350, 46)
        Me.lblHelpLink.Name = "lblHelpLink"
        Me.lblHelpLink.Size = New System.Drawing.Size(57, 24)
        Me.lblHelpLink.TabIndex = 33
        Me.lblHelpLink.Tag = "AUTO_STEPHELP"
        Me.lblHelpLink.Text = "&Help"
        Me.lblHelpLink.Visible = False
        '
        'LblInstruction1
        '
        Me.LblInstruction1.AllowHtmlString = True
        Me.LblInstruction1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblInstruction1.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblInstruction1.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LblInstruction1.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LblInstruction1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LblInstruction1.Location = New System.Drawing.Point(21, 76)
        Me.LblInstruction1.MinimumSize = New System.Drawing.Size(600, 37)
        Me.LblInstruction1.Name = "LblInstruction1"
        Me.LblInstruction1.Size = New System.Drawing.Size(733, 37)
        Me.LblInstruction1.TabIndex = 43
        Me.LblInstruction1.Tag = "AUTO_STEPINSTRUCTION"
        Me.LblInstruction1.Text = "<Step instruction text read from db>"
        '
        'ContinuousImprovementStepResultsSummary1
        '
        Me.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Appearance.Options.UseBackColor = True
        Me.Margin = New System.Windows.Forms.Padding(3)
        Me.Name = "ContinuousImprovementStepResultsSummary1"
        Me.Size = New System.Drawing.Size(782, 722)
        Me.ScrollableControl.ResumeLayout(False)
        Me.ScrollableControl.PerformLayout()
        CType(Me.RepositoryItemMemoEditQuestion, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devTabControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.devTabControl.ResumeLayout(False)
        Me.devTabPageFinancial.ResumeLayout(False)
        CType(Me.devGridFinancial, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.devTabPageOperational.ResumeLayout(False)
        CType(Me.devGridExpense, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemMemoEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemHyperLinkEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemMemoEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.devTabPageClinicalPreventive.ResumeLayout(False)
        CType(Me.devGridMU1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemMemoEdit4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemHyperLinkEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemMemoEdit5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.devTabPageClinicalDiseases.ResumeLayout(False)
        CType(Me.devGridMU2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemMemoEdit6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemHyperLinkEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemMemoEdit7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.devTabPageMortality.ResumeLayout(False)
        CType(Me.devGridMortality, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemMemoEdit8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemHyperLinkEdit4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemMemoEdit9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit13, System.ComponentModel.ISupportInitialize).EndInit()
        Me.devTabPageStatisfaction.ResumeLayout(False)
        CType(Me.devGridSatisfaction, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemMemoEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemHyperLinkEdit5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemMemoEdit10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devLookUpEditYear.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
