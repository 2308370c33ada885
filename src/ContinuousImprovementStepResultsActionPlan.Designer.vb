Partial Class ContinuousImprovementStepResultsActionPlan
    Inherits RendaVia.ToolStepControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.devLookUpEditYear = New DevExpress.XtraEditors.LookUpEdit()
        Me.RepositoryItemMemoEditMeasure = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit()
        Me.RepositoryItemCheckEditDataEntry = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.RepositoryItemButtonEditGoal = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.devGrid = New DevExpress.XtraGrid.GridControl()
        Me.LayoutView1 = New DevExpress.XtraGrid.Views.Layout.LayoutView()
        Me.GridColumnGoalSettingActionPlanID = New DevExpress.XtraGrid.Columns.LayoutViewColumn()
        Me.layoutViewField_GridColumnGoalSettingActionPlanID = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.LayoutViewColumnTypeSubtype = New DevExpress.XtraGrid.Columns.LayoutViewColumn()
        Me.RepositoryItemMemoEditTypeSubtype = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit()
        Me.layoutViewField_LayoutViewColumn1 = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.GridColumnMeasureType = New DevExpress.XtraGrid.Columns.LayoutViewColumn()
        Me.layoutViewField_GridColumnMeasureType = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.GridColumnMeasureSubtype = New DevExpress.XtraGrid.Columns.LayoutViewColumn()
        Me.layoutViewField_GridColumnMeasureSubtype = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.GridColumnMeasureTypeID = New DevExpress.XtraGrid.Columns.LayoutViewColumn()
        Me.layoutViewField_GridColumnMeasureTypeID = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.GridColumnMeasureTypeSortValue = New DevExpress.XtraGrid.Columns.LayoutViewColumn()
        Me.layoutViewField_GridColumnMeasureTypeSortValue = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.GridColumnMeasureSubtypeID = New DevExpress.XtraGrid.Columns.LayoutViewColumn()
        Me.layoutViewField_GridColumnMeasureSubtypeID = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.GridColumnMeasureSubtypeSortValue = New DevExpress.XtraGrid.Columns.LayoutViewColumn()
        Me.layoutViewField_GridColumnMeasureSubtypeSortValue = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.LayoutViewColumnMU1ThresholdType = New DevExpress.XtraGrid.Columns.LayoutViewColumn()
        Me.layoutViewField_LayoutViewColumn2 = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.LayoutViewColumnMU2ThresholdType = New DevExpress.XtraGrid.Columns.LayoutViewColumn()
        Me.layoutViewField_LayoutViewColumn1_5 = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.GridColumnMeasure = New DevExpress.XtraGrid.Columns.LayoutViewColumn()
        Me.layoutViewField_GridColumnMeasure = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.GridColumnDataEntryType = New DevExpress.XtraGrid.Columns.LayoutViewColumn()
        Me.layoutViewField_GridColumnDataEntryType = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.GridColumnIsSelected = New DevExpress.XtraGrid.Columns.LayoutViewColumn()
        Me.layoutViewField_GridColumnIsSelected = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.GridColumnGoalGauge = New DevExpress.XtraGrid.Columns.LayoutViewColumn()
        Me.RepositoryItemPictureEditGauge = New DevExpress.XtraEditors.Repository.RepositoryItemPictureEdit()
        Me.layoutViewField_GridColumnGoal = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.LayoutViewColumnGoal = New DevExpress.XtraGrid.Columns.LayoutViewColumn()
        Me.layoutViewField_LayoutViewColumn1_4 = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.GridColumnAverage = New DevExpress.XtraGrid.Columns.LayoutViewColumn()
        Me.layoutViewField_GridColumnAverage = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.LayoutViewColumnPracticeAverage = New DevExpress.XtraGrid.Columns.LayoutViewColumn()
        Me.layoutViewField_LayoutViewColumn1_1 = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.LayoutViewColumnStepsForImprovement = New DevExpress.XtraGrid.Columns.LayoutViewColumn()
        Me.RepositoryItemMemoEditStepsForImprovement = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit()
        Me.layoutViewField_LayoutViewColumn1_2 = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.LayoutViewColumnChartImage = New DevExpress.XtraGrid.Columns.LayoutViewColumn()
        Me.RepositoryItemPictureEditChartImage = New DevExpress.XtraEditors.Repository.RepositoryItemPictureEdit()
        Me.layoutViewField_LayoutViewColumn1_3 = New DevExpress.XtraGrid.Views.Layout.LayoutViewField()
        Me.LayoutViewCard1 = New DevExpress.XtraGrid.Views.Layout.LayoutViewCard()
        Me.item1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.item3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.item2 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.LblProvider = New DevExpress.XtraEditors.LabelControl()
        Me.lblHelpLink = New DevExpress.XtraEditors.LabelControl()
        Me.GridFindControl1 = New RendaVia.GridFindControl()
        Me.devLabelPageTitle = New DevExpress.XtraEditors.LabelControl()
        Me.lblInstruction = New DevExpress.XtraEditors.LabelControl()
        Me.ScrollableControl.SuspendLayout()
        CType(Me.devLookUpEditYear.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMemoEditMeasure, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEditDataEntry, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemButtonEditGoal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_GridColumnGoalSettingActionPlanID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMemoEditTypeSubtype, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_LayoutViewColumn1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_GridColumnMeasureType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_GridColumnMeasureSubtype, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_GridColumnMeasureTypeID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_GridColumnMeasureTypeSortValue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_GridColumnMeasureSubtypeID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_GridColumnMeasureSubtypeSortValue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_LayoutViewColumn2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_LayoutViewColumn1_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_GridColumnMeasure, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_GridColumnDataEntryType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_GridColumnIsSelected, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemPictureEditGauge, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_GridColumnGoal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_LayoutViewColumn1_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_GridColumnAverage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_LayoutViewColumn1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMemoEditStepsForImprovement, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_LayoutViewColumn1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemPictureEditChartImage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layoutViewField_LayoutViewColumn1_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutViewCard1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.item1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.item3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.item2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ScrollableControl
        '
        Me.ScrollableControl.Appearance.BackColor = System.Drawing.Color.DarkGray
        Me.ScrollableControl.Appearance.Options.UseBackColor = True
        Me.ScrollableControl.Controls.Add(Me.devLabelPageTitle)
        Me.ScrollableControl.Controls.Add(Me.lblInstruction)
        Me.ScrollableControl.Controls.Add(Me.GridFindControl1)
        Me.ScrollableControl.Controls.Add(Me.devLookUpEditYear)
        Me.ScrollableControl.Controls.Add(Me.LblProvider)
        Me.ScrollableControl.Controls.Add(Me.lblHelpLink)
        Me.ScrollableControl.Controls.Add(Me.devGrid)
        Me.ScrollableControl.FireScrollEventOnMouseWheel = True
        Me.ScrollableControl.Margin = New System.Windows.Forms.Padding(3)
        Me.ScrollableControl.Size = New System.Drawing.Size(782, 554)
        '
        'devLookUpEditYear
        '
        Me.devLookUpEditYear.Location = New System.Drawing.Point(57, 144)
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
        Me.devLookUpEditYear.TabIndex = 35
        Me.devLookUpEditYear.Tag = "AUTO_DATAENTRY"
        '
        'RepositoryItemMemoEditMeasure
        '
        Me.RepositoryItemMemoEditMeasure.Name = "RepositoryItemMemoEditMeasure"
        Me.RepositoryItemMemoEditMeasure.ReadOnly = True
        '
        'RepositoryItemCheckEditDataEntry
        '
        Me.RepositoryItemCheckEditDataEntry.AutoHeight = False
        Me.RepositoryItemCheckEditDataEntry.Caption = "Check"
        Me.RepositoryItemCheckEditDataEntry.Name = "RepositoryItemCheckEditDataEntry"
        Me.RepositoryItemCheckEditDataEntry.NullStyle = DevExpress.XtraEditors.Controls.StyleIndeterminate.Unchecked
        Me.RepositoryItemCheckEditDataEntry.NullText = "False"
        Me.RepositoryItemCheckEditDataEntry.ValueGrayed = CObj("False")
        '
        'RepositoryItemButtonEditGoal
        '
        Me.RepositoryItemButtonEditGoal.AutoHeight = False
        Me.RepositoryItemButtonEditGoal.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "Chart", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, My.Resources.Resources.graphglyph2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, "Chart your goals over time.", Nothing, Nothing, True)})
        Me.RepositoryItemButtonEditGoal.MaxLength = 3
        Me.RepositoryItemButtonEditGoal.Name = "RepositoryItemButtonEditGoal"
        '
        'devGrid
        '
        Me.devGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.devGrid.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devGrid.Location = New System.Drawing.Point(19, 171)
        Me.devGrid.LookAndFeel.SkinName = "Office 2013"
        Me.devGrid.MainView = Me.LayoutView1
        Me.devGrid.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devGrid.Name = "devGrid"
        Me.devGrid.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemMemoEditMeasure, Me.RepositoryItemCheckEditDataEntry, Me.RepositoryItemButtonEditGoal, Me.RepositoryItemPictureEditGauge, Me.RepositoryItemMemoEditStepsForImprovement, Me.RepositoryItemPictureEditChartImage, Me.RepositoryItemMemoEditTypeSubtype})
        Me.devGrid.ShowOnlyPredefinedDetails = True
        Me.devGrid.Size = New System.Drawing.Size(746, 336)
        Me.devGrid.TabIndex = 32
        Me.devGrid.Tag = "AUTO_GRID"
        Me.devGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.LayoutView1})
        '
        'LayoutView1
        '
        Me.LayoutView1.Appearance.Card.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.LayoutView1.Appearance.Card.Options.UseFont = True
        Me.LayoutView1.Appearance.FieldCaption.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.LayoutView1.Appearance.FieldCaption.Options.UseFont = True
        Me.LayoutView1.Appearance.HeaderPanel.Font = New System.Drawing.Font("Segoe UI", 7.8!)
        Me.LayoutView1.Appearance.HeaderPanel.Options.UseFont = True
        Me.LayoutView1.Appearance.ViewCaption.Font = New System.Drawing.Font("Segoe UI Semibold", 9.5!)
        Me.LayoutView1.Appearance.ViewCaption.Options.UseFont = True
        Me.LayoutView1.AppearancePrint.FilterPanel.BackColor = System.Drawing.Color.White
        Me.LayoutView1.AppearancePrint.FilterPanel.Options.UseBackColor = True
        Me.LayoutView1.CardCaptionFormat = "{0}"
        Me.LayoutView1.CardMinSize = New System.Drawing.Size(648, 394)
        Me.LayoutView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.LayoutViewColumn() {Me.GridColumnGoalSettingActionPlanID, Me.LayoutViewColumnTypeSubtype, Me.GridColumnMeasureType, Me.GridColumnMeasureSubtype, Me.GridColumnMeasureTypeID, Me.GridColumnMeasureTypeSortValue, Me.GridColumnMeasureSubtypeID, Me.GridColumnMeasureSubtypeSortValue, Me.LayoutViewColumnMU1ThresholdType, Me.LayoutViewColumnMU2ThresholdType, Me.GridColumnMeasure, Me.GridColumnDataEntryType, Me.GridColumnIsSelected, Me.GridColumnGoalGauge, Me.LayoutViewColumnGoal, Me.GridColumnAverage, Me.LayoutViewColumnPracticeAverage, Me.LayoutViewColumnStepsForImprovement, Me.LayoutViewColumnChartImage})
        Me.LayoutView1.GridControl = Me.devGrid
        Me.LayoutView1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layoutViewField_GridColumnGoalSettingActionPlanID, Me.layoutViewField_GridColumnMeasureTypeID, Me.layoutViewField_GridColumnMeasureTypeSortValue, Me.layoutViewField_GridColumnMeasureSubtypeID, Me.layoutViewField_GridColumnMeasureSubtypeSortValue, Me.layoutViewField_GridColumnIsSelected, Me.layoutViewField_GridColumnAverage, Me.layoutViewField_GridColumnMeasureType, Me.layoutViewField_GridColumnMeasureSubtype, Me.layoutViewField_GridColumnDataEntryType, Me.layoutViewField_LayoutViewColumn2, Me.layoutViewField_LayoutViewColumn1_5})
        Me.LayoutView1.Name = "LayoutView1"
        Me.LayoutView1.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.LayoutView1.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.LayoutView1.OptionsBehavior.AutoFocusCardOnScrolling = True
        Me.LayoutView1.OptionsBehavior.ScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Never
        Me.LayoutView1.OptionsCustomization.AllowSort = False
        Me.LayoutView1.OptionsCustomization.UseAdvancedRuntimeCustomization = True
        Me.LayoutView1.OptionsFilter.AllowFilterEditor = False
        Me.LayoutView1.OptionsFind.AllowFindPanel = False
        Me.LayoutView1.OptionsHeaderPanel.ShowCustomizeButton = False
        Me.LayoutView1.OptionsView.AllowHotTrackFields = False
        Me.LayoutView1.OptionsView.AnimationType = DevExpress.XtraGrid.Views.Base.GridAnimationType.AnimateAllContent
        Me.LayoutView1.OptionsView.CardArrangeRule = DevExpress.XtraGrid.Views.Layout.LayoutCardArrangeRule.AllowPartialCards
        Me.LayoutView1.OptionsView.ShowCardCaption = False
        Me.LayoutView1.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.LayoutView1.OptionsView.ViewMode = DevExpress.XtraGrid.Views.Layout.LayoutViewMode.Carousel
        Me.LayoutView1.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowForFocusedRow
        Me.LayoutView1.TemplateCard = Me.LayoutViewCard1
        Me.LayoutView1.ViewCaption = "Action Plan"
        '
        'GridColumnGoalSettingActionPlanID
        '
        Me.GridColumnGoalSettingActionPlanID.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumnGoalSettingActionPlanID.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumnGoalSettingActionPlanID.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumnGoalSettingActionPlanID.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumnGoalSettingActionPlanID.Caption = "GoalSettingActionPlanID"
        Me.GridColumnGoalSettingActionPlanID.FieldName = "GoalSettingActionPlanID"
        Me.GridColumnGoalSettingActionPlanID.LayoutViewField = Me.layoutViewField_GridColumnGoalSettingActionPlanID
        Me.GridColumnGoalSettingActionPlanID.Name = "GridColumnGoalSettingActionPlanID"
        Me.GridColumnGoalSettingActionPlanID.OptionsColumn.AllowEdit = False
        Me.GridColumnGoalSettingActionPlanID.OptionsColumn.AllowFocus = False
        Me.GridColumnGoalSettingActionPlanID.OptionsColumn.ReadOnly = True
        Me.GridColumnGoalSettingActionPlanID.OptionsFilter.AllowAutoFilter = False
        Me.GridColumnGoalSettingActionPlanID.OptionsFilter.AllowFilter = False
        Me.GridColumnGoalSettingActionPlanID.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'layoutViewField_GridColumnGoalSettingActionPlanID
        '
        Me.layoutViewField_GridColumnGoalSettingActionPlanID.EditorPreferredWidth = 39
        Me.layoutViewField_GridColumnGoalSettingActionPlanID.Location = New System.Drawing.Point(0, 0)
        Me.layoutViewField_GridColumnGoalSettingActionPlanID.Name = "layoutViewField_GridColumnGoalSettingActionPlanID"
        Me.layoutViewField_GridColumnGoalSettingActionPlanID.Size = New System.Drawing.Size(628, 375)
        Me.layoutViewField_GridColumnGoalSettingActionPlanID.Spacing = New DevExpress.XtraLayout.Utils.Padding(4, 4, 4, 4)
        Me.layoutViewField_GridColumnGoalSettingActionPlanID.TextLocation = DevExpress.Utils.Locations.Left
        Me.layoutViewField_GridColumnGoalSettingActionPlanID.TextSize = New System.Drawing.Size(156, 16)
        Me.layoutViewField_GridColumnGoalSettingActionPlanID.TextToControlDistance = 5
        '
        'LayoutViewColumnTypeSubtype
        '
        Me.LayoutViewColumnTypeSubtype.AppearanceCell.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LayoutViewColumnTypeSubtype.AppearanceCell.Options.UseFont = True
        Me.LayoutViewColumnTypeSubtype.AppearanceCell.Options.UseTextOptions = True
        Me.LayoutViewColumnTypeSubtype.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LayoutViewColumnTypeSubtype.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.LayoutViewColumnTypeSubtype.Caption = "Type - Subtype"
        Me.LayoutViewColumnTypeSubtype.ColumnEdit = Me.RepositoryItemMemoEditTypeSubtype
        Me.LayoutViewColumnTypeSubtype.FieldName = "LayoutViewColumnTypeSubtype"
        Me.LayoutViewColumnTypeSubtype.LayoutViewField = Me.layoutViewField_LayoutViewColumn1
        Me.LayoutViewColumnTypeSubtype.Name = "LayoutViewColumnTypeSubtype"
        Me.LayoutViewColumnTypeSubtype.OptionsColumn.AllowEdit = False
        Me.LayoutViewColumnTypeSubtype.OptionsColumn.AllowFocus = False
        Me.LayoutViewColumnTypeSubtype.OptionsColumn.ReadOnly = True
        Me.LayoutViewColumnTypeSubtype.OptionsFilter.AllowAutoFilter = False
        Me.LayoutViewColumnTypeSubtype.OptionsFilter.AllowFilter = False
        Me.LayoutViewColumnTypeSubtype.UnboundExpression = "[MeasureType]  + ' - ' + [MeasureSubtype]"
        Me.LayoutViewColumnTypeSubtype.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'RepositoryItemMemoEditTypeSubtype
        '
        Me.RepositoryItemMemoEditTypeSubtype.Name = "RepositoryItemMemoEditTypeSubtype"
        '
        'layoutViewField_LayoutViewColumn1
        '
        Me.layoutViewField_LayoutViewColumn1.EditorPreferredWidth = 606
        Me.layoutViewField_LayoutViewColumn1.Location = New System.Drawing.Point(0, 0)
        Me.layoutViewField_LayoutViewColumn1.MaxSize = New System.Drawing.Size(618, 34)
        Me.layoutViewField_LayoutViewColumn1.MinSize = New System.Drawing.Size(618, 34)
        Me.layoutViewField_LayoutViewColumn1.Name = "layoutViewField_LayoutViewColumn1"
        Me.layoutViewField_LayoutViewColumn1.Size = New System.Drawing.Size(618, 34)
        Me.layoutViewField_LayoutViewColumn1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layoutViewField_LayoutViewColumn1.Spacing = New DevExpress.XtraLayout.Utils.Padding(4, 4, 4, 4)
        Me.layoutViewField_LayoutViewColumn1.TextLocation = DevExpress.Utils.Locations.Left
        Me.layoutViewField_LayoutViewColumn1.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutViewField_LayoutViewColumn1.TextToControlDistance = 0
        Me.layoutViewField_LayoutViewColumn1.TextVisible = False
        '
        'GridColumnMeasureType
        '
        Me.GridColumnMeasureType.Caption = "MeasureType"
        Me.GridColumnMeasureType.FieldName = "MeasureType"
        Me.GridColumnMeasureType.LayoutViewField = Me.layoutViewField_GridColumnMeasureType
        Me.GridColumnMeasureType.Name = "GridColumnMeasureType"
        Me.GridColumnMeasureType.OptionsColumn.AllowEdit = False
        Me.GridColumnMeasureType.OptionsColumn.AllowFocus = False
        Me.GridColumnMeasureType.OptionsColumn.ReadOnly = True
        Me.GridColumnMeasureType.OptionsFilter.AllowAutoFilter = False
        Me.GridColumnMeasureType.OptionsFilter.AllowFilter = False
        '
        'layoutViewField_GridColumnMeasureType
        '
        Me.layoutViewField_GridColumnMeasureType.EditorPreferredWidth = 318
        Me.layoutViewField_GridColumnMeasureType.Location = New System.Drawing.Point(0, 0)
        Me.layoutViewField_GridColumnMeasureType.Name = "layoutViewField_GridColumnMeasureType"
        Me.layoutViewField_GridColumnMeasureType.Size = New System.Drawing.Size(628, 375)
        Me.layoutViewField_GridColumnMeasureType.Spacing = New DevExpress.XtraLayout.Utils.Padding(4, 4, 4, 4)
        Me.layoutViewField_GridColumnMeasureType.TextLocation = DevExpress.Utils.Locations.Left
        Me.layoutViewField_GridColumnMeasureType.TextSize = New System.Drawing.Size(100, 16)
        Me.layoutViewField_GridColumnMeasureType.TextToControlDistance = 5
        '
        'GridColumnMeasureSubtype
        '
        Me.GridColumnMeasureSubtype.Caption = "MeasureSubtype"
        Me.GridColumnMeasureSubtype.FieldName = "MeasureSubtype"
        Me.GridColumnMeasureSubtype.LayoutViewField = Me.layoutViewField_GridColumnMeasureSubtype
        Me.GridColumnMeasureSubtype.Name = "GridColumnMeasureSubtype"
        Me.GridColumnMeasureSubtype.OptionsColumn.AllowEdit = False
        Me.GridColumnMeasureSubtype.OptionsColumn.AllowFocus = False
        Me.GridColumnMeasureSubtype.OptionsColumn.ReadOnly = True
        Me.GridColumnMeasureSubtype.OptionsFilter.AllowAutoFilter = False
        Me.GridColumnMeasureSubtype.OptionsFilter.AllowFilter = False
        '
        'layoutViewField_GridColumnMeasureSubtype
        '
        Me.layoutViewField_GridColumnMeasureSubtype.EditorPreferredWidth = 318
        Me.layoutViewField_GridColumnMeasureSubtype.Location = New System.Drawing.Point(0, 0)
        Me.layoutViewField_GridColumnMeasureSubtype.Name = "layoutViewField_GridColumnMeasureSubtype"
        Me.layoutViewField_GridColumnMeasureSubtype.Size = New System.Drawing.Size(628, 375)
        Me.layoutViewField_GridColumnMeasureSubtype.Spacing = New DevExpress.XtraLayout.Utils.Padding(4, 4, 4, 4)
        Me.layoutViewField_GridColumnMeasureSubtype.TextLocation = DevExpress.Utils.Locations.Left
        Me.layoutViewField_GridColumnMeasureSubtype.TextSize = New System.Drawing.Size(100, 16)
        Me.layoutViewField_GridColumnMeasureSubtype.TextToControlDistance = 5
        '
        'GridColumnMeasureTypeID
        '
        Me.GridColumnMeasureTypeID.Caption = "MeasureTypeID"
        Me.GridColumnMeasureTypeID.FieldName = "MeasureTypeID"
        Me.GridColumnMeasureTypeID.LayoutViewField = Me.layoutViewField_GridColumnMeasureTypeID
        Me.GridColumnMeasureTypeID.Name = "GridColumnMeasureTypeID"
        Me.GridColumnMeasureTypeID.OptionsColumn.AllowEdit = False
        Me.GridColumnMeasureTypeID.OptionsColumn.AllowFocus = False
        Me.GridColumnMeasureTypeID.OptionsColumn.ReadOnly = True
        Me.GridColumnMeasureTypeID.OptionsFilter.AllowAutoFilter = False
        Me.GridColumnMeasureTypeID.OptionsFilter.AllowFilter = False
        '
        'layoutViewField_GridColumnMeasureTypeID
        '
        Me.layoutViewField_GridColumnMeasureTypeID.EditorPreferredWidth = 39
        Me.layoutViewField_GridColumnMeasureTypeID.Location = New System.Drawing.Point(0, 0)
        Me.layoutViewField_GridColumnMeasureTypeID.Name = "layoutViewField_GridColumnMeasureTypeID"
        Me.layoutViewField_GridColumnMeasureTypeID.Size = New System.Drawing.Size(628, 375)
        Me.layoutViewField_GridColumnMeasureTypeID.Spacing = New DevExpress.XtraLayout.Utils.Padding(4, 4, 4, 4)
        Me.layoutViewField_GridColumnMeasureTypeID.TextLocation = DevExpress.Utils.Locations.Left
        Me.layoutViewField_GridColumnMeasureTypeID.TextSize = New System.Drawing.Size(156, 16)
        Me.layoutViewField_GridColumnMeasureTypeID.TextToControlDistance = 5
        '
        'GridColumnMeasureTypeSortValue
        '
        Me.GridColumnMeasureTypeSortValue.Caption = "MeasureTypeSortValue"
        Me.GridColumnMeasureTypeSortValue.FieldName = "MeasureTypeSortValue"
        Me.GridColumnMeasureTypeSortValue.LayoutViewField = Me.layoutViewField_GridColumnMeasureTypeSortValue
        Me.GridColumnMeasureTypeSortValue.Name = "GridColumnMeasureTypeSortValue"
        Me.GridColumnMeasureTypeSortValue.OptionsColumn.AllowEdit = False
        Me.GridColumnMeasureTypeSortValue.OptionsColumn.AllowFocus = False
        Me.GridColumnMeasureTypeSortValue.OptionsColumn.ReadOnly = True
        Me.GridColumnMeasureTypeSortValue.OptionsFilter.AllowAutoFilter = False
        Me.GridColumnMeasureTypeSortValue.OptionsFilter.AllowFilter = False
        '
        'layoutViewField_GridColumnMeasureTypeSortValue
        '
        Me.layoutViewField_GridColumnMeasureTypeSortValue.EditorPreferredWidth = 39
        Me.layoutViewField_GridColumnMeasureTypeSortValue.Location = New System.Drawing.Point(0, 0)
        Me.layoutViewField_GridColumnMeasureTypeSortValue.Name = "layoutViewField_GridColumnMeasureTypeSortValue"
        Me.layoutViewField_GridColumnMeasureTypeSortValue.Size = New System.Drawing.Size(628, 375)
        Me.layoutViewField_GridColumnMeasureTypeSortValue.Spacing = New DevExpress.XtraLayout.Utils.Padding(4, 4, 4, 4)
        Me.layoutViewField_GridColumnMeasureTypeSortValue.TextLocation = DevExpress.Utils.Locations.Left
        Me.layoutViewField_GridColumnMeasureTypeSortValue.TextSize = New System.Drawing.Size(156, 16)
        Me.layoutViewField_GridColumnMeasureTypeSortValue.TextToControlDistance = 5
        '
        'GridColumnMeasureSubtypeID
        '
        Me.GridColumnMeasureSubtypeID.Caption = "MeasureSubtypeID"
        Me.GridColumnMeasureSubtypeID.FieldName = "MeasureSubtypeID"
        Me.GridColumnMeasureSubtypeID.LayoutViewField = Me.layoutViewField_GridColumnMeasureSubtypeID
        Me.GridColumnMeasureSubtypeID.Name = "GridColumnMeasureSubtypeID"
        Me.GridColumnMeasureSubtypeID.OptionsColumn.AllowEdit = False
        Me.GridColumnMeasureSubtypeID.OptionsColumn.AllowFocus = False
        Me.GridColumnMeasureSubtypeID.OptionsColumn.ReadOnly = True
        Me.GridColumnMeasureSubtypeID.OptionsFilter.AllowAutoFilter = False
        Me.GridColumnMeasureSubtypeID.OptionsFilter.AllowFilter = False
        '
        'layoutViewField_GridColumnMeasureSubtypeID
        '
        Me.layoutViewField_GridColumnMeasureSubtypeID.EditorPreferredWidth = 39
        Me.layoutViewField_GridColumnMeasureSubtypeID.Location = New System.Drawing.Point(0, 0)
        Me.layoutViewField_GridColumnMeasureSubtypeID.Name = "layoutViewField_GridColumnMeasureSubtypeID"
        Me.layoutViewField_GridColumnMeasureSubtypeID.Size = New System.Drawing.Size(628, 375)
        Me.layoutViewField_GridColumnMeasureSubtypeID.Spacing = New DevExpress.XtraLayout.Utils.Padding(4, 4, 4, 4)
        Me.layoutViewField_GridColumnMeasureSubtypeID.TextLocation = DevExpress.Utils.Locations.Left
        Me.layoutViewField_GridColumnMeasureSubtypeID.TextSize = New System.Drawing.Size(156, 16)
        Me.layoutViewField_GridColumnMeasureSubtypeID.TextToControlDistance = 5
        '
        'GridColumnMeasureSubtypeSortValue
        '
        Me.GridColumnMeasureSubtypeSortValue.Caption = "MeasureSubtypeSortValue"
        Me.GridColumnMeasureSubtypeSortValue.FieldName = "MeasureSubtypeSortValue"
        Me.GridColumnMeasureSubtypeSortValue.LayoutViewField = Me.layoutViewField_GridColumnMeasureSubtypeSortValue
        Me.GridColumnMeasureSubtypeSortValue.Name = "GridColumnMeasureSubtypeSortValue"
        Me.GridColumnMeasureSubtypeSortValue.OptionsColumn.AllowEdit = False
        Me.GridColumnMeasureSubtypeSortValue.OptionsColumn.AllowFocus = False
        Me.GridColumnMeasureSubtypeSortValue.OptionsColumn.ReadOnly = True
        Me.GridColumnMeasureSubtypeSortValue.OptionsFilter.AllowAutoFilter = False
        Me.GridColumnMeasureSubtypeSortValue.OptionsFilter.AllowFilter = False
        '
        'layoutViewField_GridColumnMeasureSubtypeSortValue
        '
        Me.layoutViewField_GridColumnMeasureSubtypeSortValue.EditorPreferredWidth = 39
        Me.layoutViewField_GridColumnMeasureSubtypeSortValue.Location = New System.Drawing.Point(0, 0)
        Me.layoutViewField_GridColumnMeasureSubtypeSortValue.Name = "layoutViewField_GridColumnMeasureSubtypeSortValue"
        Me.layoutViewField_GridColumnMeasureSubtypeSortValue.Size = New System.Drawing.Size(628, 375)
        Me.layoutViewField_GridColumnMeasureSubtypeSortValue.Spacing = New DevExpress.XtraLayout.Utils.Padding(4, 4, 4, 4)
        Me.layoutViewField_GridColumnMeasureSubtypeSortValue.TextLocation = DevExpress.Utils.Locations.Left
        Me.layoutViewField_GridColumnMeasureSubtypeSortValue.TextSize = New System.Drawing.Size(156, 16)
        Me.layoutViewField_GridColumnMeasureSubtypeSortValue.TextToControlDistance = 5
        '
        'LayoutViewColumnMU1ThresholdType
        '
        Me.LayoutViewColumnMU1ThresholdType.Caption = "MU1ThresholdType"
        Me.LayoutViewColumnMU1ThresholdType.FieldName = "MU1ThresholdType"
        Me.LayoutViewColumnMU1ThresholdType.LayoutViewField = Me.layoutViewField_LayoutViewColumn2
        Me.LayoutViewColumnMU1ThresholdType.Name = "LayoutViewColumnMU1ThresholdType"
        '
        'layoutViewField_LayoutViewColumn2
        '
        Me.layoutViewField_LayoutViewColumn2.EditorPreferredWidth = 10
        Me.layoutViewField_LayoutViewColumn2.Location = New System.Drawing.Point(0, 395)
        Me.layoutViewField_LayoutViewColumn2.Name = "layoutViewField_LayoutViewColumn2"
        Me.layoutViewField_LayoutViewColumn2.Size = New System.Drawing.Size(628, 20)
        Me.layoutViewField_LayoutViewColumn2.TextSize = New System.Drawing.Size(165, 20)
        Me.layoutViewField_LayoutViewColumn2.TextToControlDistance = 5
        '
        'LayoutViewColumnMU2ThresholdType
        '
        Me.LayoutViewColumnMU2ThresholdType.Caption = "MU2ThresholdType"
        Me.LayoutViewColumnMU2ThresholdType.FieldName = "MU2ThresholdType"
        Me.LayoutViewColumnMU2ThresholdType.LayoutViewField = Me.layoutViewField_LayoutViewColumn1_5
        Me.LayoutViewColumnMU2ThresholdType.Name = "LayoutViewColumnMU2ThresholdType"
        '
        'layoutViewField_LayoutViewColumn1_5
        '
        Me.layoutViewField_LayoutViewColumn1_5.EditorPreferredWidth = 10
        Me.layoutViewField_LayoutViewColumn1_5.Location = New System.Drawing.Point(0, 375)
        Me.layoutViewField_LayoutViewColumn1_5.Name = "layoutViewField_LayoutViewColumn1_5"
        Me.layoutViewField_LayoutViewColumn1_5.Size = New System.Drawing.Size(628, 20)
        Me.layoutViewField_LayoutViewColumn1_5.TextSize = New System.Drawing.Size(165, 20)
        Me.layoutViewField_LayoutViewColumn1_5.TextToControlDistance = 5
        '
        'GridColumnMeasure
        '
        Me.GridColumnMeasure.AppearanceCell.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.GridColumnMeasure.AppearanceCell.Options.UseFont = True
        Me.GridColumnMeasure.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumnMeasure.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.GridColumnMeasure.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GridColumnMeasure.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumnMeasure.AppearanceHeader.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.GridColumnMeasure.Caption = "Measure"
        Me.GridColumnMeasure.ColumnEdit = Me.RepositoryItemMemoEditMeasure
        Me.GridColumnMeasure.FieldName = "Measure"
        Me.GridColumnMeasure.LayoutViewField = Me.layoutViewField_GridColumnMeasure
        Me.GridColumnMeasure.Name = "GridColumnMeasure"
        Me.GridColumnMeasure.OptionsColumn.AllowEdit = False
        Me.GridColumnMeasure.OptionsColumn.AllowFocus = False
        Me.GridColumnMeasure.OptionsColumn.ReadOnly = True
        Me.GridColumnMeasure.OptionsFilter.AllowAutoFilter = False
        Me.GridColumnMeasure.OptionsFilter.AllowFilter = False
        Me.GridColumnMeasure.Width = 293
        '
        'layoutViewField_GridColumnMeasure
        '
        Me.layoutViewField_GridColumnMeasure.EditorPreferredWidth = 158
        Me.layoutViewField_GridColumnMeasure.Location = New System.Drawing.Point(0, 34)
        Me.layoutViewField_GridColumnMeasure.MaxSize = New System.Drawing.Size(170, 116)
        Me.layoutViewField_GridColumnMeasure.MinSize = New System.Drawing.Size(170, 116)
        Me.layoutViewField_GridColumnMeasure.Name = "layoutViewField_GridColumnMeasure"
        Me.layoutViewField_GridColumnMeasure.Size = New System.Drawing.Size(170, 116)
        Me.layoutViewField_GridColumnMeasure.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layoutViewField_GridColumnMeasure.Spacing = New DevExpress.XtraLayout.Utils.Padding(4, 4, 4, 4)
        Me.layoutViewField_GridColumnMeasure.TextLocation = DevExpress.Utils.Locations.Left
        Me.layoutViewField_GridColumnMeasure.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutViewField_GridColumnMeasure.TextToControlDistance = 0
        Me.layoutViewField_GridColumnMeasure.TextVisible = False
        '
        'GridColumnDataEntryType
        '
        Me.GridColumnDataEntryType.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumnDataEntryType.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.GridColumnDataEntryType.Caption = "Entry Type"
        Me.GridColumnDataEntryType.FieldName = "DataEntryType"
        Me.GridColumnDataEntryType.LayoutViewField = Me.layoutViewField_GridColumnDataEntryType
        Me.GridColumnDataEntryType.Name = "GridColumnDataEntryType"
        Me.GridColumnDataEntryType.OptionsColumn.AllowEdit = False
        Me.GridColumnDataEntryType.OptionsColumn.AllowFocus = False
        Me.GridColumnDataEntryType.OptionsColumn.ReadOnly = True
        Me.GridColumnDataEntryType.OptionsFilter.AllowAutoFilter = False
        Me.GridColumnDataEntryType.OptionsFilter.AllowFilter = False
        '
        'layoutViewField_GridColumnDataEntryType
        '
        Me.layoutViewField_GridColumnDataEntryType.EditorPreferredWidth = 326
        Me.layoutViewField_GridColumnDataEntryType.Location = New System.Drawing.Point(0, 0)
        Me.layoutViewField_GridColumnDataEntryType.Name = "layoutViewField_GridColumnDataEntryType"
        Me.layoutViewField_GridColumnDataEntryType.Size = New System.Drawing.Size(628, 375)
        Me.layoutViewField_GridColumnDataEntryType.Spacing = New DevExpress.XtraLayout.Utils.Padding(4, 4, 4, 4)
        Me.layoutViewField_GridColumnDataEntryType.TextLocation = DevExpress.Utils.Locations.Left
        Me.layoutViewField_GridColumnDataEntryType.TextSize = New System.Drawing.Size(92, 16)
        Me.layoutViewField_GridColumnDataEntryType.TextToControlDistance = 5
        '
        'GridColumnIsSelected
        '
        Me.GridColumnIsSelected.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumnIsSelected.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.GridColumnIsSelected.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumnIsSelected.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumnIsSelected.Caption = "Track"
        Me.GridColumnIsSelected.ColumnEdit = Me.RepositoryItemCheckEditDataEntry
        Me.GridColumnIsSelected.FieldName = "IsSelected"
        Me.GridColumnIsSelected.LayoutViewField = Me.layoutViewField_GridColumnIsSelected
        Me.GridColumnIsSelected.Name = "GridColumnIsSelected"
        Me.GridColumnIsSelected.OptionsColumn.AllowEdit = False
        Me.GridColumnIsSelected.OptionsColumn.AllowFocus = False
        Me.GridColumnIsSelected.OptionsColumn.ReadOnly = True
        Me.GridColumnIsSelected.OptionsFilter.AllowAutoFilter = False
        Me.GridColumnIsSelected.OptionsFilter.AllowFilter = False
        Me.GridColumnIsSelected.Width = 60
        '
        'layoutViewField_GridColumnIsSelected
        '
        Me.layoutViewField_GridColumnIsSelected.EditorPreferredWidth = 39
        Me.layoutViewField_GridColumnIsSelected.Location = New System.Drawing.Point(0, 0)
        Me.layoutViewField_GridColumnIsSelected.Name = "layoutViewField_GridColumnIsSelected"
        Me.layoutViewField_GridColumnIsSelected.Size = New System.Drawing.Size(628, 375)
        Me.layoutViewField_GridColumnIsSelected.Spacing = New DevExpress.XtraLayout.Utils.Padding(4, 4, 4, 4)
        Me.layoutViewField_GridColumnIsSelected.TextLocation = DevExpress.Utils.Locations.Left
        Me.layoutViewField_GridColumnIsSelected.TextSize = New System.Drawing.Size(156, 16)
        Me.layoutViewField_GridColumnIsSelected.TextToControlDistance = 5
        '
        'GridColumnGoalGauge
        '
        Me.GridColumnGoalGauge.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumnGoalGauge.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumnGoalGauge.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.GridColumnGoalGauge.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumnGoalGauge.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumnGoalGauge.Caption = "Goal"
        Me.GridColumnGoalGauge.ColumnEdit = Me.RepositoryItemPictureEditGauge
        Me.GridColumnGoalGauge.FieldName = "GoalGauge"
        Me.GridColumnGoalGauge.LayoutViewField = Me.layoutViewField_GridColumnGoal
        Me.GridColumnGoalGauge.Name = "GridColumnGoalGauge"
        Me.GridColumnGoalGauge.OptionsColumn.AllowEdit = False
        Me.GridColumnGoalGauge.OptionsColumn.AllowFocus = False
        Me.GridColumnGoalGauge.OptionsColumn.ReadOnly = True
        Me.GridColumnGoalGauge.OptionsFilter.AllowAutoFilter = False
        Me.GridColumnGoalGauge.OptionsFilter.AllowFilter = False
        Me.GridColumnGoalGauge.UnboundType = DevExpress.Data.UnboundColumnType.[Object]
        Me.GridColumnGoalGauge.Width = 99
        '
        'RepositoryItemPictureEditGauge
        '
        Me.RepositoryItemPictureEditGauge.Name = "RepositoryItemPictureEditGauge"
        Me.RepositoryItemPictureEditGauge.PictureAlignment = System.Drawing.ContentAlignment.BottomCenter
        '
        'layoutViewField_GridColumnGoal
        '
        Me.layoutViewField_GridColumnGoal.EditorPreferredWidth = gaugeWidth
        Me.layoutViewField_GridColumnGoal.ImageAlignment = System.Drawing.ContentAlignment.BottomCenter
        Me.layoutViewField_GridColumnGoal.ImageToTextDistance = 0
        Me.layoutViewField_GridColumnGoal.Location = New System.Drawing.Point(170, 34)
        Me.layoutViewField_GridColumnGoal.MaxSize = New System.Drawing.Size(gaugeWidth, 116)
        Me.layoutViewField_GridColumnGoal.MinSize = New System.Drawing.Size(gaugeWidth, 116)
        Me.layoutViewField_GridColumnGoal.Name = "layoutViewField_GridColumnGoal"
        Me.layoutViewField_GridColumnGoal.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 40, 0)
        Me.layoutViewField_GridColumnGoal.Size = New System.Drawing.Size(gaugeWidth, 116)
        Me.layoutViewField_GridColumnGoal.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layoutViewField_GridColumnGoal.TextLocation = DevExpress.Utils.Locations.Left
        Me.layoutViewField_GridColumnGoal.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutViewField_GridColumnGoal.TextToControlDistance = 0
        Me.layoutViewField_GridColumnGoal.TextVisible = False
        '
        'LayoutViewColumnGoal
        '
        Me.LayoutViewColumnGoal.AppearanceCell.Font = New System.Drawing.Font("Segoe UI", 24.0!)
        Me.LayoutViewColumnGoal.AppearanceCell.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(114, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.LayoutViewColumnGoal.AppearanceCell.Options.UseFont = True
        Me.LayoutViewColumnGoal.AppearanceCell.Options.UseForeColor = True
        Me.LayoutViewColumnGoal.AppearanceCell.Options.UseTextOptions = True
        Me.LayoutViewColumnGoal.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LayoutViewColumnGoal.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LayoutViewColumnGoal.AppearanceHeader.Options.UseTextOptions = True
        Me.LayoutViewColumnGoal.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LayoutViewColumnGoal.Caption = "Goal"
        Me.LayoutViewColumnGoal.DisplayFormat.FormatString = """{0}%"""
        Me.LayoutViewColumnGoal.FieldName = "Goal"
        Me.LayoutViewColumnGoal.LayoutViewField = Me.layoutViewField_LayoutViewColumn1_4
        Me.LayoutViewColumnGoal.Name = "LayoutViewColumnGoal"
        Me.LayoutViewColumnGoal.OptionsColumn.AllowEdit = False
        Me.LayoutViewColumnGoal.OptionsColumn.AllowFocus = False
        Me.LayoutViewColumnGoal.OptionsColumn.ReadOnly = True
        Me.LayoutViewColumnGoal.OptionsFilter.AllowAutoFilter = False
        Me.LayoutViewColumnGoal.OptionsFilter.AllowFilter = False
        '
        'layoutViewField_LayoutViewColumn1_4
        '
        Me.layoutViewField_LayoutViewColumn1_4.EditorPreferredWidth = 137
        Me.layoutViewField_LayoutViewColumn1_4.Location = New System.Drawing.Point(170, 150)
        Me.layoutViewField_LayoutViewColumn1_4.MaxSize = New System.Drawing.Size(gaugeWidth, 87)
        Me.layoutViewField_LayoutViewColumn1_4.MinSize = New System.Drawing.Size(gaugeWidth, 87)
        Me.layoutViewField_LayoutViewColumn1_4.Name = "layoutViewField_LayoutViewColumn1_4"
        Me.layoutViewField_LayoutViewColumn1_4.Padding = New DevExpress.XtraLayout.Utils.Padding(4, 4, 4, 4)
        Me.layoutViewField_LayoutViewColumn1_4.Size = New System.Drawing.Size(gaugeWidth, 87)
        Me.layoutViewField_LayoutViewColumn1_4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layoutViewField_LayoutViewColumn1_4.TextLocation = DevExpress.Utils.Locations.Bottom
        Me.layoutViewField_LayoutViewColumn1_4.TextSize = New System.Drawing.Size(137, 16)
        Me.layoutViewField_LayoutViewColumn1_4.TextToControlDistance = 5
        '
        'GridColumnAverage
        '
        Me.GridColumnAverage.Caption = "National Average"
        Me.GridColumnAverage.FieldName = "Average"
        Me.GridColumnAverage.LayoutViewField = Me.layoutViewField_GridColumnAverage
        Me.GridColumnAverage.Name = "GridColumnAverage"
        Me.GridColumnAverage.OptionsColumn.AllowEdit = False
        Me.GridColumnAverage.OptionsColumn.AllowFocus = False
        Me.GridColumnAverage.OptionsColumn.ReadOnly = True
        Me.GridColumnAverage.OptionsFilter.AllowAutoFilter = False
        Me.GridColumnAverage.OptionsFilter.AllowFilter = False
        '
        'layoutViewField_GridColumnAverage
        '
        Me.layoutViewField_GridColumnAverage.EditorPreferredWidth = 39
        Me.layoutViewField_GridColumnAverage.Location = New System.Drawing.Point(0, 0)
        Me.layoutViewField_GridColumnAverage.Name = "layoutViewField_GridColumnAverage"
        Me.layoutViewField_GridColumnAverage.Size = New System.Drawing.Size(628, 375)
        Me.layoutViewField_GridColumnAverage.Spacing = New DevExpress.XtraLayout.Utils.Padding(4, 4, 4, 4)
        Me.layoutViewField_GridColumnAverage.TextLocation = DevExpress.Utils.Locations.Left
        Me.layoutViewField_GridColumnAverage.TextSize = New System.Drawing.Size(156, 16)
        Me.layoutViewField_GridColumnAverage.TextToControlDistance = 5
        '
        'LayoutViewColumnPracticeAverage
        '
        Me.LayoutViewColumnPracticeAverage.AppearanceCell.Font = New System.Drawing.Font("Segoe UI", 24.0!)
        Me.LayoutViewColumnPracticeAverage.AppearanceCell.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(114, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.LayoutViewColumnPracticeAverage.AppearanceCell.Options.UseFont = True
        Me.LayoutViewColumnPracticeAverage.AppearanceCell.Options.UseForeColor = True
        Me.LayoutViewColumnPracticeAverage.AppearanceCell.Options.UseTextOptions = True
        Me.LayoutViewColumnPracticeAverage.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LayoutViewColumnPracticeAverage.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LayoutViewColumnPracticeAverage.AppearanceHeader.Options.UseTextOptions = True
        Me.LayoutViewColumnPracticeAverage.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LayoutViewColumnPracticeAverage.Caption = "Practice Average"
        Me.LayoutViewColumnPracticeAverage.DisplayFormat.FormatString = """{0}%"""
        Me.LayoutViewColumnPracticeAverage.FieldName = "PracticeAverage"
        Me.LayoutViewColumnPracticeAverage.LayoutViewField = Me.layoutViewField_LayoutViewColumn1_1
        Me.LayoutViewColumnPracticeAverage.Name = "LayoutViewColumnPracticeAverage"
        Me.LayoutViewColumnPracticeAverage.OptionsColumn.AllowEdit = False
        Me.LayoutViewColumnPracticeAverage.OptionsColumn.AllowFocus = False
        Me.LayoutViewColumnPracticeAverage.OptionsColumn.ReadOnly = True
        Me.LayoutViewColumnPracticeAverage.OptionsFilter.AllowAutoFilter = False
        Me.LayoutViewColumnPracticeAverage.OptionsFilter.AllowFilter = False
        Me.LayoutViewColumnPracticeAverage.UnboundExpression = "75"
        Me.LayoutViewColumnPracticeAverage.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        '
        'layoutViewField_LayoutViewColumn1_1
        '
        Me.layoutViewField_LayoutViewColumn1_1.EditorPreferredWidth = 158
        Me.layoutViewField_LayoutViewColumn1_1.Location = New System.Drawing.Point(0, 150)
        Me.layoutViewField_LayoutViewColumn1_1.MaxSize = New System.Drawing.Size(170, 87)
        Me.layoutViewField_LayoutViewColumn1_1.MinSize = New System.Drawing.Size(170, 87)
        Me.layoutViewField_LayoutViewColumn1_1.Name = "layoutViewField_LayoutViewColumn1_1"
        Me.layoutViewField_LayoutViewColumn1_1.Size = New System.Drawing.Size(170, 87)
        Me.layoutViewField_LayoutViewColumn1_1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layoutViewField_LayoutViewColumn1_1.Spacing = New DevExpress.XtraLayout.Utils.Padding(4, 4, 4, 4)
        Me.layoutViewField_LayoutViewColumn1_1.TextLocation = DevExpress.Utils.Locations.Bottom
        Me.layoutViewField_LayoutViewColumn1_1.TextSize = New System.Drawing.Size(137, 16)
        Me.layoutViewField_LayoutViewColumn1_1.TextToControlDistance = 5
        '
        'LayoutViewColumnStepsForImprovement
        '
        Me.LayoutViewColumnStepsForImprovement.AppearanceCell.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LayoutViewColumnStepsForImprovement.AppearanceCell.BorderColor = System.Drawing.Color.LightBlue
        Me.LayoutViewColumnStepsForImprovement.AppearanceCell.Options.UseBackColor = True
        Me.LayoutViewColumnStepsForImprovement.AppearanceCell.Options.UseBorderColor = True
        Me.LayoutViewColumnStepsForImprovement.AppearanceCell.Options.UseTextOptions = True
        Me.LayoutViewColumnStepsForImprovement.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LayoutViewColumnStepsForImprovement.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.LayoutViewColumnStepsForImprovement.Caption = "Steps for Improvement"
        Me.LayoutViewColumnStepsForImprovement.ColumnEdit = Me.RepositoryItemMemoEditStepsForImprovement
        Me.LayoutViewColumnStepsForImprovement.FieldName = "StepsForImprovement"
        Me.LayoutViewColumnStepsForImprovement.LayoutViewField = Me.layoutViewField_LayoutViewColumn1_2
        Me.LayoutViewColumnStepsForImprovement.Name = "LayoutViewColumnStepsForImprovement"
        Me.LayoutViewColumnStepsForImprovement.OptionsFilter.AllowAutoFilter = False
        Me.LayoutViewColumnStepsForImprovement.OptionsFilter.AllowFilter = False
        '
        'RepositoryItemMemoEditStepsForImprovement
        '
        Me.RepositoryItemMemoEditStepsForImprovement.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RepositoryItemMemoEditStepsForImprovement.Appearance.BorderColor = System.Drawing.Color.LightBlue
        Me.RepositoryItemMemoEditStepsForImprovement.Appearance.Options.UseBackColor = True
        Me.RepositoryItemMemoEditStepsForImprovement.Appearance.Options.UseBorderColor = True
        Me.RepositoryItemMemoEditStepsForImprovement.Name = "RepositoryItemMemoEditStepsForImprovement"
        '
        'layoutViewField_LayoutViewColumn1_2
        '
        Me.layoutViewField_LayoutViewColumn1_2.EditorPreferredWidth = 466
        Me.layoutViewField_LayoutViewColumn1_2.Location = New System.Drawing.Point(0, 246)
        Me.layoutViewField_LayoutViewColumn1_2.MaxSize = New System.Drawing.Size(628, 129)
        Me.layoutViewField_LayoutViewColumn1_2.MinSize = New System.Drawing.Size(628, 129)
        Me.layoutViewField_LayoutViewColumn1_2.Name = "layoutViewField_LayoutViewColumn1_2"
        Me.layoutViewField_LayoutViewColumn1_2.Padding = New DevExpress.XtraLayout.Utils.Padding(10, 10, 10, 10)
        Me.layoutViewField_LayoutViewColumn1_2.Size = New System.Drawing.Size(628, 129)
        Me.layoutViewField_LayoutViewColumn1_2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layoutViewField_LayoutViewColumn1_2.TextSize = New System.Drawing.Size(137, 16)
        Me.layoutViewField_LayoutViewColumn1_2.TextToControlDistance = 5
        '
        'LayoutViewColumnChartImage
        '
        Me.LayoutViewColumnChartImage.AppearanceCell.Options.UseTextOptions = True
        Me.LayoutViewColumnChartImage.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LayoutViewColumnChartImage.Caption = "Chart Image"
        Me.LayoutViewColumnChartImage.ColumnEdit = Me.RepositoryItemPictureEditChartImage
        Me.LayoutViewColumnChartImage.FieldName = "ChartImage"
        Me.LayoutViewColumnChartImage.LayoutViewField = Me.layoutViewField_LayoutViewColumn1_3
        Me.LayoutViewColumnChartImage.Name = "LayoutViewColumnChartImage"
        Me.LayoutViewColumnChartImage.OptionsColumn.AllowEdit = False
        Me.LayoutViewColumnChartImage.OptionsColumn.AllowFocus = False
        Me.LayoutViewColumnChartImage.OptionsColumn.ReadOnly = True
        Me.LayoutViewColumnChartImage.OptionsFilter.AllowAutoFilter = False
        Me.LayoutViewColumnChartImage.OptionsFilter.AllowFilter = False
        Me.LayoutViewColumnChartImage.UnboundType = DevExpress.Data.UnboundColumnType.[Object]
        '
        'RepositoryItemPictureEditChartImage
        '
        Me.RepositoryItemPictureEditChartImage.Name = "RepositoryItemPictureEditChartImage"
        Me.RepositoryItemPictureEditChartImage.NullText = "No performance data exists."
        '
        'layoutViewField_LayoutViewColumn1_3
        '
        Me.layoutViewField_LayoutViewColumn1_3.EditorPreferredWidth = 299
        Me.layoutViewField_LayoutViewColumn1_3.ImageAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.layoutViewField_LayoutViewColumn1_3.Location = New System.Drawing.Point(315, 34)
        Me.layoutViewField_LayoutViewColumn1_3.MaxSize = New System.Drawing.Size(303, 203)
        Me.layoutViewField_LayoutViewColumn1_3.MinSize = New System.Drawing.Size(303, 203)
        Me.layoutViewField_LayoutViewColumn1_3.Name = "layoutViewField_LayoutViewColumn1_3"
        Me.layoutViewField_LayoutViewColumn1_3.Size = New System.Drawing.Size(303, 203)
        Me.layoutViewField_LayoutViewColumn1_3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layoutViewField_LayoutViewColumn1_3.TextSize = New System.Drawing.Size(0, 0)
        Me.layoutViewField_LayoutViewColumn1_3.TextToControlDistance = 0
        Me.layoutViewField_LayoutViewColumn1_3.TextVisible = False
        '
        'LayoutViewCard1
        '
        Me.LayoutViewCard1.CustomizationFormText = "TemplateCard"
        Me.LayoutViewCard1.ExpandButtonLocation = DevExpress.Utils.GroupElementLocation.AfterText
        Me.LayoutViewCard1.GroupBordersVisible = False
        Me.LayoutViewCard1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layoutViewField_GridColumnMeasure, Me.item1, Me.layoutViewField_GridColumnGoal, Me.layoutViewField_LayoutViewColumn1_1, Me.layoutViewField_LayoutViewColumn1_2, Me.layoutViewField_LayoutViewColumn1_3, Me.layoutViewField_LayoutViewColumn1_4, Me.item3, Me.item2, Me.layoutViewField_LayoutViewColumn1})
        Me.LayoutViewCard1.Name = "LayoutViewCard1"
        Me.LayoutViewCard1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutViewCard1.Text = "TemplateCard"
        Me.LayoutViewCard1.TextLocation = DevExpress.Utils.Locations.Top
        '
        'item1
        '
        Me.item1.AllowHotTrack = False
        Me.item1.CustomizationFormText = "item1"
        Me.item1.Location = New System.Drawing.Point(618, 0)
        Me.item1.Name = "item1"
        Me.item1.Size = New System.Drawing.Size(10, 237)
        Me.item1.Spacing = New DevExpress.XtraLayout.Utils.Padding(4, 4, 4, 4)
        Me.item1.Text = "item1"
        Me.item1.TextSize = New System.Drawing.Size(0, 0)
        '
        'item3
        '
        Me.item3.AllowHotTrack = False
        Me.item3.CustomizationFormText = "item3"
        Me.item3.Location = New System.Drawing.Point(0, 237)
        Me.item3.MaxSize = New System.Drawing.Size(0, 8)
        Me.item3.MinSize = New System.Drawing.Size(104, 8)
        Me.item3.Name = "item3"
        Me.item3.Size = New System.Drawing.Size(628, 8)
        Me.item3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.item3.Text = "item3"
        Me.item3.TextSize = New System.Drawing.Size(0, 0)
        '
        'item2
        '
        Me.item2.AllowHotTrack = False
        Me.item2.CustomizationFormText = "item2"
        Me.item2.Location = New System.Drawing.Point(0, 245)
        Me.item2.Name = "item2"
        Me.item2.Size = New System.Drawing.Size(628, 1)
        Me.item2.Text = "item2"
        '
        'LblProvider
        '
        Me.LblProvider.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LblProvider.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.LblProvider.Location = New System.Drawing.Point(20, 143)
        Me.LblProvider.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblProvider.Name = "LblProvider"
        Me.LblProvider.Size = New System.Drawing.Size(31, 21)
        Me.LblProvider.TabIndex = 33
        Me.LblProvider.Text = "Year"
        '
        'lblHelpLink
        '
        Me.lblHelpLink.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblHelpLink.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Underline)
        Me.lblHelpLink.Appearance.Image = My.Resources.Resources.infoIcon
        Me.lblHelpLink.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblHelpLink.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.lblHelpLink.Location = New System.Drawing.Point(708, 34)
        Me.lblHelpLink.Margin = New System.Windows.Forms.Padding(0)
        Me.lblHelpLink.MaximumSize = New System.Drawing.Size(350, 46)
        Me.lblHelpLink.Name = "lblHelpLink"
        Me.lblHelpLink.Size = New System.Drawing.Size(57, 24)
        Me.lblHelpLink.TabIndex = 31
        Me.lblHelpLink.Tag = "AUTO_STEPHELP"
        Me.lblHelpLink.Text = "&Help"
        '
        'GridFindControl1
        '
        Me.GridFindControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridFindControl1.FilterText = ""
        Me.GridFindControl1.GridView = Nothing
        Me.GridFindControl1.LayoutView = Me.LayoutView1
        Me.GridFindControl1.Location = New System.Drawing.Point(18, 506)
        Me.GridFindControl1.Margin = New System.Windows.Forms.Padding(4)
        Me.GridFindControl1.Name = "GridFindControl1"
        Me.GridFindControl1.RowCountPluralLabel = "measures"
        Me.GridFindControl1.RowCountSingleLabel = "measure"
        Me.GridFindControl1.Size = New System.Drawing.Size(746, 33)
        Me.GridFindControl1.TabIndex = 36
        Me.GridFindControl1.TabStop = False
        Me.GridFindControl1.Tag = "AUTO_GRIDFIND"
        '
        'devLabelPageTitle
        '
        Me.devLabelPageTitle.Appearance.Font = New System.Drawing.Font("Segoe UI", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.devLabelPageTitle.Appearance.ForeColor = System.Drawing.Color.LightSlateGray
        Me.devLabelPageTitle.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.devLabelPageTitle.LineLocation = DevExpress.XtraEditors.LineLocation.Top
        Me.devLabelPageTitle.Location = New System.Drawing.Point(19, 27)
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
        Me.lblInstruction.Location = New System.Drawing.Point(19, 62)
        Me.lblInstruction.MinimumSize = New System.Drawing.Size(600, 37)
        Me.lblInstruction.Name = "lblInstruction"
        Me.lblInstruction.Size = New System.Drawing.Size(733, 37)
        Me.lblInstruction.TabIndex = 41
        Me.lblInstruction.Tag = "AUTO_STEPINSTRUCTION"
        Me.lblInstruction.Text = "<Step instruction text read from db>"
        '
        'ContinuousImprovementStepResultsActionPlan
        '
        Me.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Appearance.Options.UseBackColor = True
        Me.Margin = New System.Windows.Forms.Padding(3)
        Me.Name = "ContinuousImprovementStepResultsActionPlan"
        Me.Size = New System.Drawing.Size(782, 554)
        Me.ScrollableControl.ResumeLayout(False)
        Me.ScrollableControl.PerformLayout()
        CType(Me.devLookUpEditYear.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemMemoEditMeasure, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEditDataEntry, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemButtonEditGoal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_GridColumnGoalSettingActionPlanID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemMemoEditTypeSubtype, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_LayoutViewColumn1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_GridColumnMeasureType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_GridColumnMeasureSubtype, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_GridColumnMeasureTypeID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_GridColumnMeasureTypeSortValue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_GridColumnMeasureSubtypeID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_GridColumnMeasureSubtypeSortValue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_LayoutViewColumn2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_LayoutViewColumn1_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_GridColumnMeasure, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_GridColumnDataEntryType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_GridColumnIsSelected, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemPictureEditGauge, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_GridColumnGoal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_LayoutViewColumn1_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_GridColumnAverage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_LayoutViewColumn1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemMemoEditStepsForImprovement, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_LayoutViewColumn1_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemPictureEditChartImage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layoutViewField_LayoutViewColumn1_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutViewCard1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.item1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.item3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.item2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
