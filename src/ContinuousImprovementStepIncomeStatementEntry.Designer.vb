<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ContinuousImprovementStepIncomeStatementEntry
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ContinuousImprovementStepIncomeStatementEntry))
        Me.lblInstruction = New DevExpress.XtraEditors.LabelControl()
        Me.devGrid = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gridColumnIncomeStatementID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gridColumnIncomeStatementTemplateID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gridColumnSort = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gridColumnFlow = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gridColumnType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gridColumnAccount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gridColumnAmount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemButtonEditAmount = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.gridColumnNationalAverage = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gridColumnGridColumnGap = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.lblHelpLink = New DevExpress.XtraEditors.LabelControl()
        Me.PrintingSystem = New DevExpress.XtraPrinting.PrintingSystem(Me.components)
        Me.PrintableComponentLink = New DevExpress.XtraPrinting.PrintableComponentLink(Me.components)
        Me.ToolTipController1 = New DevExpress.Utils.ToolTipController(Me.components)
        Me.LblProvider = New DevExpress.XtraEditors.LabelControl()
        Me.GridFindControl1 = New RendaVia.GridFindControl()
        Me.devLookUpEditYear = New DevExpress.XtraEditors.LookUpEdit()
        Me.devLabelPageTitle = New DevExpress.XtraEditors.LabelControl()
        Me.ScrollableControl.SuspendLayout()
        CType(Me.devGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemButtonEditAmount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrintingSystem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrintableComponentLink.ImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devLookUpEditYear.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ScrollableControl
        '
        Me.ScrollableControl.Appearance.BackColor = System.Drawing.Color.DarkGray
        Me.ScrollableControl.Appearance.Options.UseBackColor = True
        Me.ScrollableControl.Appearance.Options.UseTextOptions = True
        Me.ScrollableControl.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ScrollableControl.Controls.Add(Me.devLabelPageTitle)
        Me.ScrollableControl.Controls.Add(Me.devLookUpEditYear)
        Me.ScrollableControl.Controls.Add(Me.GridFindControl1)
        Me.ScrollableControl.Controls.Add(Me.LblProvider)
        Me.ScrollableControl.Controls.Add(Me.lblHelpLink)
        Me.ScrollableControl.Controls.Add(Me.devGrid)
        Me.ScrollableControl.Controls.Add(Me.lblInstruction)
        Me.ScrollableControl.FireScrollEventOnMouseWheel = True
        Me.ScrollableControl.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ScrollableControl.Size = New System.Drawing.Size(782, 554)
        '
        'lblInstruction
        '
        Me.lblInstruction.AllowHtmlString = True
        Me.lblInstruction.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblInstruction.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInstruction.Appearance.ForeColor = System.Drawing.Color.Black
        Me.lblInstruction.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblInstruction.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblInstruction.Location = New System.Drawing.Point(19, 66)
        Me.lblInstruction.Margin = New System.Windows.Forms.Padding(0)
        Me.lblInstruction.Name = "lblInstruction"
        Me.lblInstruction.Size = New System.Drawing.Size(745, 21)
        Me.lblInstruction.TabIndex = 0
        Me.lblInstruction.Tag = "AUTO_STEPINSTRUCTION"
        Me.lblInstruction.Text = "<Step instruction text read from db>"
        '
        'devGrid
        '
        Me.devGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.devGrid.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devGrid.Location = New System.Drawing.Point(19, 171)
        Me.devGrid.LookAndFeel.SkinName = "Office 2013"
        Me.devGrid.MainView = Me.GridView1
        Me.devGrid.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devGrid.Name = "devGrid"
        Me.devGrid.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemButtonEditAmount})
        Me.devGrid.ShowOnlyPredefinedDetails = True
        Me.devGrid.Size = New System.Drawing.Size(746, 334)
        Me.devGrid.TabIndex = 4
        Me.devGrid.Tag = "AUTO_GRID"
        Me.devGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Appearance.Empty.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GridView1.Appearance.Empty.Options.UseBackColor = True
        Me.GridView1.Appearance.EvenRow.BackColor = System.Drawing.Color.White
        Me.GridView1.Appearance.EvenRow.Options.UseBackColor = True
        Me.GridView1.Appearance.FocusedCell.BackColor = System.Drawing.Color.AliceBlue
        Me.GridView1.Appearance.FocusedCell.BorderColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.FocusedCell.Options.UseBackColor = True
        Me.GridView1.Appearance.FocusedCell.Options.UseBorderColor = True
        Me.GridView1.Appearance.FooterPanel.BackColor = System.Drawing.Color.LightSteelBlue
        Me.GridView1.Appearance.FooterPanel.Options.UseBackColor = True
        Me.GridView1.Appearance.GroupFooter.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GridView1.Appearance.GroupFooter.Options.UseBackColor = True
        Me.GridView1.Appearance.GroupPanel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GridView1.Appearance.GroupPanel.Options.UseBackColor = True
        Me.GridView1.Appearance.GroupRow.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GridView1.Appearance.GroupRow.Options.UseBackColor = True
        Me.GridView1.Appearance.HeaderPanel.Font = New System.Drawing.Font("Segoe UI", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridView1.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView1.Appearance.HorzLine.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.GridView1.Appearance.HorzLine.Options.UseForeColor = True
        Me.GridView1.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.GridView1.Appearance.OddRow.Options.UseBackColor = True
        Me.GridView1.Appearance.RowSeparator.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GridView1.Appearance.RowSeparator.Options.UseBackColor = True
        Me.GridView1.Appearance.ViewCaption.Font = New System.Drawing.Font("Segoe UI Semibold", 9.5!)
        Me.GridView1.Appearance.ViewCaption.Options.UseFont = True
        Me.GridView1.AppearancePrint.EvenRow.BackColor = System.Drawing.Color.White
        Me.GridView1.AppearancePrint.EvenRow.Options.UseBackColor = True
        Me.GridView1.AppearancePrint.FilterPanel.BackColor = System.Drawing.Color.White
        Me.GridView1.AppearancePrint.FilterPanel.Options.UseBackColor = True
        Me.GridView1.AppearancePrint.FooterPanel.BackColor = System.Drawing.Color.White
        Me.GridView1.AppearancePrint.FooterPanel.Options.UseBackColor = True
        Me.GridView1.AppearancePrint.GroupFooter.BackColor = System.Drawing.Color.White
        Me.GridView1.AppearancePrint.GroupFooter.Options.UseBackColor = True
        Me.GridView1.AppearancePrint.GroupRow.BackColor = System.Drawing.Color.White
        Me.GridView1.AppearancePrint.GroupRow.Options.UseBackColor = True
        Me.GridView1.AppearancePrint.HeaderPanel.BackColor = System.Drawing.Color.White
        Me.GridView1.AppearancePrint.HeaderPanel.Options.UseBackColor = True
        Me.GridView1.AppearancePrint.Lines.BackColor = System.Drawing.Color.White
        Me.GridView1.AppearancePrint.Lines.Options.UseBackColor = True
        Me.GridView1.AppearancePrint.OddRow.BackColor = System.Drawing.Color.White
        Me.GridView1.AppearancePrint.OddRow.Options.UseBackColor = True
        Me.GridView1.AppearancePrint.Preview.BackColor = System.Drawing.Color.White
        Me.GridView1.AppearancePrint.Preview.Options.UseBackColor = True
        Me.GridView1.AppearancePrint.Row.BackColor = System.Drawing.Color.White
        Me.GridView1.AppearancePrint.Row.Options.UseBackColor = True
        Me.GridView1.ColumnPanelRowHeight = 40
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gridColumnIncomeStatementID, Me.gridColumnIncomeStatementTemplateID, Me.gridColumnSort, Me.gridColumnFlow, Me.gridColumnType, Me.gridColumnAccount, Me.gridColumnAmount, Me.gridColumnNationalAverage, Me.gridColumnGridColumnGap})
        Me.GridView1.FooterPanelHeight = 0
        Me.GridView1.GridControl = Me.devGrid
        Me.GridView1.GroupCount = 2
        Me.GridView1.GroupFormat = "{0}[#image]{1} {2}"
        Me.GridView1.GroupRowHeight = 30
        Me.GridView1.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Custom, "Flow", Me.gridColumnFlow, "", CType("9", Object)), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Custom, "Account", Me.gridColumnAccount, "", CType("8", Object)), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Amount", Me.gridColumnAmount, "{0:C0}", CType("4", Object)), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "Average", Me.gridColumnNationalAverage, "{0:C0}", CType("5", Object)), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "GridColumnGap", Me.gridColumnGridColumnGap, "{0:C0}", CType("10", Object))})
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsBehavior.AllowFixedGroups = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsBehavior.AutoExpandAllGroups = True
        Me.GridView1.OptionsCustomization.AllowGroup = False
        Me.GridView1.OptionsCustomization.AllowSort = False
        Me.GridView1.OptionsMenu.EnableColumnMenu = False
        Me.GridView1.OptionsPrint.EnableAppearanceEvenRow = True
        Me.GridView1.OptionsPrint.EnableAppearanceOddRow = True
        Me.GridView1.OptionsPrint.ExpandAllDetails = True
        Me.GridView1.OptionsPrint.PrintVertLines = False
        Me.GridView1.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView1.OptionsView.EnableAppearanceOddRow = True
        Me.GridView1.OptionsView.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleAlways
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsView.ShowIndicator = False
        Me.GridView1.OptionsView.ShowPreviewRowLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsView.ShowVerticalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.PaintStyleName = "Skin"
        Me.GridView1.RowSeparatorHeight = 3
        Me.GridView1.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowForFocusedRow
        Me.GridView1.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.gridColumnFlow, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.gridColumnType, DevExpress.Data.ColumnSortOrder.Ascending)})
        Me.GridView1.ViewCaption = "Fiscal Year #### from #### to ####"
        '
        'gridColumnIncomeStatementID
        '
        Me.gridColumnIncomeStatementID.Caption = "IncomeStatementID"
        Me.gridColumnIncomeStatementID.FieldName = "IncomeStatementID"
        Me.gridColumnIncomeStatementID.Name = "gridColumnIncomeStatementID"
        Me.gridColumnIncomeStatementID.OptionsColumn.AllowEdit = False
        Me.gridColumnIncomeStatementID.OptionsColumn.AllowFocus = False
        '
        'gridColumnIncomeStatementTemplateID
        '
        Me.gridColumnIncomeStatementTemplateID.AppearanceCell.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gridColumnIncomeStatementTemplateID.AppearanceCell.Options.UseBackColor = True
        Me.gridColumnIncomeStatementTemplateID.Caption = "IncomeStatementTemplateID"
        Me.gridColumnIncomeStatementTemplateID.FieldName = "IncomeStatementTemplateID"
        Me.gridColumnIncomeStatementTemplateID.Name = "gridColumnIncomeStatementTemplateID"
        Me.gridColumnIncomeStatementTemplateID.OptionsColumn.AllowEdit = False
        Me.gridColumnIncomeStatementTemplateID.OptionsColumn.AllowFocus = False
        Me.gridColumnIncomeStatementTemplateID.OptionsColumn.AllowMove = False
        Me.gridColumnIncomeStatementTemplateID.OptionsColumn.ReadOnly = True
        Me.gridColumnIncomeStatementTemplateID.OptionsColumn.TabStop = False
        Me.gridColumnIncomeStatementTemplateID.OptionsFilter.AllowAutoFilter = False
        Me.gridColumnIncomeStatementTemplateID.OptionsFilter.AllowFilter = False
        Me.gridColumnIncomeStatementTemplateID.Tag = "AUTO_READONLYCOLUMN"
        Me.gridColumnIncomeStatementTemplateID.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        Me.gridColumnIncomeStatementTemplateID.Width = 48
        '
        'gridColumnSort
        '
        Me.gridColumnSort.Caption = "Sort"
        Me.gridColumnSort.FieldName = "Sort"
        Me.gridColumnSort.Name = "gridColumnSort"
        Me.gridColumnSort.OptionsColumn.AllowEdit = False
        Me.gridColumnSort.OptionsColumn.AllowFocus = False
        Me.gridColumnSort.OptionsColumn.ReadOnly = True
        Me.gridColumnSort.OptionsFilter.AllowAutoFilter = False
        Me.gridColumnSort.OptionsFilter.AllowFilter = False
        Me.gridColumnSort.SortMode = DevExpress.XtraGrid.ColumnSortMode.Value
        Me.gridColumnSort.Width = 217
        '
        'gridColumnFlow
        '
        Me.gridColumnFlow.AppearanceCell.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gridColumnFlow.AppearanceCell.Options.UseBackColor = True
        Me.gridColumnFlow.Caption = " "
        Me.gridColumnFlow.FieldName = "Flow"
        Me.gridColumnFlow.Name = "gridColumnFlow"
        Me.gridColumnFlow.OptionsColumn.AllowEdit = False
        Me.gridColumnFlow.OptionsColumn.AllowFocus = False
        Me.gridColumnFlow.OptionsColumn.AllowMove = False
        Me.gridColumnFlow.OptionsColumn.ReadOnly = True
        Me.gridColumnFlow.OptionsColumn.ShowCaption = False
        Me.gridColumnFlow.OptionsFilter.AllowAutoFilter = False
        Me.gridColumnFlow.OptionsFilter.AllowFilter = False
        Me.gridColumnFlow.Visible = True
        Me.gridColumnFlow.VisibleIndex = 0
        Me.gridColumnFlow.Width = 114
        '
        'gridColumnType
        '
        Me.gridColumnType.AppearanceCell.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gridColumnType.AppearanceCell.Options.UseBackColor = True
        Me.gridColumnType.Caption = " "
        Me.gridColumnType.FieldName = "Type"
        Me.gridColumnType.Name = "gridColumnType"
        Me.gridColumnType.OptionsColumn.AllowEdit = False
        Me.gridColumnType.OptionsColumn.AllowFocus = False
        Me.gridColumnType.OptionsColumn.AllowMove = False
        Me.gridColumnType.OptionsColumn.ReadOnly = True
        Me.gridColumnType.OptionsColumn.ShowCaption = False
        Me.gridColumnType.OptionsFilter.AllowAutoFilter = False
        Me.gridColumnType.OptionsFilter.AllowFilter = False
        Me.gridColumnType.Visible = True
        Me.gridColumnType.VisibleIndex = 1
        Me.gridColumnType.Width = 236
        '
        'gridColumnAccount
        '
        Me.gridColumnAccount.AppearanceCell.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gridColumnAccount.AppearanceCell.Options.UseBackColor = True
        Me.gridColumnAccount.AppearanceHeader.Options.UseTextOptions = True
        Me.gridColumnAccount.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.gridColumnAccount.AppearanceHeader.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.gridColumnAccount.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.gridColumnAccount.Caption = "Practice Revenue and Expenses"
        Me.gridColumnAccount.FieldName = "Account"
        Me.gridColumnAccount.Name = "gridColumnAccount"
        Me.gridColumnAccount.OptionsColumn.AllowEdit = False
        Me.gridColumnAccount.OptionsColumn.AllowFocus = False
        Me.gridColumnAccount.OptionsColumn.AllowMove = False
        Me.gridColumnAccount.OptionsColumn.ReadOnly = True
        Me.gridColumnAccount.OptionsFilter.AllowAutoFilter = False
        Me.gridColumnAccount.OptionsFilter.AllowFilter = False
        Me.gridColumnAccount.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Custom, "Account", "", CType("7", Object))})
        Me.gridColumnAccount.Tag = "AUTO_READONLYCOLUMN"
        Me.gridColumnAccount.Visible = True
        Me.gridColumnAccount.VisibleIndex = 0
        Me.gridColumnAccount.Width = 334
        '
        'gridColumnAmount
        '
        Me.gridColumnAmount.AppearanceCell.BorderColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(59, Byte), Integer))
        Me.gridColumnAmount.AppearanceCell.Options.UseBorderColor = True
        Me.gridColumnAmount.AppearanceHeader.Options.UseTextOptions = True
        Me.gridColumnAmount.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.gridColumnAmount.Caption = "Amount "
        Me.gridColumnAmount.ColumnEdit = Me.RepositoryItemButtonEditAmount
        Me.gridColumnAmount.DisplayFormat.FormatString = "{0:C0}"
        Me.gridColumnAmount.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gridColumnAmount.FieldName = "Amount"
        Me.gridColumnAmount.Name = "gridColumnAmount"
        Me.gridColumnAmount.OptionsColumn.AllowMove = False
        Me.gridColumnAmount.OptionsFilter.AllowAutoFilter = False
        Me.gridColumnAmount.OptionsFilter.AllowFilter = False
        Me.gridColumnAmount.Visible = True
        Me.gridColumnAmount.VisibleIndex = 1
        Me.gridColumnAmount.Width = 123
        '
        'RepositoryItemButtonEditAmount
        '
        Me.RepositoryItemButtonEditAmount.AutoHeight = False
        Me.RepositoryItemButtonEditAmount.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "Help", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, My.Resources.Resources.infosmallbold2, New DevExpress.Utils.KeyShortcut(CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F1), System.Windows.Forms.Keys)), SerializableAppearanceObject1, "Help", Nothing, Nothing, True), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "Chart", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, My.Resources.Resources.graphglyph2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject2, "Chart", Nothing, Nothing, True)})
        Me.RepositoryItemButtonEditAmount.Name = "RepositoryItemButtonEditAmount"
        '
        'gridColumnNationalAverage
        '
        Me.gridColumnNationalAverage.AppearanceCell.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gridColumnNationalAverage.AppearanceCell.Options.UseBackColor = True
        Me.gridColumnNationalAverage.AppearanceHeader.Options.UseTextOptions = True
        Me.gridColumnNationalAverage.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.gridColumnNationalAverage.AppearanceHeader.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.gridColumnNationalAverage.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.gridColumnNationalAverage.Caption = "National Average "
        Me.gridColumnNationalAverage.DisplayFormat.FormatString = "{0:C0}"
        Me.gridColumnNationalAverage.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gridColumnNationalAverage.FieldName = "NationalAverage"
        Me.gridColumnNationalAverage.Name = "gridColumnNationalAverage"
        Me.gridColumnNationalAverage.OptionsColumn.AllowEdit = False
        Me.gridColumnNationalAverage.OptionsColumn.AllowFocus = False
        Me.gridColumnNationalAverage.OptionsColumn.AllowMove = False
        Me.gridColumnNationalAverage.OptionsColumn.ReadOnly = True
        Me.gridColumnNationalAverage.Tag = "AUTO_READONLYCOLUMN"
        Me.gridColumnNationalAverage.Visible = True
        Me.gridColumnNationalAverage.VisibleIndex = 2
        Me.gridColumnNationalAverage.Width = 121
        '
        'gridColumnGridColumnGap
        '
        Me.gridColumnGridColumnGap.AppearanceCell.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gridColumnGridColumnGap.AppearanceCell.Options.UseBackColor = True
        Me.gridColumnGridColumnGap.AppearanceHeader.Options.UseTextOptions = True
        Me.gridColumnGridColumnGap.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.gridColumnGridColumnGap.Caption = "Gap "
        Me.gridColumnGridColumnGap.DisplayFormat.FormatString = "{0:C0}"
        Me.gridColumnGridColumnGap.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gridColumnGridColumnGap.FieldName = "GridColumnGap"
        Me.gridColumnGridColumnGap.Name = "gridColumnGridColumnGap"
        Me.gridColumnGridColumnGap.OptionsColumn.AllowEdit = False
        Me.gridColumnGridColumnGap.OptionsColumn.AllowFocus = False
        Me.gridColumnGridColumnGap.OptionsColumn.AllowMove = False
        Me.gridColumnGridColumnGap.OptionsColumn.ReadOnly = True
        Me.gridColumnGridColumnGap.Tag = "AUTO_READONLYCOLUMN"
        Me.gridColumnGridColumnGap.UnboundExpression = "[Amount] - [NationalAverage]"
        Me.gridColumnGridColumnGap.UnboundType = DevExpress.Data.UnboundColumnType.Decimal
        Me.gridColumnGridColumnGap.Visible = True
        Me.gridColumnGridColumnGap.VisibleIndex = 3
        Me.gridColumnGridColumnGap.Width = 116
        '
        'lblHelpLink
        '
        Me.lblHelpLink.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblHelpLink.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Underline)
        Me.lblHelpLink.Appearance.Image = My.Resources.Resources.infoIcon
        Me.lblHelpLink.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblHelpLink.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.lblHelpLink.Location = New System.Drawing.Point(707, 38)
        Me.lblHelpLink.Margin = New System.Windows.Forms.Padding(0)
        Me.lblHelpLink.MaximumSize = New System.Drawing.Size(350, 46)
        Me.lblHelpLink.Name = "lblHelpLink"
        Me.lblHelpLink.Size = New System.Drawing.Size(57, 24)
        Me.lblHelpLink.TabIndex = 3
        Me.lblHelpLink.Tag = "AUTO_STEPHELP"
        Me.lblHelpLink.Text = "&Help"
        '
        'PrintingSystem
        '
        Me.PrintingSystem.Links.AddRange(New Object() {Me.PrintableComponentLink})
        '
        'PrintableComponentLink
        '
        Me.PrintableComponentLink.Component = Me.devGrid
        Me.PrintableComponentLink.ImageCollection.ImageStream = CType(resources.GetObject("PrintableComponentLink.ImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.PrintableComponentLink.PrintingSystemBase = Me.PrintingSystem
        '
        'ToolTipController1
        '
        Me.ToolTipController1.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ToolTipController1.Appearance.Options.UseBackColor = True
        '
        'LblProvider
        '
        Me.LblProvider.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LblProvider.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.LblProvider.Location = New System.Drawing.Point(21, 140)
        Me.LblProvider.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblProvider.Name = "LblProvider"
        Me.LblProvider.Size = New System.Drawing.Size(31, 21)
        Me.LblProvider.TabIndex = 5
        Me.LblProvider.Text = "Year"
        '
        'GridFindControl1
        '
        Me.GridFindControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridFindControl1.FilterText = ""
        Me.GridFindControl1.GridView = Me.GridView1
        Me.GridFindControl1.LayoutView = Nothing
        Me.GridFindControl1.Location = New System.Drawing.Point(19, 504)
        Me.GridFindControl1.Margin = New System.Windows.Forms.Padding(4)
        Me.GridFindControl1.Name = "GridFindControl1"
        Me.GridFindControl1.RowCountPluralLabel = ""
        Me.GridFindControl1.RowCountSingleLabel = ""
        Me.GridFindControl1.Size = New System.Drawing.Size(746, 33)
        Me.GridFindControl1.TabIndex = 9
        Me.GridFindControl1.TabStop = False
        Me.GridFindControl1.Tag = "AUTO_GRIDFIND"
        '
        'devLookUpEditYear
        '
        Me.devLookUpEditYear.Location = New System.Drawing.Point(58, 141)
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
        Me.devLookUpEditYear.TabIndex = 11
        Me.devLookUpEditYear.Tag = "AUTO_DATAENTRY"
        '
        'devLabelPageTitle
        '
        Me.devLabelPageTitle.Appearance.Font = New System.Drawing.Font("Segoe UI", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.devLabelPageTitle.Appearance.ForeColor = System.Drawing.Color.LightSlateGray
        Me.devLabelPageTitle.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.devLabelPageTitle.LineLocation = DevExpress.XtraEditors.LineLocation.Bottom
        Me.devLabelPageTitle.Location = New System.Drawing.Point(19, 31)
        Me.devLabelPageTitle.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devLabelPageTitle.Name = "devLabelPageTitle"
        Me.devLabelPageTitle.Size = New System.Drawing.Size(79, 31)
        Me.devLabelPageTitle.TabIndex = 41
        Me.devLabelPageTitle.Tag = "AUTO_PAGETITLE"
        Me.devLabelPageTitle.Text = "Contact"
        '
        'Appearance
        '
        Me.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Appearance.Options.UseBackColor = True
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "ContinuousImprovementStepIncomeStatementEntry"
        Me.Size = New System.Drawing.Size(782, 554)
        Me.ScrollableControl.ResumeLayout(False)
        Me.ScrollableControl.PerformLayout()
        CType(Me.devGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemButtonEditAmount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrintingSystem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrintableComponentLink.ImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devLookUpEditYear.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblInstruction As DevExpress.XtraEditors.LabelControl
    Friend WithEvents devGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gridColumnSort As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gridColumnFlow As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gridColumnType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gridColumnAmount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gridColumnAccount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gridColumnIncomeStatementID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gridColumnIncomeStatementTemplateID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lblHelpLink As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PrintingSystem As DevExpress.XtraPrinting.PrintingSystem
    Friend WithEvents PrintableComponentLink As DevExpress.XtraPrinting.PrintableComponentLink
    Friend WithEvents gridColumnNationalAverage As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gridColumnGridColumnGap As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ToolTipController1 As DevExpress.Utils.ToolTipController
    Friend WithEvents RepositoryItemButtonEditAmount As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents LblProvider As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GridFindControl1 As RendaVia.GridFindControl
    Friend WithEvents devLookUpEditYear As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents devLabelPageTitle As DevExpress.XtraEditors.LabelControl
End Class
