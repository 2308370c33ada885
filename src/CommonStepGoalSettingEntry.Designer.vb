<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CommonStepGoalSettingEntry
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CommonStepGoalSettingEntry))
        Me.PrintingSystem = New DevExpress.XtraPrinting.PrintingSystem(Me.components)
        Me.PrintableComponentLink = New DevExpress.XtraPrinting.PrintableComponentLink(Me.components)
        Me.ToolTipController1 = New DevExpress.Utils.ToolTipController(Me.components)
        Me.devLookUpEditYear = New DevExpress.XtraEditors.LookUpEdit()
        Me.GridFindControl1 = New RendaVia.GridFindControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumnGoalSettingActionPlanID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnMeasureTypeID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnMeasureTypeSortValue = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnMeasureSubtypeID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnMeasureSubtypeSortValue = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnAverage = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnConditionCategory = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnMeasureType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnMeasureSubtype = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnNQF = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnMeasure = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemMemoEditMeasure = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit()
        Me.GridColumnDataEntryType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnIsSelected = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEditDataEntry = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.GridColumnGoal = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemButtonEditGoal = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.GridColumnROI = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEditReadOnly = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.imageCollection1 = New DevExpress.Utils.ImageCollection(Me.components)
        Me.GridColumnMU1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnMU2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnPCMH = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnPQRS = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnCPCI = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnSSP = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnACO = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.devGrid = New DevExpress.XtraGrid.GridControl()
        Me.RepositoryItemLookUpEditGoal = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.RepositoryItemLookUpEditYesNo = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.LblProvider = New DevExpress.XtraEditors.LabelControl()
        Me.lblHelpLink = New DevExpress.XtraEditors.LabelControl()
        Me.devCheckButtonAll = New DevExpress.XtraEditors.CheckButton()
        Me.devCheckButtonTracking = New DevExpress.XtraEditors.CheckButton()
        Me.devCheckButtonTop = New DevExpress.XtraEditors.CheckButton()
        Me.devCheckButtonFinancial = New DevExpress.XtraEditors.CheckButton()
        Me.devCheckButtonOperational = New DevExpress.XtraEditors.CheckButton()
        Me.devCheckButtonClinical = New DevExpress.XtraEditors.CheckButton()
        Me.devCheckButtonSatisfaction = New DevExpress.XtraEditors.CheckButton()
        Me.devLabelFilterBy = New DevExpress.XtraEditors.LabelControl()
        Me.devLabelSizeDebug = New DevExpress.XtraEditors.LabelControl()
        Me.devLabelPageTitle = New DevExpress.XtraEditors.LabelControl()
        Me.lblInstruction = New DevExpress.XtraEditors.LabelControl()
        Me.devButtonCollapse = New DevExpress.XtraEditors.SimpleButton()
        Me.devButtonExpand = New DevExpress.XtraEditors.SimpleButton()
        Me.devCheckedComboBoxEditPrograms = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.ScrollableControl.SuspendLayout()
        CType(Me.PrintingSystem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrintableComponentLink.ImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devLookUpEditYear.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMemoEditMeasure, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEditDataEntry, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemButtonEditGoal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEditReadOnly, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEditGoal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEditYesNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devCheckedComboBoxEditPrograms.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ScrollableControl
        '
        Me.ScrollableControl.Appearance.BackColor = System.Drawing.Color.DarkGray
        Me.ScrollableControl.Appearance.Options.UseBackColor = True
        Me.ScrollableControl.Appearance.Options.UseTextOptions = True
        Me.ScrollableControl.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ScrollableControl.Controls.Add(Me.devButtonExpand)
        Me.ScrollableControl.Controls.Add(Me.devButtonCollapse)
        Me.ScrollableControl.Controls.Add(Me.LabelControl1)
        Me.ScrollableControl.Controls.Add(Me.devCheckedComboBoxEditPrograms)
        Me.ScrollableControl.Controls.Add(Me.devLabelPageTitle)
        Me.ScrollableControl.Controls.Add(Me.lblInstruction)
        Me.ScrollableControl.Controls.Add(Me.devLabelSizeDebug)
        Me.ScrollableControl.Controls.Add(Me.devLabelFilterBy)
        Me.ScrollableControl.Controls.Add(Me.devCheckButtonSatisfaction)
        Me.ScrollableControl.Controls.Add(Me.devCheckButtonClinical)
        Me.ScrollableControl.Controls.Add(Me.devCheckButtonOperational)
        Me.ScrollableControl.Controls.Add(Me.devCheckButtonFinancial)
        Me.ScrollableControl.Controls.Add(Me.devCheckButtonTop)
        Me.ScrollableControl.Controls.Add(Me.devCheckButtonTracking)
        Me.ScrollableControl.Controls.Add(Me.devCheckButtonAll)
        Me.ScrollableControl.Controls.Add(Me.devLookUpEditYear)
        Me.ScrollableControl.Controls.Add(Me.GridFindControl1)
        Me.ScrollableControl.Controls.Add(Me.LblProvider)
        Me.ScrollableControl.Controls.Add(Me.lblHelpLink)
        Me.ScrollableControl.Controls.Add(Me.devGrid)
        Me.ScrollableControl.FireScrollEventOnMouseWheel = True
        Me.ScrollableControl.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ScrollableControl.Size = New System.Drawing.Size(782, 554)
        Me.ScrollableControl.Tag = "AUTO_GRID"
        '
        'PrintingSystem
        '
        Me.PrintingSystem.Links.AddRange(New Object() {Me.PrintableComponentLink})
        '
        'PrintableComponentLink
        '
        Me.PrintableComponentLink.ImageCollection.ImageStream = CType(resources.GetObject("PrintableComponentLink.ImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.PrintableComponentLink.PrintingSystemBase = Me.PrintingSystem
        '
        'devLookUpEditYear
        '
        Me.devLookUpEditYear.Location = New System.Drawing.Point(55, 144)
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
        Me.devLookUpEditYear.TabIndex = 4
        Me.devLookUpEditYear.Tag = "AUTO_DATAENTRY"
        '
        'GridFindControl1
        '
        Me.GridFindControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridFindControl1.FilterText = ""
        Me.GridFindControl1.GridView = Me.GridView1
        Me.GridFindControl1.LayoutView = Nothing
        Me.GridFindControl1.Location = New System.Drawing.Point(19, 483)
        Me.GridFindControl1.Margin = New System.Windows.Forms.Padding(4)
        Me.GridFindControl1.Name = "GridFindControl1"
        Me.GridFindControl1.RowCountPluralLabel = "measures"
        Me.GridFindControl1.RowCountSingleLabel = "measure"
        Me.GridFindControl1.Size = New System.Drawing.Size(746, 33)
        Me.GridFindControl1.TabIndex = 18
        Me.GridFindControl1.TabStop = False
        Me.GridFindControl1.Tag = "AUTO_GRIDFIND"
        '
        'GridView1
        '
        Me.GridView1.Appearance.Empty.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GridView1.Appearance.Empty.Options.UseBackColor = True
        Me.GridView1.Appearance.EvenRow.BackColor = System.Drawing.Color.WhiteSmoke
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
        Me.GridView1.Appearance.GroupRow.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.GridView1.Appearance.GroupRow.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(114, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.GridView1.Appearance.GroupRow.Options.UseFont = True
        Me.GridView1.Appearance.GroupRow.Options.UseForeColor = True
        Me.GridView1.Appearance.HeaderPanel.Font = New System.Drawing.Font("Segoe UI", 7.8!)
        Me.GridView1.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView1.Appearance.HorzLine.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.GridView1.Appearance.HorzLine.Options.UseForeColor = True
        Me.GridView1.Appearance.OddRow.BackColor = System.Drawing.Color.White
        Me.GridView1.Appearance.OddRow.Options.UseBackColor = True
        Me.GridView1.Appearance.Row.Font = New System.Drawing.Font("Segoe UI", 7.8!)
        Me.GridView1.Appearance.Row.Options.UseFont = True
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
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumnGoalSettingActionPlanID, Me.GridColumnMeasureTypeID, Me.GridColumnMeasureTypeSortValue, Me.GridColumnMeasureSubtypeID, Me.GridColumnMeasureSubtypeSortValue, Me.GridColumnAverage, Me.GridColumnConditionCategory, Me.GridColumnMeasureType, Me.GridColumnMeasureSubtype, Me.GridColumnNQF, Me.GridColumnMeasure, Me.GridColumnDataEntryType, Me.GridColumnIsSelected, Me.GridColumnGoal, Me.GridColumnROI, Me.GridColumnMU1, Me.GridColumnMU2, Me.GridColumnPCMH, Me.GridColumnPQRS, Me.GridColumnCPCI, Me.GridColumnSSP, Me.GridColumnACO})
        Me.GridView1.FixedLineWidth = 1
        Me.GridView1.FooterPanelHeight = 0
        Me.GridView1.GridControl = Me.devGrid
        Me.GridView1.GroupFormat = "{0}[#image]{1} {2}"
        Me.GridView1.GroupRowHeight = 25
        Me.GridView1.LevelIndent = 15
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsBehavior.AllowFixedGroups = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsCustomization.AllowGroup = False
        Me.GridView1.OptionsCustomization.AllowSort = False
        Me.GridView1.OptionsFilter.AllowFilterEditor = False
        Me.GridView1.OptionsMenu.EnableColumnMenu = False
        Me.GridView1.OptionsPrint.EnableAppearanceEvenRow = True
        Me.GridView1.OptionsPrint.EnableAppearanceOddRow = True
        Me.GridView1.OptionsPrint.ExpandAllDetails = True
        Me.GridView1.OptionsPrint.PrintHorzLines = False
        Me.GridView1.OptionsPrint.PrintVertLines = False
        Me.GridView1.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView1.OptionsView.EnableAppearanceOddRow = True
        Me.GridView1.OptionsView.HeaderFilterButtonShowMode = DevExpress.XtraEditors.Controls.FilterButtonShowMode.Button
        Me.GridView1.OptionsView.RowAutoHeight = True
        Me.GridView1.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsView.ShowIndicator = False
        Me.GridView1.OptionsView.ShowPreviewRowLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsView.ShowVerticalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsView.ShowViewCaption = True
        Me.GridView1.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowAlways
        Me.GridView1.Tag = ""
        Me.GridView1.ViewCaption = "#### Goal Setting (#### to ####)"
        '
        'GridColumnGoalSettingActionPlanID
        '
        Me.GridColumnGoalSettingActionPlanID.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumnGoalSettingActionPlanID.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumnGoalSettingActionPlanID.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumnGoalSettingActionPlanID.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumnGoalSettingActionPlanID.Caption = "GoalSettingActionPlanID"
        Me.GridColumnGoalSettingActionPlanID.FieldName = "GoalSettingActionPlanID"
        Me.GridColumnGoalSettingActionPlanID.Name = "GridColumnGoalSettingActionPlanID"
        Me.GridColumnGoalSettingActionPlanID.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'GridColumnMeasureTypeID
        '
        Me.GridColumnMeasureTypeID.Caption = "MeasureTypeID"
        Me.GridColumnMeasureTypeID.FieldName = "MeasureTypeID"
        Me.GridColumnMeasureTypeID.Name = "GridColumnMeasureTypeID"
        '
        'GridColumnMeasureTypeSortValue
        '
        Me.GridColumnMeasureTypeSortValue.Caption = "MeasureTypeSortValue"
        Me.GridColumnMeasureTypeSortValue.FieldName = "MeasureTypeSortValue"
        Me.GridColumnMeasureTypeSortValue.Name = "GridColumnMeasureTypeSortValue"
        '
        'GridColumnMeasureSubtypeID
        '
        Me.GridColumnMeasureSubtypeID.Caption = "MeasureSubtypeID"
        Me.GridColumnMeasureSubtypeID.FieldName = "MeasureSubtypeID"
        Me.GridColumnMeasureSubtypeID.Name = "GridColumnMeasureSubtypeID"
        '
        'GridColumnMeasureSubtypeSortValue
        '
        Me.GridColumnMeasureSubtypeSortValue.Caption = "MeasureSubtypeSortValue"
        Me.GridColumnMeasureSubtypeSortValue.FieldName = "MeasureSubtypeSortValue"
        Me.GridColumnMeasureSubtypeSortValue.Name = "GridColumnMeasureSubtypeSortValue"
        '
        'GridColumnAverage
        '
        Me.GridColumnAverage.Caption = "National Average"
        Me.GridColumnAverage.FieldName = "Average"
        Me.GridColumnAverage.Name = "GridColumnAverage"
        Me.GridColumnAverage.OptionsColumn.AllowEdit = False
        Me.GridColumnAverage.OptionsColumn.AllowFocus = False
        Me.GridColumnAverage.OptionsColumn.ReadOnly = True
        Me.GridColumnAverage.Tag = "AUTO_READONLYCOLUMN"
        '
        'GridColumnConditionCategory
        '
        Me.GridColumnConditionCategory.Caption = "ConditionCategory"
        Me.GridColumnConditionCategory.FieldName = "ConditionCategory"
        Me.GridColumnConditionCategory.Name = "GridColumnConditionCategory"
        '
        'GridColumnMeasureType
        '
        Me.GridColumnMeasureType.Caption = "MeasureType"
        Me.GridColumnMeasureType.FieldName = "MeasureType"
        Me.GridColumnMeasureType.Name = "GridColumnMeasureType"
        Me.GridColumnMeasureType.Visible = True
        Me.GridColumnMeasureType.VisibleIndex = 0
        '
        'GridColumnMeasureSubtype
        '
        Me.GridColumnMeasureSubtype.Caption = "MeasureSubtype"
        Me.GridColumnMeasureSubtype.FieldName = "MeasureSubtype"
        Me.GridColumnMeasureSubtype.Name = "GridColumnMeasureSubtype"
        Me.GridColumnMeasureSubtype.Visible = True
        Me.GridColumnMeasureSubtype.VisibleIndex = 1
        '
        'GridColumnNQF
        '
        Me.GridColumnNQF.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumnNQF.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumnNQF.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.GridColumnNQF.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumnNQF.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumnNQF.Caption = "NQF"
        Me.GridColumnNQF.FieldName = "NQF"
        Me.GridColumnNQF.MinWidth = 10
        Me.GridColumnNQF.Name = "GridColumnNQF"
        Me.GridColumnNQF.OptionsColumn.AllowEdit = False
        Me.GridColumnNQF.OptionsColumn.AllowFocus = False
        Me.GridColumnNQF.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridColumnNQF.OptionsColumn.AllowIncrementalSearch = False
        Me.GridColumnNQF.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridColumnNQF.OptionsColumn.AllowMove = False
        Me.GridColumnNQF.OptionsColumn.AllowShowHide = False
        Me.GridColumnNQF.OptionsColumn.AllowSize = False
        Me.GridColumnNQF.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridColumnNQF.OptionsColumn.FixedWidth = True
        Me.GridColumnNQF.OptionsColumn.ReadOnly = True
        Me.GridColumnNQF.OptionsColumn.ShowInCustomizationForm = False
        Me.GridColumnNQF.OptionsColumn.ShowInExpressionEditor = False
        Me.GridColumnNQF.OptionsColumn.TabStop = False
        Me.GridColumnNQF.OptionsFilter.AllowAutoFilter = False
        Me.GridColumnNQF.OptionsFilter.AllowFilter = False
        Me.GridColumnNQF.OptionsFilter.AllowFilterModeChanging = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridColumnNQF.Tag = "AUTO_READONLYCOLUMN"
        Me.GridColumnNQF.Visible = True
        Me.GridColumnNQF.VisibleIndex = 2
        Me.GridColumnNQF.Width = 50
        '
        'GridColumnMeasure
        '
        Me.GridColumnMeasure.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumnMeasure.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.GridColumnMeasure.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridColumnMeasure.Caption = "Measure"
        Me.GridColumnMeasure.ColumnEdit = Me.RepositoryItemMemoEditMeasure
        Me.GridColumnMeasure.FieldName = "Measure"
        Me.GridColumnMeasure.MinWidth = 250
        Me.GridColumnMeasure.Name = "GridColumnMeasure"
        Me.GridColumnMeasure.OptionsColumn.AllowSize = False
        Me.GridColumnMeasure.Tag = "AUTO_READONLYCOLUMN"
        Me.GridColumnMeasure.Visible = True
        Me.GridColumnMeasure.VisibleIndex = 3
        Me.GridColumnMeasure.Width = 350
        '
        'RepositoryItemMemoEditMeasure
        '
        Me.RepositoryItemMemoEditMeasure.Name = "RepositoryItemMemoEditMeasure"
        Me.RepositoryItemMemoEditMeasure.ReadOnly = True
        '
        'GridColumnDataEntryType
        '
        Me.GridColumnDataEntryType.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumnDataEntryType.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.GridColumnDataEntryType.Caption = "Entry Type"
        Me.GridColumnDataEntryType.FieldName = "DataEntryType"
        Me.GridColumnDataEntryType.Name = "GridColumnDataEntryType"
        Me.GridColumnDataEntryType.OptionsColumn.FixedWidth = True
        Me.GridColumnDataEntryType.OptionsColumn.ReadOnly = True
        Me.GridColumnDataEntryType.OptionsFilter.AllowAutoFilter = False
        Me.GridColumnDataEntryType.OptionsFilter.AllowFilter = False
        Me.GridColumnDataEntryType.Tag = "AUTO_READONLYCOLUMN"
        Me.GridColumnDataEntryType.Visible = True
        Me.GridColumnDataEntryType.VisibleIndex = 4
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
        Me.GridColumnIsSelected.Name = "GridColumnIsSelected"
        Me.GridColumnIsSelected.OptionsColumn.FixedWidth = True
        Me.GridColumnIsSelected.Visible = True
        Me.GridColumnIsSelected.VisibleIndex = 5
        Me.GridColumnIsSelected.Width = 60
        '
        'RepositoryItemCheckEditDataEntry
        '
        Me.RepositoryItemCheckEditDataEntry.AutoHeight = False
        Me.RepositoryItemCheckEditDataEntry.Caption = "Check"
        Me.RepositoryItemCheckEditDataEntry.ImageIndexChecked = 1
        Me.RepositoryItemCheckEditDataEntry.ImageIndexGrayed = 0
        Me.RepositoryItemCheckEditDataEntry.ImageIndexUnchecked = 0
        Me.RepositoryItemCheckEditDataEntry.Name = "RepositoryItemCheckEditDataEntry"
        Me.RepositoryItemCheckEditDataEntry.NullStyle = DevExpress.XtraEditors.Controls.StyleIndeterminate.Unchecked
        Me.RepositoryItemCheckEditDataEntry.NullText = "False"
        Me.RepositoryItemCheckEditDataEntry.ValueGrayed = "False"
        '
        'GridColumnGoal
        '
        Me.GridColumnGoal.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumnGoal.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GridColumnGoal.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumnGoal.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumnGoal.Caption = "Goal"
        Me.GridColumnGoal.ColumnEdit = Me.RepositoryItemButtonEditGoal
        Me.GridColumnGoal.DisplayFormat.FormatString = "###"
        Me.GridColumnGoal.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumnGoal.FieldName = "Goal"
        Me.GridColumnGoal.Name = "GridColumnGoal"
        Me.GridColumnGoal.OptionsColumn.FixedWidth = True
        Me.GridColumnGoal.OptionsFilter.AllowFilter = False
        Me.GridColumnGoal.Visible = True
        Me.GridColumnGoal.VisibleIndex = 6
        Me.GridColumnGoal.Width = 99
        '
        'RepositoryItemButtonEditGoal
        '
        Me.RepositoryItemButtonEditGoal.AutoHeight = False
        Me.RepositoryItemButtonEditGoal.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "Chart", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, My.Resources.Resources.graphglyph2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, "Chart your goals over time.", Nothing, Nothing, True)})
        Me.RepositoryItemButtonEditGoal.MaxLength = 3
        Me.RepositoryItemButtonEditGoal.Name = "RepositoryItemButtonEditGoal"
        '
        'GridColumnROI
        '
        Me.GridColumnROI.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumnROI.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumnROI.Caption = "ROI"
        Me.GridColumnROI.ColumnEdit = Me.RepositoryItemCheckEditReadOnly
        Me.GridColumnROI.FieldName = "IsROI"
        Me.GridColumnROI.Name = "GridColumnROI"
        Me.GridColumnROI.OptionsColumn.AllowEdit = False
        Me.GridColumnROI.OptionsColumn.AllowFocus = False
        Me.GridColumnROI.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridColumnROI.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridColumnROI.OptionsColumn.FixedWidth = True
        Me.GridColumnROI.OptionsColumn.ReadOnly = True
        Me.GridColumnROI.Tag = "AUTO_READONLYCOLUMN"
        Me.GridColumnROI.ToolTip = "A checkmark indicates this measure is used to calculate return on investment"
        Me.GridColumnROI.Visible = True
        Me.GridColumnROI.VisibleIndex = 7
        Me.GridColumnROI.Width = 65
        '
        'RepositoryItemCheckEditReadOnly
        '
        Me.RepositoryItemCheckEditReadOnly.Caption = "Check"
        Me.RepositoryItemCheckEditReadOnly.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UserDefined
        Me.RepositoryItemCheckEditReadOnly.ImageIndexChecked = 1
        Me.RepositoryItemCheckEditReadOnly.ImageIndexUnchecked = 0
        Me.RepositoryItemCheckEditReadOnly.Images = Me.imageCollection1
        Me.RepositoryItemCheckEditReadOnly.LookAndFeel.SkinName = "Office 2013"
        Me.RepositoryItemCheckEditReadOnly.Name = "RepositoryItemCheckEditReadOnly"
        Me.RepositoryItemCheckEditReadOnly.NullStyle = DevExpress.XtraEditors.Controls.StyleIndeterminate.Unchecked
        Me.RepositoryItemCheckEditReadOnly.ReadOnly = True
        '
        'imageCollection1
        '
        Me.imageCollection1.ImageStream = CType(resources.GetObject("imageCollection1.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.imageCollection1.InsertImage(My.Resources.Resources.gridcheckboxunchecked, "gridcheckboxunchecked", GetType(My.Resources.Resources), 0)
        Me.imageCollection1.Images.SetKeyName(0, "gridcheckboxunchecked")
        Me.imageCollection1.InsertImage(My.Resources.Resources.gridcheckboxchecked, "gridcheckboxchecked", GetType(My.Resources.Resources), 1)
        Me.imageCollection1.Images.SetKeyName(1, "gridcheckboxchecked")
        '
        'GridColumnMU1
        '
        Me.GridColumnMU1.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumnMU1.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumnMU1.Caption = "MU1"
        Me.GridColumnMU1.ColumnEdit = Me.RepositoryItemCheckEditReadOnly
        Me.GridColumnMU1.FieldName = "IsMU1"
        Me.GridColumnMU1.Name = "GridColumnMU1"
        Me.GridColumnMU1.OptionsColumn.AllowEdit = False
        Me.GridColumnMU1.OptionsColumn.AllowFocus = False
        Me.GridColumnMU1.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridColumnMU1.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridColumnMU1.OptionsColumn.FixedWidth = True
        Me.GridColumnMU1.OptionsColumn.ReadOnly = True
        Me.GridColumnMU1.Tag = "AUTO_READONLYCOLUMN"
        Me.GridColumnMU1.ToolTip = "A checkmark indicates this measure is used to determine meaningful use stage 1"
        Me.GridColumnMU1.Visible = True
        Me.GridColumnMU1.VisibleIndex = 8
        Me.GridColumnMU1.Width = 65
        '
        'GridColumnMU2
        '
        Me.GridColumnMU2.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumnMU2.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumnMU2.Caption = "MU2"
        Me.GridColumnMU2.ColumnEdit = Me.RepositoryItemCheckEditReadOnly
        Me.GridColumnMU2.FieldName = "IsMU2"
        Me.GridColumnMU2.Name = "GridColumnMU2"
        Me.GridColumnMU2.OptionsColumn.AllowEdit = False
        Me.GridColumnMU2.OptionsColumn.AllowFocus = False
        Me.GridColumnMU2.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridColumnMU2.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridColumnMU2.OptionsColumn.FixedWidth = True
        Me.GridColumnMU2.OptionsColumn.ReadOnly = True
        Me.GridColumnMU2.Tag = "AUTO_READONLYCOLUMN"
        Me.GridColumnMU2.ToolTip = "A checkmark indicates this measure is used to determine meaningful use stage 2"
        Me.GridColumnMU2.Visible = True
        Me.GridColumnMU2.VisibleIndex = 9
        Me.GridColumnMU2.Width = 65
        '
        'GridColumnPCMH
        '
        Me.GridColumnPCMH.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumnPCMH.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumnPCMH.Caption = "PCMH"
        Me.GridColumnPCMH.ColumnEdit = Me.RepositoryItemCheckEditReadOnly
        Me.GridColumnPCMH.FieldName = "IsPCMH"
        Me.GridColumnPCMH.Name = "GridColumnPCMH"
        Me.GridColumnPCMH.OptionsColumn.AllowEdit = False
        Me.GridColumnPCMH.OptionsColumn.AllowFocus = False
        Me.GridColumnPCMH.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridColumnPCMH.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridColumnPCMH.OptionsColumn.FixedWidth = True
        Me.GridColumnPCMH.OptionsColumn.ReadOnly = True
        Me.GridColumnPCMH.Tag = "AUTO_READONLYCOLUMN"
        Me.GridColumnPCMH.ToolTip = "A checkmark indicates this measure is used in the Patient Centered Medical Home"
        Me.GridColumnPCMH.Visible = True
        Me.GridColumnPCMH.VisibleIndex = 10
        Me.GridColumnPCMH.Width = 65
        '
        'GridColumnPQRS
        '
        Me.GridColumnPQRS.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumnPQRS.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumnPQRS.Caption = "PQRS"
        Me.GridColumnPQRS.ColumnEdit = Me.RepositoryItemCheckEditReadOnly
        Me.GridColumnPQRS.FieldName = "IsPQRS"
        Me.GridColumnPQRS.Name = "GridColumnPQRS"
        Me.GridColumnPQRS.OptionsColumn.AllowEdit = False
        Me.GridColumnPQRS.OptionsColumn.AllowFocus = False
        Me.GridColumnPQRS.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridColumnPQRS.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridColumnPQRS.OptionsColumn.FixedWidth = True
        Me.GridColumnPQRS.OptionsColumn.ReadOnly = True
        Me.GridColumnPQRS.Tag = "AUTO_READONLYCOLUMN"
        Me.GridColumnPQRS.ToolTip = "A checkmark indicates this measure is used in the Physician Quality Reporting Sys" & _
    "tem"
        Me.GridColumnPQRS.Visible = True
        Me.GridColumnPQRS.VisibleIndex = 11
        Me.GridColumnPQRS.Width = 65
        '
        'GridColumnCPCI
        '
        Me.GridColumnCPCI.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumnCPCI.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumnCPCI.Caption = "CPCI"
        Me.GridColumnCPCI.ColumnEdit = Me.RepositoryItemCheckEditReadOnly
        Me.GridColumnCPCI.FieldName = "IsCPCI"
        Me.GridColumnCPCI.Name = "GridColumnCPCI"
        Me.GridColumnCPCI.OptionsColumn.AllowEdit = False
        Me.GridColumnCPCI.OptionsColumn.AllowFocus = False
        Me.GridColumnCPCI.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridColumnCPCI.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridColumnCPCI.OptionsColumn.FixedWidth = True
        Me.GridColumnCPCI.OptionsColumn.ReadOnly = True
        Me.GridColumnCPCI.Tag = "AUTO_READONLYCOLUMN"
        Me.GridColumnCPCI.ToolTip = "A checkmark indicates this measure is used in the Comprehensive Primary Care ini" & _
    "tiative"
        Me.GridColumnCPCI.Visible = True
        Me.GridColumnCPCI.VisibleIndex = 12
        Me.GridColumnCPCI.Width = 65
        '
        'GridColumnSSP
        '
        Me.GridColumnSSP.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumnSSP.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumnSSP.Caption = "SSP"
        Me.GridColumnSSP.ColumnEdit = Me.RepositoryItemCheckEditReadOnly
        Me.GridColumnSSP.FieldName = "IsSSP"
        Me.GridColumnSSP.Name = "GridColumnSSP"
        Me.GridColumnSSP.OptionsColumn.AllowEdit = False
        Me.GridColumnSSP.OptionsColumn.AllowFocus = False
        Me.GridColumnSSP.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridColumnSSP.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridColumnSSP.OptionsColumn.FixedWidth = True
        Me.GridColumnSSP.OptionsColumn.ReadOnly = True
        Me.GridColumnSSP.Tag = "AUTO_READONLYCOLUMN"
        Me.GridColumnSSP.ToolTip = "A checkmark indicates this measure is used in the Shared Savings Program"
        Me.GridColumnSSP.Visible = True
        Me.GridColumnSSP.VisibleIndex = 13
        Me.GridColumnSSP.Width = 65
        '
        'GridColumnACO
        '
        Me.GridColumnACO.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumnACO.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumnACO.Caption = "ACO"
        Me.GridColumnACO.ColumnEdit = Me.RepositoryItemCheckEditReadOnly
        Me.GridColumnACO.FieldName = "IsACO"
        Me.GridColumnACO.Name = "GridColumnACO"
        Me.GridColumnACO.OptionsColumn.AllowEdit = False
        Me.GridColumnACO.OptionsColumn.AllowFocus = False
        Me.GridColumnACO.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridColumnACO.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridColumnACO.OptionsColumn.FixedWidth = True
        Me.GridColumnACO.OptionsColumn.ReadOnly = True
        Me.GridColumnACO.Tag = "AUTO_READONLYCOLUMN"
        Me.GridColumnACO.ToolTip = "A checkmark indicates this measure is used in the Accountable Care Organization"
        Me.GridColumnACO.Visible = True
        Me.GridColumnACO.VisibleIndex = 14
        Me.GridColumnACO.Width = 65
        '
        'devGrid
        '
        Me.devGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.devGrid.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devGrid.Location = New System.Drawing.Point(19, 220)
        Me.devGrid.LookAndFeel.SkinName = "Office 2013"
        Me.devGrid.MainView = Me.GridView1
        Me.devGrid.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devGrid.Name = "devGrid"
        Me.devGrid.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemMemoEditMeasure, Me.RepositoryItemCheckEditDataEntry, Me.RepositoryItemCheckEditReadOnly, Me.RepositoryItemButtonEditGoal, Me.RepositoryItemLookUpEditGoal, Me.RepositoryItemLookUpEditYesNo})
        Me.devGrid.ShowOnlyPredefinedDetails = True
        Me.devGrid.Size = New System.Drawing.Size(746, 266)
        Me.devGrid.TabIndex = 17
        Me.devGrid.Tag = "AUTO_GRID"
        Me.devGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'RepositoryItemLookUpEditGoal
        '
        Me.RepositoryItemLookUpEditGoal.AutoHeight = False
        Me.RepositoryItemLookUpEditGoal.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEditGoal.Name = "RepositoryItemLookUpEditGoal"
        '
        'RepositoryItemLookUpEditYesNo
        '
        Me.RepositoryItemLookUpEditYesNo.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEditYesNo.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Display", 10, "Display"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Value", "Value", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default])})
        Me.RepositoryItemLookUpEditYesNo.DisplayMember = "Display"
        Me.RepositoryItemLookUpEditYesNo.DropDownRows = 2
        Me.RepositoryItemLookUpEditYesNo.Name = "RepositoryItemLookUpEditYesNo"
        Me.RepositoryItemLookUpEditYesNo.NullText = ""
        Me.RepositoryItemLookUpEditYesNo.PopupFormMinSize = New System.Drawing.Size(60, 0)
        Me.RepositoryItemLookUpEditYesNo.PopupSizeable = False
        Me.RepositoryItemLookUpEditYesNo.PopupWidth = 60
        Me.RepositoryItemLookUpEditYesNo.ShowFooter = False
        Me.RepositoryItemLookUpEditYesNo.ShowHeader = False
        Me.RepositoryItemLookUpEditYesNo.ShowLines = False
        Me.RepositoryItemLookUpEditYesNo.ShowPopupShadow = False
        Me.RepositoryItemLookUpEditYesNo.ValueMember = "Value"
        '
        'LblProvider
        '
        Me.LblProvider.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LblProvider.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.LblProvider.Location = New System.Drawing.Point(18, 143)
        Me.LblProvider.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblProvider.Name = "LblProvider"
        Me.LblProvider.Size = New System.Drawing.Size(31, 21)
        Me.LblProvider.TabIndex = 3
        Me.LblProvider.Text = "Year"
        '
        'lblHelpLink
        '
        Me.lblHelpLink.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblHelpLink.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHelpLink.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(114, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.lblHelpLink.Appearance.Image = My.Resources.Resources.help20_blue
        Me.lblHelpLink.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblHelpLink.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.lblHelpLink.Location = New System.Drawing.Point(708, 28)
        Me.lblHelpLink.Margin = New System.Windows.Forms.Padding(0)
        Me.lblHelpLink.MaximumSize = New System.Drawing.Size(350, 46)
        Me.lblHelpLink.Name = "lblHelpLink"
        Me.lblHelpLink.Size = New System.Drawing.Size(57, 24)
        Me.lblHelpLink.TabIndex = 2
        Me.lblHelpLink.Tag = "AUTO_STEPHELP"
        Me.lblHelpLink.Text = "&Help"
        Me.lblHelpLink.ToolTip = "Click for help"
        '
        'devCheckButtonAll
        '
        Me.devCheckButtonAll.Appearance.Font = New System.Drawing.Font("Segoe UI", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.devCheckButtonAll.Appearance.Options.UseFont = True
        Me.devCheckButtonAll.Appearance.Options.UseTextOptions = True
        Me.devCheckButtonAll.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.devCheckButtonAll.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.devCheckButtonAll.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.devCheckButtonAll.Image = My.Resources.Resources.box_26_blue
        Me.devCheckButtonAll.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.devCheckButtonAll.Location = New System.Drawing.Point(680, 172)
        Me.devCheckButtonAll.Name = "devCheckButtonAll"
        Me.devCheckButtonAll.Size = New System.Drawing.Size(78, 41)
        Me.devCheckButtonAll.TabIndex = 14
        Me.devCheckButtonAll.Text = " Clear"
        Me.devCheckButtonAll.ToolTip = "Clear all filters"
        '
        'devCheckButtonTracking
        '
        Me.devCheckButtonTracking.Appearance.Font = New System.Drawing.Font("Segoe UI", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.devCheckButtonTracking.Appearance.Options.UseFont = True
        Me.devCheckButtonTracking.Appearance.Options.UseTextOptions = True
        Me.devCheckButtonTracking.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.devCheckButtonTracking.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.devCheckButtonTracking.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.devCheckButtonTracking.Image = My.Resources.Resources.add_list_26_blue
        Me.devCheckButtonTracking.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.devCheckButtonTracking.Location = New System.Drawing.Point(71, 172)
        Me.devCheckButtonTracking.Name = "devCheckButtonTracking"
        Me.devCheckButtonTracking.Size = New System.Drawing.Size(90, 41)
        Me.devCheckButtonTracking.TabIndex = 8
        Me.devCheckButtonTracking.Text = " Tracking"
        Me.devCheckButtonTracking.ToolTip = "Show measures I have selected for tracking"
        '
        'devCheckButtonTop
        '
        Me.devCheckButtonTop.Appearance.Font = New System.Drawing.Font("Segoe UI", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.devCheckButtonTop.Appearance.Options.UseFont = True
        Me.devCheckButtonTop.Appearance.Options.UseTextOptions = True
        Me.devCheckButtonTop.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.devCheckButtonTop.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.devCheckButtonTop.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.devCheckButtonTop.Image = My.Resources.Resources.star_26_blue
        Me.devCheckButtonTop.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.devCheckButtonTop.Location = New System.Drawing.Point(167, 172)
        Me.devCheckButtonTop.Name = "devCheckButtonTop"
        Me.devCheckButtonTop.Size = New System.Drawing.Size(88, 41)
        Me.devCheckButtonTop.TabIndex = 9
        Me.devCheckButtonTop.Text = " My Top"
        Me.devCheckButtonTop.ToolTip = "Show measures that match the top diseases or conditions for my practice"
        '
        'devCheckButtonFinancial
        '
        Me.devCheckButtonFinancial.Appearance.Font = New System.Drawing.Font("Segoe UI", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.devCheckButtonFinancial.Appearance.Options.UseFont = True
        Me.devCheckButtonFinancial.Appearance.Options.UseTextOptions = True
        Me.devCheckButtonFinancial.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.devCheckButtonFinancial.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.devCheckButtonFinancial.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.devCheckButtonFinancial.Image = My.Resources.Resources.pricetag26_blue
        Me.devCheckButtonFinancial.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.devCheckButtonFinancial.Location = New System.Drawing.Point(261, 172)
        Me.devCheckButtonFinancial.Name = "devCheckButtonFinancial"
        Me.devCheckButtonFinancial.Size = New System.Drawing.Size(93, 41)
        Me.devCheckButtonFinancial.TabIndex = 10
        Me.devCheckButtonFinancial.Text = " Financial"
        Me.devCheckButtonFinancial.ToolTip = "Show financial measures"
        '
        'devCheckButtonOperational
        '
        Me.devCheckButtonOperational.Appearance.Font = New System.Drawing.Font("Segoe UI", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.devCheckButtonOperational.Appearance.Options.UseFont = True
        Me.devCheckButtonOperational.Appearance.Options.UseTextOptions = True
        Me.devCheckButtonOperational.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.devCheckButtonOperational.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.devCheckButtonOperational.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.devCheckButtonOperational.Image = My.Resources.Resources.monitor_26_blue
        Me.devCheckButtonOperational.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.devCheckButtonOperational.Location = New System.Drawing.Point(360, 172)
        Me.devCheckButtonOperational.Name = "devCheckButtonOperational"
        Me.devCheckButtonOperational.Size = New System.Drawing.Size(110, 41)
        Me.devCheckButtonOperational.TabIndex = 11
        Me.devCheckButtonOperational.Text = " Operational"
        Me.devCheckButtonOperational.ToolTip = "Show operational measures"
        '
        'devCheckButtonClinical
        '
        Me.devCheckButtonClinical.Appearance.Font = New System.Drawing.Font("Segoe UI", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.devCheckButtonClinical.Appearance.Options.UseFont = True
        Me.devCheckButtonClinical.Appearance.Options.UseTextOptions = True
        Me.devCheckButtonClinical.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.devCheckButtonClinical.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.devCheckButtonClinical.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.devCheckButtonClinical.Image = My.Resources.Resources.heartmon_blue
        Me.devCheckButtonClinical.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.devCheckButtonClinical.Location = New System.Drawing.Point(476, 172)
        Me.devCheckButtonClinical.Name = "devCheckButtonClinical"
        Me.devCheckButtonClinical.Size = New System.Drawing.Size(82, 41)
        Me.devCheckButtonClinical.TabIndex = 12
        Me.devCheckButtonClinical.Text = " Clinical"
        Me.devCheckButtonClinical.ToolTip = "Show clinical measures"
        '
        'devCheckButtonSatisfaction
        '
        Me.devCheckButtonSatisfaction.Appearance.Font = New System.Drawing.Font("Segoe UI", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.devCheckButtonSatisfaction.Appearance.Options.UseFont = True
        Me.devCheckButtonSatisfaction.Appearance.Options.UseTextOptions = True
        Me.devCheckButtonSatisfaction.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.devCheckButtonSatisfaction.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.devCheckButtonSatisfaction.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.devCheckButtonSatisfaction.Image = My.Resources.Resources.user_26_blue
        Me.devCheckButtonSatisfaction.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.devCheckButtonSatisfaction.Location = New System.Drawing.Point(564, 172)
        Me.devCheckButtonSatisfaction.Name = "devCheckButtonSatisfaction"
        Me.devCheckButtonSatisfaction.Size = New System.Drawing.Size(110, 41)
        Me.devCheckButtonSatisfaction.TabIndex = 13
        Me.devCheckButtonSatisfaction.Text = " Satisfaction"
        Me.devCheckButtonSatisfaction.ToolTip = "Show satisfaction measures"
        '
        'devLabelFilterBy
        '
        Me.devLabelFilterBy.Location = New System.Drawing.Point(19, 185)
        Me.devLabelFilterBy.Name = "devLabelFilterBy"
        Me.devLabelFilterBy.Size = New System.Drawing.Size(46, 16)
        Me.devLabelFilterBy.TabIndex = 7
        Me.devLabelFilterBy.Text = "Filter by"
        '
        'devLabelSizeDebug
        '
        Me.devLabelSizeDebug.Location = New System.Drawing.Point(438, 523)
        Me.devLabelSizeDebug.Name = "devLabelSizeDebug"
        Me.devLabelSizeDebug.Size = New System.Drawing.Size(63, 16)
        Me.devLabelSizeDebug.TabIndex = 29
        Me.devLabelSizeDebug.Text = "Size debug"
        Me.devLabelSizeDebug.Visible = False
        '
        'devLabelPageTitle
        '
        Me.devLabelPageTitle.Appearance.Font = New System.Drawing.Font("Segoe UI", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.devLabelPageTitle.Appearance.ForeColor = System.Drawing.Color.LightSlateGray
        Me.devLabelPageTitle.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.devLabelPageTitle.LineLocation = DevExpress.XtraEditors.LineLocation.Bottom
        Me.devLabelPageTitle.Location = New System.Drawing.Point(19, 21)
        Me.devLabelPageTitle.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devLabelPageTitle.Name = "devLabelPageTitle"
        Me.devLabelPageTitle.Size = New System.Drawing.Size(101, 31)
        Me.devLabelPageTitle.TabIndex = 0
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
        Me.lblInstruction.Location = New System.Drawing.Point(19, 57)
        Me.lblInstruction.MinimumSize = New System.Drawing.Size(600, 37)
        Me.lblInstruction.Name = "lblInstruction"
        Me.lblInstruction.Size = New System.Drawing.Size(600, 37)
        Me.lblInstruction.TabIndex = 1
        Me.lblInstruction.Tag = "AUTO_STEPINSTRUCTION"
        Me.lblInstruction.Text = "<Step instruction text read from db>"
        '
        'devButtonCollapse
        '
        Me.devButtonCollapse.Appearance.Font = New System.Drawing.Font("Segoe UI", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.devButtonCollapse.Appearance.Options.UseFont = True
        Me.devButtonCollapse.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.devButtonCollapse.Location = New System.Drawing.Point(21, 223)
        Me.devButtonCollapse.Name = "devButtonCollapse"
        Me.devButtonCollapse.Size = New System.Drawing.Size(24, 24)
        Me.devButtonCollapse.TabIndex = 15
        Me.devButtonCollapse.Text = "-"
        Me.devButtonCollapse.ToolTip = "Collapse groupings"
        '
        'devButtonExpand
        '
        Me.devButtonExpand.Appearance.Font = New System.Drawing.Font("Segoe UI", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.devButtonExpand.Appearance.Options.UseFont = True
        Me.devButtonExpand.ButtonStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.devButtonExpand.Location = New System.Drawing.Point(50, 223)
        Me.devButtonExpand.Name = "devButtonExpand"
        Me.devButtonExpand.Size = New System.Drawing.Size(24, 24)
        Me.devButtonExpand.TabIndex = 16
        Me.devButtonExpand.Text = "+"
        Me.devButtonExpand.ToolTip = "Expand groupings"
        '
        'devCheckedComboBoxEditPrograms
        '
        Me.devCheckedComboBoxEditPrograms.EditValue = ""
        Me.devCheckedComboBoxEditPrograms.Location = New System.Drawing.Point(389, 144)
        Me.devCheckedComboBoxEditPrograms.Name = "devCheckedComboBoxEditPrograms"
        Me.devCheckedComboBoxEditPrograms.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.devCheckedComboBoxEditPrograms.Properties.DropDownRows = 9
        Me.devCheckedComboBoxEditPrograms.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.CheckedListBoxItem() {New DevExpress.XtraEditors.Controls.CheckedListBoxItem("ROI", "ROI"), New DevExpress.XtraEditors.Controls.CheckedListBoxItem("MU1", "MU1"), New DevExpress.XtraEditors.Controls.CheckedListBoxItem("MU2", "MU2"), New DevExpress.XtraEditors.Controls.CheckedListBoxItem("PCMH", "PCMH"), New DevExpress.XtraEditors.Controls.CheckedListBoxItem("PQRS", "PQRS"), New DevExpress.XtraEditors.Controls.CheckedListBoxItem("CPCI", "CPCI"), New DevExpress.XtraEditors.Controls.CheckedListBoxItem("SSP", "SSP"), New DevExpress.XtraEditors.Controls.CheckedListBoxItem("ACO", "ACO")})
        Me.devCheckedComboBoxEditPrograms.Properties.PopupSizeable = False
        Me.devCheckedComboBoxEditPrograms.Properties.SelectAllItemCaption = "(Show All Programs)"
        Me.devCheckedComboBoxEditPrograms.Size = New System.Drawing.Size(306, 22)
        Me.devCheckedComboBoxEditPrograms.TabIndex = 6
        Me.devCheckedComboBoxEditPrograms.Tag = "AUTO_DATAENTRY"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl1.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.LabelControl1.Location = New System.Drawing.Point(315, 143)
        Me.LabelControl1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(68, 21)
        Me.LabelControl1.TabIndex = 5
        Me.LabelControl1.Text = "Programs"
        '
        'CommonStepGoalSettingEntry
        '
        Me.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Appearance.Options.UseBackColor = True
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "CommonStepGoalSettingEntry"
        Me.Size = New System.Drawing.Size(782, 554)
        Me.ScrollableControl.ResumeLayout(False)
        Me.ScrollableControl.PerformLayout()
        CType(Me.PrintingSystem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrintableComponentLink.ImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devLookUpEditYear.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemMemoEditMeasure, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEditDataEntry, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemButtonEditGoal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEditReadOnly, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEditGoal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEditYesNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devCheckedComboBoxEditPrograms.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PrintingSystem As DevExpress.XtraPrinting.PrintingSystem
    Friend WithEvents PrintableComponentLink As DevExpress.XtraPrinting.PrintableComponentLink
    Friend WithEvents ToolTipController1 As DevExpress.Utils.ToolTipController
    Friend WithEvents devLookUpEditYear As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents GridFindControl1 As GridFindControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents devGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents LblProvider As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblHelpLink As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GridColumnMeasureTypeID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnMeasureType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnMeasureTypeSortValue As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnMeasureSubtypeID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnMeasureSubtype As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnMeasureSubtypeSortValue As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnMeasure As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemMemoEditMeasure As DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
    Friend WithEvents GridColumnGoalSettingActionPlanID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnIsSelected As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnGoal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCheckEditDataEntry As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents GridColumnROI As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCheckEditReadOnly As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents GridColumnMU1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnMU2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnPCMH As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnPQRS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnCPCI As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnSSP As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnACO As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemButtonEditGoal As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents GridColumnNQF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemLookUpEditGoal As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents devCheckButtonTop As DevExpress.XtraEditors.CheckButton
    Friend WithEvents devCheckButtonTracking As DevExpress.XtraEditors.CheckButton
    Friend WithEvents devCheckButtonAll As DevExpress.XtraEditors.CheckButton
    Friend WithEvents devCheckButtonOperational As DevExpress.XtraEditors.CheckButton
    Friend WithEvents devCheckButtonFinancial As DevExpress.XtraEditors.CheckButton
    Friend WithEvents devCheckButtonSatisfaction As DevExpress.XtraEditors.CheckButton
    Friend WithEvents devCheckButtonClinical As DevExpress.XtraEditors.CheckButton
    Friend WithEvents devLabelFilterBy As DevExpress.XtraEditors.LabelControl
    Friend WithEvents devLabelSizeDebug As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GridColumnConditionCategory As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemLookUpEditYesNo As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents GridColumnAverage As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnDataEntryType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents devLabelPageTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblInstruction As DevExpress.XtraEditors.LabelControl
    Friend WithEvents devButtonCollapse As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents devButtonExpand As DevExpress.XtraEditors.SimpleButton
    Private WithEvents imageCollection1 As DevExpress.Utils.ImageCollection
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents devCheckedComboBoxEditPrograms As DevExpress.XtraEditors.CheckedComboBoxEdit

End Class
