Partial Class ContinuousImprovementStepResultsSummary
    Inherits ToolStepControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.RepositoryItemMemoEditQuestion = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit()
        Me.LblLbr = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.LblRevenueSum = New DevExpress.XtraEditors.LabelControl()
        Me.LblLabor = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.LblITCosts = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LblInvestment = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.LblExpenses = New DevExpress.XtraEditors.LabelControl()
        Me.LblExpense = New DevExpress.XtraEditors.LabelControl()
        Me.LblRevenue = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.GridView8 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridView9 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.lblClinical = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.devGaugeControlClinical = New DevExpress.XtraGauges.Win.GaugeControl()
        Me.DigitalGaugeClinical = New DevExpress.XtraGauges.Win.Gauges.Digital.DigitalGauge()
        Me.DigitalBackgroundLayerComponent1 = New DevExpress.XtraGauges.Win.Gauges.Digital.DigitalBackgroundLayerComponent()
        Me.GroupControl4 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.lblSatisfaction = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl19 = New DevExpress.XtraEditors.LabelControl()
        Me.GaugeControl1 = New DevExpress.XtraGauges.Win.GaugeControl()
        Me.devGaugeControlStatisfaction = New DevExpress.XtraGauges.Win.GaugeControl()
        Me.CircularGauge1 = New DevExpress.XtraGauges.Win.Gauges.Circular.CircularGauge()
        Me.devGaugeStatisfaction = New DevExpress.XtraGauges.Win.Gauges.Circular.ArcScaleBackgroundLayerComponent()
        Me.ArcScaleComponent4 = New DevExpress.XtraGauges.Win.Gauges.Circular.ArcScaleComponent()
        Me.ArcScaleNeedleComponentSatisfaction = New DevExpress.XtraGauges.Win.Gauges.Circular.ArcScaleNeedleComponent()
        Me.ArcScaleSpindleCapComponent2 = New DevExpress.XtraGauges.Win.Gauges.Circular.ArcScaleSpindleCapComponent()
        Me.GroupControl5 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LblTime = New DevExpress.XtraEditors.LabelControl()
        Me.devGaugeControlOperational = New DevExpress.XtraGauges.Win.GaugeControl()
        Me.devGaugeOperational = New DevExpress.XtraGauges.Win.Gauges.Circular.CircularGauge()
        Me.ArcScaleBackgroundLayerComponent1 = New DevExpress.XtraGauges.Win.Gauges.Circular.ArcScaleBackgroundLayerComponent()
        Me.ArcScaleComponent1 = New DevExpress.XtraGauges.Win.Gauges.Circular.ArcScaleComponent()
        Me.ArcScaleEffectLayerComponent1 = New DevExpress.XtraGauges.Win.Gauges.Circular.ArcScaleEffectLayerComponent()
        Me.ArcScaleNeedleComponentHourOperational = New DevExpress.XtraGauges.Win.Gauges.Circular.ArcScaleNeedleComponent()
        Me.ArcScaleNeedleComponent2 = New DevExpress.XtraGauges.Win.Gauges.Circular.ArcScaleNeedleComponent()
        Me.ArcScaleComponent2 = New DevExpress.XtraGauges.Win.Gauges.Circular.ArcScaleComponent()
        Me.ArcScaleNeedleComponent3 = New DevExpress.XtraGauges.Win.Gauges.Circular.ArcScaleNeedleComponent()
        Me.ArcScaleComponent3 = New DevExpress.XtraGauges.Win.Gauges.Circular.ArcScaleComponent()
        Me.ArcScaleSpindleCapComponent1 = New DevExpress.XtraGauges.Win.Gauges.Circular.ArcScaleSpindleCapComponent()
        Me.lblOperational = New DevExpress.XtraEditors.LabelControl()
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
        Me.devTabPageSatisfaction = New DevExpress.XtraTab.XtraTabPage()
        Me.devGridSatisfaction = New DevExpress.XtraGrid.GridControl()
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
        Me.Timer = New System.Windows.Forms.Timer(Me.components)
        Me.LblInstruction = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.devLookUpEditYear = New DevExpress.XtraEditors.LookUpEdit()
        Me.LblProvider = New DevExpress.XtraEditors.LabelControl()
        Me.lblHelpLink = New DevExpress.XtraEditors.LabelControl()
        Me.LblInstruction1 = New DevExpress.XtraEditors.LabelControl()
        Me.ScrollableControl.SuspendLayout()
        CType(Me.RepositoryItemMemoEditQuestion, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.GridView8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        CType(Me.DigitalGaugeClinical, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DigitalBackgroundLayerComponent1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl4.SuspendLayout()
        Me.GaugeControl1.SuspendLayout()
        CType(Me.CircularGauge1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devGaugeStatisfaction, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ArcScaleComponent4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ArcScaleNeedleComponentSatisfaction, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ArcScaleSpindleCapComponent2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl5.SuspendLayout()
        CType(Me.devGaugeOperational, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ArcScaleBackgroundLayerComponent1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ArcScaleComponent1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ArcScaleEffectLayerComponent1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ArcScaleNeedleComponentHourOperational, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ArcScaleNeedleComponent2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ArcScaleComponent2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ArcScaleNeedleComponent3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ArcScaleComponent3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ArcScaleSpindleCapComponent1, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.devTabPageSatisfaction.SuspendLayout()
        CType(Me.devGridSatisfaction, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.ScrollableControl.Controls.Add(Me.GaugeControl1)
        Me.ScrollableControl.Controls.Add(Me.LabelControl1)
        Me.ScrollableControl.Controls.Add(Me.LblInstruction)
        Me.ScrollableControl.Controls.Add(Me.devTabControl)
        Me.ScrollableControl.Controls.Add(Me.GroupControl4)
        Me.ScrollableControl.Controls.Add(Me.GroupControl5)
        Me.ScrollableControl.Controls.Add(Me.GroupControl3)
        Me.ScrollableControl.Controls.Add(Me.LabelControl17)
        Me.ScrollableControl.Controls.Add(Me.LabelControl16)
        Me.ScrollableControl.Controls.Add(Me.GroupControl1)
        Me.ScrollableControl.Controls.Add(Me.LabelControl7)
        Me.ScrollableControl.FireScrollEventOnMouseWheel = True
        Me.ScrollableControl.Margin = New System.Windows.Forms.Padding(3)
        Me.ScrollableControl.Size = New System.Drawing.Size(782, 995)
        '
        'RepositoryItemMemoEditQuestion
        '
        Me.RepositoryItemMemoEditQuestion.LookAndFeel.SkinName = "Office 2013"
        Me.RepositoryItemMemoEditQuestion.Name = "RepositoryItemMemoEditQuestion"
        Me.RepositoryItemMemoEditQuestion.ReadOnly = True
        Me.RepositoryItemMemoEditQuestion.ScrollBars = System.Windows.Forms.ScrollBars.None
        '
        'LblLbr
        '
        Me.LblLbr.Appearance.Font = New System.Drawing.Font("Tahoma", 7.8!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.LblLbr.Location = New System.Drawing.Point(211, 33)
        Me.LblLbr.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblLbr.Name = "LblLbr"
        Me.LblLbr.Size = New System.Drawing.Size(91, 16)
        Me.LblLbr.TabIndex = 5
        Me.LblLbr.Text = "Labor Savings"
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("Segoe UI", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl7.Appearance.ForeColor = System.Drawing.Color.LightSlateGray
        Me.LabelControl7.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl7.LineLocation = DevExpress.XtraEditors.LineLocation.Bottom
        Me.LabelControl7.Location = New System.Drawing.Point(19, 21)
        Me.LabelControl7.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(367, 31)
        Me.LabelControl7.TabIndex = 6
        Me.LabelControl7.Tag = "AUTO_PAGETITLE"
        Me.LabelControl7.Text = "Continuous Improvement Summary "
        '
        'LblRevenueSum
        '
        Me.LblRevenueSum.Location = New System.Drawing.Point(18, 69)
        Me.LblRevenueSum.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblRevenueSum.Name = "LblRevenueSum"
        Me.LblRevenueSum.Size = New System.Drawing.Size(32, 16)
        Me.LblRevenueSum.TabIndex = 8
        Me.LblRevenueSum.Text = "$0.00"
        Me.LblRevenueSum.UseMnemonic = False
        '
        'LblLabor
        '
        Me.LblLabor.Location = New System.Drawing.Point(221, 69)
        Me.LblLabor.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblLabor.Name = "LblLabor"
        Me.LblLabor.Size = New System.Drawing.Size(32, 16)
        Me.LblLabor.TabIndex = 11
        Me.LblLabor.Text = "$0.00"
        '
        'LabelControl14
        '
        Me.LabelControl14.Appearance.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Bold)
        Me.LabelControl14.Location = New System.Drawing.Point(332, 33)
        Me.LabelControl14.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(52, 16)
        Me.LabelControl14.TabIndex = 13
        Me.LabelControl14.Text = "IT Costs"
        '
        'LblITCosts
        '
        Me.LblITCosts.Location = New System.Drawing.Point(332, 69)
        Me.LblITCosts.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblITCosts.Name = "LblITCosts"
        Me.LblITCosts.Size = New System.Drawing.Size(32, 16)
        Me.LblITCosts.TabIndex = 14
        Me.LblITCosts.Text = "$0.00"
        '
        'GroupControl1
        '
        Me.GroupControl1.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl1.Appearance.Options.UseBackColor = True
        Me.GroupControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GroupControl1.Controls.Add(Me.LabelControl5)
        Me.GroupControl1.Controls.Add(Me.LblInvestment)
        Me.GroupControl1.Controls.Add(Me.LabelControl10)
        Me.GroupControl1.Controls.Add(Me.LblExpenses)
        Me.GroupControl1.Controls.Add(Me.LblExpense)
        Me.GroupControl1.Controls.Add(Me.LblRevenue)
        Me.GroupControl1.Controls.Add(Me.LblITCosts)
        Me.GroupControl1.Controls.Add(Me.LabelControl14)
        Me.GroupControl1.Controls.Add(Me.LblLabor)
        Me.GroupControl1.Controls.Add(Me.LblLbr)
        Me.GroupControl1.Controls.Add(Me.LblRevenueSum)
        Me.GroupControl1.Location = New System.Drawing.Point(19, 398)
        Me.GroupControl1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.GroupControl1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(634, 114)
        Me.GroupControl1.TabIndex = 15
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Segoe UI", 7.8!)
        Me.LabelControl5.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl5.Location = New System.Drawing.Point(1, 0)
        Me.LabelControl5.MinimumSize = New System.Drawing.Size(632, 0)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(632, 17)
        Me.LabelControl5.TabIndex = 25
        Me.LabelControl5.Text = "Financial"
        '
        'LblInvestment
        '
        Me.LblInvestment.Location = New System.Drawing.Point(433, 69)
        Me.LblInvestment.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblInvestment.Name = "LblInvestment"
        Me.LblInvestment.Size = New System.Drawing.Size(32, 16)
        Me.LblInvestment.TabIndex = 19
        Me.LblInvestment.Text = "$0.00"
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Bold)
        Me.LabelControl10.Location = New System.Drawing.Point(433, 33)
        Me.LabelControl10.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(144, 16)
        Me.LabelControl10.TabIndex = 18
        Me.LabelControl10.Text = "Return on Investment"
        '
        'LblExpenses
        '
        Me.LblExpenses.Location = New System.Drawing.Point(106, 69)
        Me.LblExpenses.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblExpenses.Name = "LblExpenses"
        Me.LblExpenses.Size = New System.Drawing.Size(32, 16)
        Me.LblExpenses.TabIndex = 17
        Me.LblExpenses.Text = "$0.00"
        '
        'LblExpense
        '
        Me.LblExpense.Appearance.Font = New System.Drawing.Font("Tahoma", 7.8!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.LblExpense.Location = New System.Drawing.Point(108, 33)
        Me.LblExpense.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblExpense.Name = "LblExpense"
        Me.LblExpense.Size = New System.Drawing.Size(60, 16)
        Me.LblExpense.TabIndex = 16
        Me.LblExpense.Text = "Expenses"
        '
        'LblRevenue
        '
        Me.LblRevenue.Appearance.Font = New System.Drawing.Font("Tahoma", 7.8!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.LblRevenue.Location = New System.Drawing.Point(18, 33)
        Me.LblRevenue.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblRevenue.Name = "LblRevenue"
        Me.LblRevenue.Size = New System.Drawing.Size(57, 16)
        Me.LblRevenue.TabIndex = 15
        Me.LblRevenue.Text = "Revenue"
        '
        'LabelControl17
        '
        Me.LabelControl17.Location = New System.Drawing.Point(36, 665)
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
        Me.LabelControl16.Location = New System.Drawing.Point(20, 596)
        Me.LabelControl16.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(335, 31)
        Me.LabelControl16.TabIndex = 17
        Me.LabelControl16.Text = "Continuous Improvement Details"
        Me.LabelControl16.Visible = False
        '
        'GroupControl3
        '
        Me.GroupControl3.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl3.Appearance.Options.UseBackColor = True
        Me.GroupControl3.Appearance.Options.UseTextOptions = True
        Me.GroupControl3.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GroupControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GroupControl3.Controls.Add(Me.LabelControl3)
        Me.GroupControl3.Controls.Add(Me.lblClinical)
        Me.GroupControl3.Controls.Add(Me.LabelControl11)
        Me.GroupControl3.Controls.Add(Me.devGaugeControlClinical)
        Me.GroupControl3.Location = New System.Drawing.Point(233, 175)
        Me.GroupControl3.LookAndFeel.UseDefaultLookAndFeel = False
        Me.GroupControl3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Size = New System.Drawing.Size(209, 209)
        Me.GroupControl3.TabIndex = 19
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Segoe UI", 7.8!)
        Me.LabelControl3.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl3.Location = New System.Drawing.Point(1, 0)
        Me.LabelControl3.MinimumSize = New System.Drawing.Size(207, 0)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(207, 17)
        Me.LabelControl3.TabIndex = 23
        Me.LabelControl3.Text = "Clinical Quality"
        '
        'lblClinical
        '
        Me.lblClinical.Appearance.Font = New System.Drawing.Font("Segoe UI", 16.0!)
        Me.lblClinical.Appearance.ForeColor = System.Drawing.Color.SlateGray
        Me.lblClinical.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblClinical.Location = New System.Drawing.Point(12, 162)
        Me.lblClinical.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.lblClinical.MinimumSize = New System.Drawing.Size(189, 0)
        Me.lblClinical.Name = "lblClinical"
        Me.lblClinical.Size = New System.Drawing.Size(189, 37)
        Me.lblClinical.TabIndex = 22
        Me.lblClinical.Text = "0 lives"
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.Font = New System.Drawing.Font("Tahoma", 7.8!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.LabelControl11.Location = New System.Drawing.Point(64, 31)
        Me.LabelControl11.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(77, 16)
        Me.LabelControl11.TabIndex = 5
        Me.LabelControl11.Text = "Lives Saved"
        '
        'devGaugeControlClinical
        '
        Me.devGaugeControlClinical.AutoLayout = False
        Me.devGaugeControlClinical.BackColor = System.Drawing.Color.White
        Me.devGaugeControlClinical.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.devGaugeControlClinical.Gauges.AddRange(New DevExpress.XtraGauges.Base.IGauge() {Me.DigitalGaugeClinical})
        Me.devGaugeControlClinical.Location = New System.Drawing.Point(9, 74)
        Me.devGaugeControlClinical.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devGaugeControlClinical.Name = "devGaugeControlClinical"
        Me.devGaugeControlClinical.Size = New System.Drawing.Size(183, 70)
        Me.devGaugeControlClinical.TabIndex = 21
        '
        'DigitalGaugeClinical
        '
        Me.DigitalGaugeClinical.AppearanceOff.ContentBrush = New DevExpress.XtraGauges.Core.Drawing.SolidBrushObject("Color:#34000000")
        Me.DigitalGaugeClinical.AppearanceOn.ContentBrush = New DevExpress.XtraGauges.Core.Drawing.SolidBrushObject("Color:#7F93C6")
        Me.DigitalGaugeClinical.BackgroundLayers.AddRange(New DevExpress.XtraGauges.Win.Gauges.Digital.DigitalBackgroundLayerComponent() {Me.DigitalBackgroundLayerComponent1})
        Me.DigitalGaugeClinical.Bounds = New System.Drawing.Rectangle(17, -12, 154, 81)
        Me.DigitalGaugeClinical.DigitCount = 5
        Me.DigitalGaugeClinical.Name = "DigitalGaugeClinical"
        Me.DigitalGaugeClinical.Padding = New DevExpress.XtraGauges.Core.Base.TextSpacing(26, 20, 26, 20)
        Me.DigitalGaugeClinical.Text = "010000"
        '
        'DigitalBackgroundLayerComponent1
        '
        Me.DigitalBackgroundLayerComponent1.BottomRight = New DevExpress.XtraGauges.Core.Base.PointF2D(265.8125!, 99.9625!)
        Me.DigitalBackgroundLayerComponent1.Name = "digitalBackgroundLayerComponent1"
        Me.DigitalBackgroundLayerComponent1.ShapeType = DevExpress.XtraGauges.Core.Model.DigitalBackgroundShapeSetType.Style25
        Me.DigitalBackgroundLayerComponent1.TopLeft = New DevExpress.XtraGauges.Core.Base.PointF2D(26.0!, 0.0!)
        Me.DigitalBackgroundLayerComponent1.ZOrder = 1000
        '
        'GroupControl4
        '
        Me.GroupControl4.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl4.Appearance.Options.UseBackColor = True
        Me.GroupControl4.Appearance.Options.UseTextOptions = True
        Me.GroupControl4.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GroupControl4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GroupControl4.Controls.Add(Me.LabelControl4)
        Me.GroupControl4.Controls.Add(Me.lblSatisfaction)
        Me.GroupControl4.Controls.Add(Me.LabelControl19)
        Me.GroupControl4.Location = New System.Drawing.Point(444, 175)
        Me.GroupControl4.LookAndFeel.SkinName = "Office 2013"
        Me.GroupControl4.LookAndFeel.UseDefaultLookAndFeel = False
        Me.GroupControl4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupControl4.Name = "GroupControl4"
        Me.GroupControl4.Size = New System.Drawing.Size(209, 209)
        Me.GroupControl4.TabIndex = 20
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Segoe UI", 7.8!)
        Me.LabelControl4.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl4.Location = New System.Drawing.Point(1, 0)
        Me.LabelControl4.MinimumSize = New System.Drawing.Size(207, 0)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(207, 17)
        Me.LabelControl4.TabIndex = 24
        Me.LabelControl4.Text = "Satisfaction"
        '
        'lblSatisfaction
        '
        Me.lblSatisfaction.Appearance.Font = New System.Drawing.Font("Segoe UI", 16.0!)
        Me.lblSatisfaction.Appearance.ForeColor = System.Drawing.Color.SlateGray
        Me.lblSatisfaction.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblSatisfaction.Location = New System.Drawing.Point(22, 163)
        Me.lblSatisfaction.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.lblSatisfaction.MinimumSize = New System.Drawing.Size(171, 0)
        Me.lblSatisfaction.Name = "lblSatisfaction"
        Me.lblSatisfaction.Size = New System.Drawing.Size(171, 37)
        Me.lblSatisfaction.TabIndex = 22
        Me.lblSatisfaction.Text = "0%"
        '
        'LabelControl19
        '
        Me.LabelControl19.Appearance.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Bold)
        Me.LabelControl19.Location = New System.Drawing.Point(64, 31)
        Me.LabelControl19.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl19.Name = "LabelControl19"
        Me.LabelControl19.Size = New System.Drawing.Size(75, 16)
        Me.LabelControl19.TabIndex = 17
        Me.LabelControl19.Text = "Percentage"
        '
        'GaugeControl1
        '
        Me.GaugeControl1.AutoLayout = False
        Me.GaugeControl1.BackColor = System.Drawing.Color.Transparent
        Me.GaugeControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GaugeControl1.Controls.Add(Me.devGaugeControlStatisfaction)
        Me.GaugeControl1.Location = New System.Drawing.Point(452, 222)
        Me.GaugeControl1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GaugeControl1.Name = "GaugeControl1"
        Me.GaugeControl1.Size = New System.Drawing.Size(198, 123)
        Me.GaugeControl1.TabIndex = 21
        '
        'devGaugeControlStatisfaction
        '
        Me.devGaugeControlStatisfaction.AutoLayout = False
        Me.devGaugeControlStatisfaction.Gauges.AddRange(New DevExpress.XtraGauges.Base.IGauge() {Me.CircularGauge1})
        Me.devGaugeControlStatisfaction.Location = New System.Drawing.Point(-7, -44)
        Me.devGaugeControlStatisfaction.Name = "devGaugeControlStatisfaction"
        Me.devGaugeControlStatisfaction.Size = New System.Drawing.Size(208, 212)
        Me.devGaugeControlStatisfaction.TabIndex = 23
        '
        'CircularGauge1
        '
        Me.CircularGauge1.BackgroundLayers.AddRange(New DevExpress.XtraGauges.Win.Gauges.Circular.ArcScaleBackgroundLayerComponent() {Me.devGaugeStatisfaction})
        Me.CircularGauge1.Bounds = New System.Drawing.Rectangle(12, 32, 174, 145)
        Me.CircularGauge1.Name = "CircularGauge1"
        Me.CircularGauge1.Needles.AddRange(New DevExpress.XtraGauges.Win.Gauges.Circular.ArcScaleNeedleComponent() {Me.ArcScaleNeedleComponentSatisfaction})
        Me.CircularGauge1.Scales.AddRange(New DevExpress.XtraGauges.Win.Gauges.Circular.ArcScaleComponent() {Me.ArcScaleComponent4})
        Me.CircularGauge1.SpindleCaps.AddRange(New DevExpress.XtraGauges.Win.Gauges.Circular.ArcScaleSpindleCapComponent() {Me.ArcScaleSpindleCapComponent2})
        '
        'devGaugeStatisfaction
        '
        Me.devGaugeStatisfaction.ArcScale = Me.ArcScaleComponent4
        Me.devGaugeStatisfaction.Name = "bg1"
        Me.devGaugeStatisfaction.ScaleCenterPos = New DevExpress.XtraGauges.Core.Base.PointF2D(0.5!, 0.72!)
        Me.devGaugeStatisfaction.ShapeType = DevExpress.XtraGauges.Core.Model.BackgroundLayerShapeType.CircularFull90
        Me.devGaugeStatisfaction.Size = New System.Drawing.SizeF(244.0!, 170.0!)
        Me.devGaugeStatisfaction.ZOrder = 1000
        '
        'ArcScaleComponent4
        '
        Me.ArcScaleComponent4.AppearanceTickmarkText.Font = New System.Drawing.Font("Arial Narrow", 11.0!, System.Drawing.FontStyle.Bold)
        Me.ArcScaleComponent4.AppearanceTickmarkText.TextBrush = New DevExpress.XtraGauges.Core.Drawing.SolidBrushObject("Color:#C0C0FF")
        Me.ArcScaleComponent4.Center = New DevExpress.XtraGauges.Core.Base.PointF2D(125.0!, 165.0!)
        Me.ArcScaleComponent4.EndAngle = 0.0!
        Me.ArcScaleComponent4.MajorTickCount = 7
        Me.ArcScaleComponent4.MajorTickmark.AllowTickOverlap = True
        Me.ArcScaleComponent4.MajorTickmark.FormatString = "{0:F0}"
        Me.ArcScaleComponent4.MajorTickmark.ShapeOffset = -9.0!
        Me.ArcScaleComponent4.MajorTickmark.ShapeType = DevExpress.XtraGauges.Core.Model.TickmarkShapeType.Style13
        Me.ArcScaleComponent4.MajorTickmark.TextOffset = -22.0!
        Me.ArcScaleComponent4.MajorTickmark.TextOrientation = DevExpress.XtraGauges.Core.Model.LabelOrientation.Horizontal
        Me.ArcScaleComponent4.MaxValue = 100.0!
        Me.ArcScaleComponent4.MinorTickCount = 4
        Me.ArcScaleComponent4.MinorTickmark.ShapeType = DevExpress.XtraGauges.Core.Model.TickmarkShapeType.Style12
        Me.ArcScaleComponent4.Name = "scale1"
        Me.ArcScaleComponent4.RadiusX = 91.0!
        Me.ArcScaleComponent4.RadiusY = 91.0!
        Me.ArcScaleComponent4.StartAngle = -180.0!
        Me.ArcScaleComponent4.Value = 40.0!
        '
        'ArcScaleNeedleComponentSatisfaction
        '
        Me.ArcScaleNeedleComponentSatisfaction.ArcScale = Me.ArcScaleComponent4
        Me.ArcScaleNeedleComponentSatisfaction.EndOffset = -6.0!
        Me.ArcScaleNeedleComponentSatisfaction.Name = "needle1"
        Me.ArcScaleNeedleComponentSatisfaction.ShapeType = DevExpress.XtraGauges.Core.Model.NeedleShapeType.Style2
        Me.ArcScaleNeedleComponentSatisfaction.StartOffset = 9.0!
        Me.ArcScaleNeedleComponentSatisfaction.ZOrder = -50
        '
        'ArcScaleSpindleCapComponent2
        '
        Me.ArcScaleSpindleCapComponent2.ArcScale = Me.ArcScaleComponent4
        Me.ArcScaleSpindleCapComponent2.Name = "cap1"
        Me.ArcScaleSpindleCapComponent2.ShapeType = DevExpress.XtraGauges.Core.Model.SpindleCapShapeType.CircularStyle1
        Me.ArcScaleSpindleCapComponent2.Size = New System.Drawing.SizeF(24.0!, 24.0!)
        Me.ArcScaleSpindleCapComponent2.ZOrder = -100
        '
        'GroupControl5
        '
        Me.GroupControl5.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl5.Appearance.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupControl5.Appearance.Options.UseBackColor = True
        Me.GroupControl5.Appearance.Options.UseFont = True
        Me.GroupControl5.Appearance.Options.UseTextOptions = True
        Me.GroupControl5.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GroupControl5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GroupControl5.Controls.Add(Me.LabelControl2)
        Me.GroupControl5.Controls.Add(Me.LblTime)
        Me.GroupControl5.Controls.Add(Me.devGaugeControlOperational)
        Me.GroupControl5.Controls.Add(Me.lblOperational)
        Me.GroupControl5.Location = New System.Drawing.Point(19, 175)
        Me.GroupControl5.LookAndFeel.UseDefaultLookAndFeel = False
        Me.GroupControl5.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupControl5.Name = "GroupControl5"
        Me.GroupControl5.Size = New System.Drawing.Size(209, 209)
        Me.GroupControl5.TabIndex = 20
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Segoe UI", 7.8!)
        Me.LabelControl2.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl2.Location = New System.Drawing.Point(1, 0)
        Me.LabelControl2.MinimumSize = New System.Drawing.Size(207, 0)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(207, 17)
        Me.LabelControl2.TabIndex = 22
        Me.LabelControl2.Text = "Operational"
        '
        'LblTime
        '
        Me.LblTime.Appearance.Font = New System.Drawing.Font("Tahoma", 7.8!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.LblTime.Location = New System.Drawing.Point(69, 31)
        Me.LblTime.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblTime.Name = "LblTime"
        Me.LblTime.Size = New System.Drawing.Size(83, 16)
        Me.LblTime.TabIndex = 5
        Me.LblTime.Text = "Time Savings"
        '
        'devGaugeControlOperational
        '
        Me.devGaugeControlOperational.AutoLayout = False
        Me.devGaugeControlOperational.BackColor = System.Drawing.Color.White
        Me.devGaugeControlOperational.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.devGaugeControlOperational.Gauges.AddRange(New DevExpress.XtraGauges.Base.IGauge() {Me.devGaugeOperational})
        Me.devGaugeControlOperational.Location = New System.Drawing.Point(20, 47)
        Me.devGaugeControlOperational.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devGaugeControlOperational.Name = "devGaugeControlOperational"
        Me.devGaugeControlOperational.Size = New System.Drawing.Size(151, 123)
        Me.devGaugeControlOperational.TabIndex = 21
        '
        'devGaugeOperational
        '
        Me.devGaugeOperational.BackgroundLayers.AddRange(New DevExpress.XtraGauges.Win.Gauges.Circular.ArcScaleBackgroundLayerComponent() {Me.ArcScaleBackgroundLayerComponent1})
        Me.devGaugeOperational.Bounds = New System.Drawing.Rectangle(14, 6, 142, 115)
        Me.devGaugeOperational.EffectLayers.AddRange(New DevExpress.XtraGauges.Win.Gauges.Circular.ArcScaleEffectLayerComponent() {Me.ArcScaleEffectLayerComponent1})
        Me.devGaugeOperational.Name = "devGaugeOperational"
        Me.devGaugeOperational.Needles.AddRange(New DevExpress.XtraGauges.Win.Gauges.Circular.ArcScaleNeedleComponent() {Me.ArcScaleNeedleComponentHourOperational, Me.ArcScaleNeedleComponent2, Me.ArcScaleNeedleComponent3})
        Me.devGaugeOperational.Scales.AddRange(New DevExpress.XtraGauges.Win.Gauges.Circular.ArcScaleComponent() {Me.ArcScaleComponent1, Me.ArcScaleComponent2, Me.ArcScaleComponent3})
        Me.devGaugeOperational.SpindleCaps.AddRange(New DevExpress.XtraGauges.Win.Gauges.Circular.ArcScaleSpindleCapComponent() {Me.ArcScaleSpindleCapComponent1})
        '
        'ArcScaleBackgroundLayerComponent1
        '
        Me.ArcScaleBackgroundLayerComponent1.ArcScale = Me.ArcScaleComponent1
        Me.ArcScaleBackgroundLayerComponent1.Name = "bg"
        Me.ArcScaleBackgroundLayerComponent1.ShapeType = DevExpress.XtraGauges.Core.Model.BackgroundLayerShapeType.Style13
        Me.ArcScaleBackgroundLayerComponent1.ZOrder = 1000
        '
        'ArcScaleComponent1
        '
        Me.ArcScaleComponent1.Center = New DevExpress.XtraGauges.Core.Base.PointF2D(125.0!, 125.0!)
        Me.ArcScaleComponent1.EndAngle = 270.0!
        Me.ArcScaleComponent1.MajorTickCount = 13
        Me.ArcScaleComponent1.MajorTickmark.FormatString = "{0:F0}"
        Me.ArcScaleComponent1.MajorTickmark.ShapeType = DevExpress.XtraGauges.Core.Model.TickmarkShapeType.Style1
        Me.ArcScaleComponent1.MajorTickmark.ShowFirst = False
        Me.ArcScaleComponent1.MajorTickmark.TextOrientation = DevExpress.XtraGauges.Core.Model.LabelOrientation.Horizontal
        Me.ArcScaleComponent1.MaxValue = 12.0!
        Me.ArcScaleComponent1.MinorTickCount = 0
        Me.ArcScaleComponent1.Name = "hours"
        Me.ArcScaleComponent1.RadiusX = 98.0!
        Me.ArcScaleComponent1.RadiusY = 98.0!
        Me.ArcScaleComponent1.Shader = New DevExpress.XtraGauges.Core.Drawing.GrayShader("")
        Me.ArcScaleComponent1.StartAngle = -90.0!
        '
        'ArcScaleEffectLayerComponent1
        '
        Me.ArcScaleEffectLayerComponent1.ArcScale = Me.ArcScaleComponent1
        Me.ArcScaleEffectLayerComponent1.Name = "glass"
        Me.ArcScaleEffectLayerComponent1.ScaleCenterPos = New DevExpress.XtraGauges.Core.Base.PointF2D(0.5!, 1.0!)
        Me.ArcScaleEffectLayerComponent1.ShapeType = DevExpress.XtraGauges.Core.Model.EffectLayerShapeType.Style5
        Me.ArcScaleEffectLayerComponent1.Size = New System.Drawing.SizeF(196.0!, 98.0!)
        Me.ArcScaleEffectLayerComponent1.ZOrder = -1000
        '
        'ArcScaleNeedleComponentHourOperational
        '
        Me.ArcScaleNeedleComponentHourOperational.ArcScale = Me.ArcScaleComponent1
        Me.ArcScaleNeedleComponentHourOperational.EndOffset = 10.0!
        Me.ArcScaleNeedleComponentHourOperational.Name = "hourNeedle"
        Me.ArcScaleNeedleComponentHourOperational.ShapeType = DevExpress.XtraGauges.Core.Model.NeedleShapeType.Style30
        Me.ArcScaleNeedleComponentHourOperational.ZOrder = -50
        '
        'ArcScaleNeedleComponent2
        '
        Me.ArcScaleNeedleComponent2.ArcScale = Me.ArcScaleComponent2
        Me.ArcScaleNeedleComponent2.EndOffset = 10.0!
        Me.ArcScaleNeedleComponent2.Name = "minuteNeedle"
        Me.ArcScaleNeedleComponent2.ShapeType = DevExpress.XtraGauges.Core.Model.NeedleShapeType.Style31
        Me.ArcScaleNeedleComponent2.ZOrder = -50
        '
        'ArcScaleComponent2
        '
        Me.ArcScaleComponent2.Center = New DevExpress.XtraGauges.Core.Base.PointF2D(125.0!, 125.0!)
        Me.ArcScaleComponent2.EndAngle = 270.0!
        Me.ArcScaleComponent2.MajorTickCount = 13
        Me.ArcScaleComponent2.MajorTickmark.FormatString = "{0:F0}"
        Me.ArcScaleComponent2.MajorTickmark.ShapeType = DevExpress.XtraGauges.Core.Model.TickmarkShapeType.Style3
        Me.ArcScaleComponent2.MajorTickmark.ShowFirst = False
        Me.ArcScaleComponent2.MajorTickmark.TextOrientation = DevExpress.XtraGauges.Core.Model.LabelOrientation.Horizontal
        Me.ArcScaleComponent2.MaxValue = 12.0!
        Me.ArcScaleComponent2.MinorTickCount = 0
        Me.ArcScaleComponent2.Name = "minutes"
        Me.ArcScaleComponent2.RadiusX = 98.0!
        Me.ArcScaleComponent2.RadiusY = 98.0!
        Me.ArcScaleComponent2.StartAngle = -90.0!
        Me.ArcScaleComponent2.Value = 2.0!
        Me.ArcScaleComponent2.ZOrder = 1001
        '
        'ArcScaleNeedleComponent3
        '
        Me.ArcScaleNeedleComponent3.ArcScale = Me.ArcScaleComponent3
        Me.ArcScaleNeedleComponent3.Name = "secondNeedle"
        Me.ArcScaleNeedleComponent3.ShapeType = DevExpress.XtraGauges.Core.Model.NeedleShapeType.Style32
        Me.ArcScaleNeedleComponent3.ZOrder = -50
        '
        'ArcScaleComponent3
        '
        Me.ArcScaleComponent3.Center = New DevExpress.XtraGauges.Core.Base.PointF2D(125.0!, 125.0!)
        Me.ArcScaleComponent3.EndAngle = 270.0!
        Me.ArcScaleComponent3.MajorTickCount = 13
        Me.ArcScaleComponent3.MajorTickmark.FormatString = "{0:F0}"
        Me.ArcScaleComponent3.MajorTickmark.ShapeType = DevExpress.XtraGauges.Core.Model.TickmarkShapeType.Style3
        Me.ArcScaleComponent3.MajorTickmark.ShowFirst = False
        Me.ArcScaleComponent3.MajorTickmark.TextOrientation = DevExpress.XtraGauges.Core.Model.LabelOrientation.Horizontal
        Me.ArcScaleComponent3.MaxValue = 12.0!
        Me.ArcScaleComponent3.MinorTickCount = 0
        Me.ArcScaleComponent3.Name = "seconds"
        Me.ArcScaleComponent3.RadiusX = 98.0!
        Me.ArcScaleComponent3.RadiusY = 98.0!
        Me.ArcScaleComponent3.StartAngle = -90.0!
        Me.ArcScaleComponent3.Value = 4.0!
        Me.ArcScaleComponent3.ZOrder = 1001
        '
        'ArcScaleSpindleCapComponent1
        '
        Me.ArcScaleSpindleCapComponent1.ArcScale = Me.ArcScaleComponent1
        Me.ArcScaleSpindleCapComponent1.Name = "cap"
        Me.ArcScaleSpindleCapComponent1.ShapeType = DevExpress.XtraGauges.Core.Model.SpindleCapShapeType.CircularStyle13
        Me.ArcScaleSpindleCapComponent1.Size = New System.Drawing.SizeF(20.0!, 20.0!)
        Me.ArcScaleSpindleCapComponent1.ZOrder = -100
        '
        'lblOperational
        '
        Me.lblOperational.Appearance.Font = New System.Drawing.Font("Segoe UI", 16.0!)
        Me.lblOperational.Appearance.ForeColor = System.Drawing.Color.SlateGray
        Me.lblOperational.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblOperational.Location = New System.Drawing.Point(11, 163)
        Me.lblOperational.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.lblOperational.MinimumSize = New System.Drawing.Size(189, 0)
        Me.lblOperational.Name = "lblOperational"
        Me.lblOperational.Size = New System.Drawing.Size(189, 37)
        Me.lblOperational.TabIndex = 13
        Me.lblOperational.Text = "0 hours"
        '
        'devTabControl
        '
        Me.devTabControl.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.devTabControl.Location = New System.Drawing.Point(19, 637)
        Me.devTabControl.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devTabControl.Name = "devTabControl"
        Me.devTabControl.SelectedTabPage = Me.devTabPageFinancial
        Me.devTabControl.Size = New System.Drawing.Size(734, 340)
        Me.devTabControl.TabIndex = 21
        Me.devTabControl.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.devTabPageFinancial, Me.devTabPageOperational, Me.devTabPageClinicalPreventive, Me.devTabPageClinicalDiseases, Me.devTabPageSatisfaction, Me.devTabPageStatisfaction})
        Me.devTabControl.Visible = False
        '
        'devTabPageFinancial
        '
        Me.devTabPageFinancial.AutoScroll = True
        Me.devTabPageFinancial.Controls.Add(Me.devGridFinancial)
        Me.devTabPageFinancial.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devTabPageFinancial.Name = "devTabPageFinancial"
        Me.devTabPageFinancial.Size = New System.Drawing.Size(732, 312)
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
        Me.devGridFinancial.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devGridFinancial.Name = "devGridFinancial"
        Me.devGridFinancial.Size = New System.Drawing.Size(732, 312)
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
        Me.GridView1.AppearancePrint.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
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
        Me.GridColumnAction.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GridColumnAction.AppearanceHeader.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GridColumnAction.AppearanceHeader.Options.UseBackColor = True
        Me.GridColumnAction.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumnAction.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumnAction.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.None
        Me.GridColumnAction.AppearanceHeader.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GridColumnAction.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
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
        Me.gridColumnPractice.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.gridColumnPractice.Caption = "ROI To Date"
        Me.gridColumnPractice.DisplayFormat.FormatString = "C2"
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
        Me.GridColumnGoal.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GridColumnGoal.Caption = "ROI Goal"
        Me.GridColumnGoal.DisplayFormat.FormatString = "C2"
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
        Me.GridColumnSpacer.UnboundType = DevExpress.Data.UnboundColumnType.String
        Me.GridColumnSpacer.Width = 24
        '
        'devTabPageOperational
        '
        Me.devTabPageOperational.Controls.Add(Me.devGridExpense)
        Me.devTabPageOperational.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devTabPageOperational.Name = "devTabPageOperational"
        Me.devTabPageOperational.Size = New System.Drawing.Size(732, 312)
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
        Me.devGridExpense.Size = New System.Drawing.Size(732, 312)
        Me.devGridExpense.TabIndex = 123
        Me.devGridExpense.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView2})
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
        Me.GridView2.AppearancePrint.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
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
        Me.GridColumnAction2.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GridColumnAction2.AppearanceHeader.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GridColumnAction2.AppearanceHeader.Options.UseBackColor = True
        Me.GridColumnAction2.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumnAction2.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumnAction2.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.None
        Me.GridColumnAction2.AppearanceHeader.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GridColumnAction2.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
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
        Me.GridColumn6.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GridColumn6.Caption = "ROI To Date"
        Me.GridColumn6.DisplayFormat.FormatString = "C2"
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
        Me.GridColumn7.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GridColumn7.Caption = "ROI Goal"
        Me.GridColumn7.DisplayFormat.FormatString = "C2"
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
        Me.GridColumn11.UnboundType = DevExpress.Data.UnboundColumnType.String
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
        Me.devTabPageClinicalPreventive.Size = New System.Drawing.Size(732, 312)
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
        Me.devGridMU1.Size = New System.Drawing.Size(732, 312)
        Me.devGridMU1.TabIndex = 124
        Me.devGridMU1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView3})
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
        Me.GridView3.AppearancePrint.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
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
        Me.GridColumnAction3.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GridColumnAction3.AppearanceHeader.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GridColumnAction3.AppearanceHeader.Options.UseBackColor = True
        Me.GridColumnAction3.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumnAction3.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumnAction3.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.None
        Me.GridColumnAction3.AppearanceHeader.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GridColumnAction3.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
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
        Me.GridColumn17.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GridColumn17.Caption = "ROI To Date"
        Me.GridColumn17.DisplayFormat.FormatString = "C2"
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
        Me.GridColumn18.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GridColumn18.Caption = "ROI Goal"
        Me.GridColumn18.DisplayFormat.FormatString = "C2"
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
        Me.GridColumn22.UnboundType = DevExpress.Data.UnboundColumnType.String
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
        Me.devTabPageClinicalDiseases.Size = New System.Drawing.Size(732, 312)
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
        Me.devGridMU2.Size = New System.Drawing.Size(732, 312)
        Me.devGridMU2.TabIndex = 124
        Me.devGridMU2.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView4})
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
        Me.GridView4.AppearancePrint.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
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
        Me.GridColumnAction4.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GridColumnAction4.AppearanceHeader.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GridColumnAction4.AppearanceHeader.Options.UseBackColor = True
        Me.GridColumnAction4.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumnAction4.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumnAction4.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.None
        Me.GridColumnAction4.AppearanceHeader.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GridColumnAction4.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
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
        Me.GridColumn28.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GridColumn28.Caption = "ROI To Date"
        Me.GridColumn28.DisplayFormat.FormatString = "N2"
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
        Me.GridColumn29.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GridColumn29.Caption = "ROI Goal"
        Me.GridColumn29.DisplayFormat.FormatString = "N2"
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
        Me.GridColumn33.UnboundType = DevExpress.Data.UnboundColumnType.String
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
        'devTabPageSatisfaction
        '
        Me.devTabPageSatisfaction.Controls.Add(Me.devGridSatisfaction)
        Me.devTabPageSatisfaction.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devTabPageSatisfaction.Name = "devTabPageSatisfaction"
        Me.devTabPageSatisfaction.Size = New System.Drawing.Size(732, 312)
        Me.devTabPageSatisfaction.Text = "Mortality"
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
        Me.devGridSatisfaction.Size = New System.Drawing.Size(732, 312)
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
        Me.GridView5.AppearancePrint.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GridView5.ColumnPanelRowHeight = 55
        Me.GridView5.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn34, Me.GridColumn35, Me.GridColumn36, Me.GridColumn37, Me.GridColumnAction5, Me.GridColumn39, Me.GridColumn40, Me.GridColumn44})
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
        'GridColumnAction5
        '
        Me.GridColumnAction5.AppearanceCell.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GridColumnAction5.AppearanceCell.Options.UseBackColor = True
        Me.GridColumnAction5.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumnAction5.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.GridColumnAction5.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GridColumnAction5.AppearanceHeader.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GridColumnAction5.AppearanceHeader.Options.UseBackColor = True
        Me.GridColumnAction5.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumnAction5.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumnAction5.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.None
        Me.GridColumnAction5.AppearanceHeader.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GridColumnAction5.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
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
        Me.GridColumn39.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GridColumn39.Caption = "ROI To Date"
        Me.GridColumn39.DisplayFormat.FormatString = "C2"
        Me.GridColumn39.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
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
        Me.GridColumn40.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GridColumn40.Caption = "ROI Goal"
        Me.GridColumn40.DisplayFormat.FormatString = "C2"
        Me.GridColumn40.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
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
        Me.GridColumn44.UnboundType = DevExpress.Data.UnboundColumnType.String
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
        Me.devTabPageStatisfaction.Name = "devTabPageStatisfaction"
        Me.devTabPageStatisfaction.Size = New System.Drawing.Size(732, 312)
        Me.devTabPageStatisfaction.Text = "Satisfaction"
        '
        'Timer
        '
        Me.Timer.Enabled = True
        Me.Timer.Interval = 15
        '
        'LblInstruction
        '
        Me.LblInstruction.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblInstruction.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LblInstruction.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LblInstruction.Location = New System.Drawing.Point(28, 52)
        Me.LblInstruction.Name = "LblInstruction"
        Me.LblInstruction.Size = New System.Drawing.Size(733, 0)
        Me.LblInstruction.TabIndex = 22
        '
        'LabelControl1
        '
        Me.LabelControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl1.Location = New System.Drawing.Point(19, 67)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(731, 0)
        Me.LabelControl1.TabIndex = 23
        Me.LabelControl1.Tag = "AUTO_STEPINSTRUCTION"
        Me.LabelControl1.UseWaitCursor = True
        '
        'devLookUpEditYear
        '
        Me.devLookUpEditYear.Location = New System.Drawing.Point(58, 143)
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
        Me.devLookUpEditYear.TabIndex = 26
        '
        'LblProvider
        '
        Me.LblProvider.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LblProvider.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.LblProvider.Location = New System.Drawing.Point(19, 142)
        Me.LblProvider.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblProvider.Name = "LblProvider"
        Me.LblProvider.Size = New System.Drawing.Size(31, 21)
        Me.LblProvider.TabIndex = 25
        Me.LblProvider.Text = "Year"
        '
        'lblHelpLink
        '
        Me.lblHelpLink.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblHelpLink.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Underline)
        Me.lblHelpLink.Appearance.Image = Global.RendaVia.My.Resources.Resources.infoIcon
        Me.lblHelpLink.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblHelpLink.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.lblHelpLink.Location = New System.Drawing.Point(684, 28)
        Me.lblHelpLink.Margin = New System.Windows.Forms.Padding(0)
        Me.lblHelpLink.MaximumSize = New System.Drawing.Size(350, 46)
        Me.lblHelpLink.Name = "lblHelpLink"
        Me.lblHelpLink.Size = New System.Drawing.Size(57, 24)
        Me.lblHelpLink.TabIndex = 32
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
        Me.LblInstruction1.Location = New System.Drawing.Point(19, 58)
        Me.LblInstruction1.MinimumSize = New System.Drawing.Size(600, 37)
        Me.LblInstruction1.Name = "LblInstruction1"
        Me.LblInstruction1.Size = New System.Drawing.Size(733, 37)
        Me.LblInstruction1.TabIndex = 42
        Me.LblInstruction1.Tag = "AUTO_STEPINSTRUCTION"
        Me.LblInstruction1.Text = "<Step instruction text read from db>"
        '
        'ContinuousImprovementStepResultsSummary
        '
        Me.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Appearance.Options.UseBackColor = True
        Me.Margin = New System.Windows.Forms.Padding(3)
        Me.Name = "ContinuousImprovementStepResultsSummary"
        Me.Size = New System.Drawing.Size(782, 995)
        Me.ScrollableControl.ResumeLayout(False)
        Me.ScrollableControl.PerformLayout()
        CType(Me.RepositoryItemMemoEditQuestion, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.GridView8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl3.ResumeLayout(False)
        Me.GroupControl3.PerformLayout()
        CType(Me.DigitalGaugeClinical, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DigitalBackgroundLayerComponent1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl4.ResumeLayout(False)
        Me.GroupControl4.PerformLayout()
        Me.GaugeControl1.ResumeLayout(False)
        CType(Me.CircularGauge1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devGaugeStatisfaction, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ArcScaleComponent4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ArcScaleNeedleComponentSatisfaction, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ArcScaleSpindleCapComponent2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl5.ResumeLayout(False)
        Me.GroupControl5.PerformLayout()
        CType(Me.devGaugeOperational, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ArcScaleBackgroundLayerComponent1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ArcScaleComponent1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ArcScaleEffectLayerComponent1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ArcScaleNeedleComponentHourOperational, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ArcScaleNeedleComponent2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ArcScaleComponent2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ArcScaleNeedleComponent3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ArcScaleComponent3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ArcScaleSpindleCapComponent1, System.ComponentModel.ISupportInitialize).EndInit()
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
        Me.devTabPageSatisfaction.ResumeLayout(False)
        CType(Me.devGridSatisfaction, System.ComponentModel.ISupportInitialize).EndInit()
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
        CType(Me.devLookUpEditYear.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
