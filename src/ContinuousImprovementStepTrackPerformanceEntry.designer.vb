<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ContinuousImprovementStepTrackPerformanceEntry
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ContinuousImprovementStepTrackPerformanceEntry))
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim AreaSparklineView1 As DevExpress.Sparkline.AreaSparklineView = New DevExpress.Sparkline.AreaSparklineView()
        Me.PrintingSystem = New DevExpress.XtraPrinting.PrintingSystem(Me.components)
        Me.PrintableComponentLink = New DevExpress.XtraPrinting.PrintableComponentLink(Me.components)
        Me.ToolTipController1 = New DevExpress.Utils.ToolTipController(Me.components)
        Me.devLookUpEditYear = New DevExpress.XtraEditors.LookUpEdit()
        Me.GridFindControl1 = New GridFindControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumnPerformanceID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnMeasureType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnMeasureSubtype = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnMeasureTypeID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnMeasureTypeSortValue = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnMeasureSubtypeID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnMeasureSubtypeSortValue = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnNQF = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnMeasure = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemMemoEditMeasure = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit()
        Me.GridColumnDataEntryType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnGoal = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemButtonEditGoal = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.GridColumnPracticeAverage = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnSparklineData = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemSparklineData = New DevExpress.XtraEditors.Repository.RepositoryItemSparklineEdit()
        Me.devGrid = New DevExpress.XtraGrid.GridControl()
        Me.RepositoryItemCheckEditDataEntry = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.RepositoryItemCheckEditReadOnly = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.RepositoryItemLookUpEditGoal = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.RepositoryItemLookUpEditYesNo = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.RepositoryItemHyperLinkEditGoal = New DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit()
        Me.devLabelYear = New DevExpress.XtraEditors.LabelControl()
        Me.lblHelpLink = New DevExpress.XtraEditors.LabelControl()
        Me.CiDatePicker1 = New CIDatePicker()
        Me.devLabelPageTitle = New DevExpress.XtraEditors.LabelControl()
        Me.lblInstruction = New DevExpress.XtraEditors.LabelControl()
        Me.devHyperLinkTrackingPeriod = New DevExpress.XtraEditors.HyperLinkEdit()
        Me.GridColumnMU1ThresholdType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnMU2ThresholdType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ScrollableControl.SuspendLayout()
        CType(Me.PrintingSystem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrintableComponentLink.ImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devLookUpEditYear.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMemoEditMeasure, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemButtonEditGoal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemSparklineData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEditDataEntry, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEditReadOnly, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEditGoal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEditYesNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemHyperLinkEditGoal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devHyperLinkTrackingPeriod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ScrollableControl
        '
        Me.ScrollableControl.Appearance.BackColor = System.Drawing.Color.DarkGray
        Me.ScrollableControl.Appearance.Options.UseBackColor = True
        Me.ScrollableControl.Appearance.Options.UseTextOptions = True
        Me.ScrollableControl.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ScrollableControl.Controls.Add(Me.devHyperLinkTrackingPeriod)
        Me.ScrollableControl.Controls.Add(Me.devLabelPageTitle)
        Me.ScrollableControl.Controls.Add(Me.lblInstruction)
        Me.ScrollableControl.Controls.Add(Me.devGrid)
        Me.ScrollableControl.Controls.Add(Me.devLookUpEditYear)
        Me.ScrollableControl.Controls.Add(Me.devLabelYear)
        Me.ScrollableControl.Controls.Add(Me.CiDatePicker1)
        Me.ScrollableControl.Controls.Add(Me.GridFindControl1)
        Me.ScrollableControl.Controls.Add(Me.lblHelpLink)
        Me.ScrollableControl.FireScrollEventOnMouseWheel = True
        Me.ScrollableControl.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ScrollableControl.Size = New System.Drawing.Size(782, 554)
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
        Me.devLookUpEditYear.Location = New System.Drawing.Point(64, 143)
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
        Me.devLookUpEditYear.Visible = False
        '
        'GridFindControl1
        '
        Me.GridFindControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridFindControl1.GridView = Me.GridView1
        Me.GridFindControl1.LayoutView = Nothing
        Me.GridFindControl1.Location = New System.Drawing.Point(19, 506)
        Me.GridFindControl1.Margin = New System.Windows.Forms.Padding(4)
        Me.GridFindControl1.Name = "GridFindControl1"
        Me.GridFindControl1.RowCountPluralLabel = "measures"
        Me.GridFindControl1.RowCountSingleLabel = "measure"
        Me.GridFindControl1.Size = New System.Drawing.Size(746, 33)
        Me.GridFindControl1.TabIndex = 34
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
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumnPerformanceID, Me.GridColumnMeasureType, Me.GridColumnMeasureSubtype, Me.GridColumnMeasureTypeID, Me.GridColumnMeasureTypeSortValue, Me.GridColumnMeasureSubtypeID, Me.GridColumnMeasureSubtypeSortValue, Me.GridColumnMU1ThresholdType, Me.GridColumnMU2ThresholdType, Me.GridColumnNQF, Me.GridColumnMeasure, Me.GridColumnDataEntryType, Me.GridColumnGoal, Me.GridColumnPracticeAverage, Me.GridColumnSparklineData})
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
        Me.GridView1.OptionsPrint.PrintHeader = False
        Me.GridView1.OptionsPrint.PrintHorzLines = False
        Me.GridView1.OptionsPrint.PrintVertLines = False
        Me.GridView1.OptionsView.ColumnAutoWidth = False
        Me.GridView1.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView1.OptionsView.EnableAppearanceOddRow = True
        Me.GridView1.OptionsView.HeaderFilterButtonShowMode = DevExpress.XtraEditors.Controls.FilterButtonShowMode.Button
        Me.GridView1.OptionsView.RowAutoHeight = True
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsView.ShowIndicator = False
        Me.GridView1.OptionsView.ShowPreviewRowLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsView.ShowVerticalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsView.ShowViewCaption = True
        Me.GridView1.PaintStyleName = "Skin"
        Me.GridView1.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowForFocusedRow
        Me.GridView1.ViewCaption = "#### Performance (#### to ####)"
        '
        'GridColumnPerformanceID
        '
        Me.GridColumnPerformanceID.Caption = "PerformanceID"
        Me.GridColumnPerformanceID.FieldName = "PerformanceID"
        Me.GridColumnPerformanceID.Name = "GridColumnPerformanceID"
        Me.GridColumnPerformanceID.OptionsFilter.AllowFilter = False
        Me.GridColumnPerformanceID.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'GridColumnMeasureType
        '
        Me.GridColumnMeasureType.Caption = "MeasureType"
        Me.GridColumnMeasureType.FieldName = "MeasureType"
        Me.GridColumnMeasureType.Name = "GridColumnMeasureType"
        Me.GridColumnMeasureType.OptionsFilter.AllowFilter = False
        Me.GridColumnMeasureType.Visible = True
        Me.GridColumnMeasureType.VisibleIndex = 0
        '
        'GridColumnMeasureSubtype
        '
        Me.GridColumnMeasureSubtype.Caption = "MeasureSubtype"
        Me.GridColumnMeasureSubtype.FieldName = "MeasureSubtype"
        Me.GridColumnMeasureSubtype.Name = "GridColumnMeasureSubtype"
        Me.GridColumnMeasureSubtype.OptionsFilter.AllowFilter = False
        Me.GridColumnMeasureSubtype.Visible = True
        Me.GridColumnMeasureSubtype.VisibleIndex = 1
        Me.GridColumnMeasureSubtype.Width = 67
        '
        'GridColumnMeasureTypeID
        '
        Me.GridColumnMeasureTypeID.Caption = "MeasureTypeID"
        Me.GridColumnMeasureTypeID.FieldName = "MeasureTypeID"
        Me.GridColumnMeasureTypeID.Name = "GridColumnMeasureTypeID"
        Me.GridColumnMeasureTypeID.OptionsFilter.AllowFilter = False
        '
        'GridColumnMeasureTypeSortValue
        '
        Me.GridColumnMeasureTypeSortValue.Caption = "MeasureTypeSortValue"
        Me.GridColumnMeasureTypeSortValue.FieldName = "MeasureTypeSortValue"
        Me.GridColumnMeasureTypeSortValue.Name = "GridColumnMeasureTypeSortValue"
        Me.GridColumnMeasureTypeSortValue.OptionsFilter.AllowFilter = False
        '
        'GridColumnMeasureSubtypeID
        '
        Me.GridColumnMeasureSubtypeID.Caption = "MeasureSubtypeID"
        Me.GridColumnMeasureSubtypeID.FieldName = "MeasureSubtypeID"
        Me.GridColumnMeasureSubtypeID.Name = "GridColumnMeasureSubtypeID"
        Me.GridColumnMeasureSubtypeID.OptionsFilter.AllowFilter = False
        '
        'GridColumnMeasureSubtypeSortValue
        '
        Me.GridColumnMeasureSubtypeSortValue.Caption = "MeasureSubtypeSortValue"
        Me.GridColumnMeasureSubtypeSortValue.FieldName = "MeasureSubtypeSortValue"
        Me.GridColumnMeasureSubtypeSortValue.Name = "GridColumnMeasureSubtypeSortValue"
        Me.GridColumnMeasureSubtypeSortValue.OptionsFilter.AllowFilter = False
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
        Me.GridColumnMeasure.Caption = "Measure"
        Me.GridColumnMeasure.ColumnEdit = Me.RepositoryItemMemoEditMeasure
        Me.GridColumnMeasure.FieldName = "Measure"
        Me.GridColumnMeasure.Name = "GridColumnMeasure"
        Me.GridColumnMeasure.OptionsFilter.AllowFilter = False
        Me.GridColumnMeasure.Tag = "AUTO_READONLYCOLUMN"
        Me.GridColumnMeasure.Visible = True
        Me.GridColumnMeasure.VisibleIndex = 3
        Me.GridColumnMeasure.Width = 377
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
        Me.GridColumnDataEntryType.OptionsColumn.AllowEdit = False
        Me.GridColumnDataEntryType.OptionsColumn.AllowFocus = False
        Me.GridColumnDataEntryType.OptionsColumn.ReadOnly = True
        Me.GridColumnDataEntryType.OptionsFilter.AllowFilter = False
        Me.GridColumnDataEntryType.Visible = True
        Me.GridColumnDataEntryType.VisibleIndex = 4
        Me.GridColumnDataEntryType.Width = 71
        '
        'GridColumnGoal
        '
        Me.GridColumnGoal.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumnGoal.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GridColumnGoal.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumnGoal.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumnGoal.Caption = "Annual Goal"
        Me.GridColumnGoal.ColumnEdit = Me.RepositoryItemButtonEditGoal
        Me.GridColumnGoal.DisplayFormat.FormatString = "###"
        Me.GridColumnGoal.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumnGoal.FieldName = "Goal"
        Me.GridColumnGoal.Name = "GridColumnGoal"
        Me.GridColumnGoal.OptionsColumn.AllowEdit = False
        Me.GridColumnGoal.OptionsColumn.AllowFocus = False
        Me.GridColumnGoal.OptionsColumn.AllowMove = False
        Me.GridColumnGoal.OptionsColumn.ReadOnly = True
        Me.GridColumnGoal.OptionsFilter.AllowFilter = False
        Me.GridColumnGoal.Tag = "AUTO_READONLYCOLUMN"
        Me.GridColumnGoal.Visible = True
        Me.GridColumnGoal.VisibleIndex = 5
        Me.GridColumnGoal.Width = 60
        '
        'RepositoryItemButtonEditGoal
        '
        Me.RepositoryItemButtonEditGoal.AutoHeight = False
        Me.RepositoryItemButtonEditGoal.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "Provider Data", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, My.Resources.Resources.personglyph, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, "Enter provider performance data.", Nothing, Nothing, True), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "Chart", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, My.Resources.Resources.graphglyph2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject2, "Chart your goals over time.", Nothing, Nothing, True)})
        Me.RepositoryItemButtonEditGoal.MaxLength = 3
        Me.RepositoryItemButtonEditGoal.Name = "RepositoryItemButtonEditGoal"
        '
        'GridColumnPracticeAverage
        '
        Me.GridColumnPracticeAverage.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumnPracticeAverage.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GridColumnPracticeAverage.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumnPracticeAverage.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumnPracticeAverage.Caption = "Practice Average"
        Me.GridColumnPracticeAverage.DisplayFormat.FormatString = "###"
        Me.GridColumnPracticeAverage.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumnPracticeAverage.FieldName = "PracticeAverage"
        Me.GridColumnPracticeAverage.Name = "GridColumnPracticeAverage"
        Me.GridColumnPracticeAverage.OptionsFilter.AllowFilter = False
        Me.GridColumnPracticeAverage.Visible = True
        Me.GridColumnPracticeAverage.VisibleIndex = 6
        Me.GridColumnPracticeAverage.Width = 121
        '
        'GridColumnSparklineData
        '
        Me.GridColumnSparklineData.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumnSparklineData.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GridColumnSparklineData.Caption = "Performance Trend"
        Me.GridColumnSparklineData.ColumnEdit = Me.RepositoryItemSparklineData
        Me.GridColumnSparklineData.FieldName = "SparklineData"
        Me.GridColumnSparklineData.Name = "GridColumnSparklineData"
        Me.GridColumnSparklineData.OptionsColumn.AllowEdit = False
        Me.GridColumnSparklineData.OptionsColumn.AllowFocus = False
        Me.GridColumnSparklineData.OptionsColumn.ReadOnly = True
        Me.GridColumnSparklineData.OptionsFilter.AllowFilter = False
        Me.GridColumnSparklineData.UnboundType = DevExpress.Data.UnboundColumnType.[Object]
        Me.GridColumnSparklineData.Visible = True
        Me.GridColumnSparklineData.VisibleIndex = 7
        Me.GridColumnSparklineData.Width = 387
        '
        'RepositoryItemSparklineData
        '
        Me.RepositoryItemSparklineData.Name = "RepositoryItemSparklineData"
        Me.RepositoryItemSparklineData.Padding = New System.Windows.Forms.Padding(2)
        Me.RepositoryItemSparklineData.View = AreaSparklineView1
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
        Me.devGrid.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemMemoEditMeasure, Me.RepositoryItemCheckEditDataEntry, Me.RepositoryItemCheckEditReadOnly, Me.RepositoryItemButtonEditGoal, Me.RepositoryItemLookUpEditGoal, Me.RepositoryItemLookUpEditYesNo, Me.RepositoryItemSparklineData, Me.RepositoryItemHyperLinkEditGoal})
        Me.devGrid.ShowOnlyPredefinedDetails = True
        Me.devGrid.Size = New System.Drawing.Size(746, 336)
        Me.devGrid.TabIndex = 32
        Me.devGrid.Tag = "AUTO_GRID"
        Me.devGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'RepositoryItemCheckEditDataEntry
        '
        Me.RepositoryItemCheckEditDataEntry.AutoHeight = False
        Me.RepositoryItemCheckEditDataEntry.Caption = "Check"
        Me.RepositoryItemCheckEditDataEntry.Name = "RepositoryItemCheckEditDataEntry"
        Me.RepositoryItemCheckEditDataEntry.NullStyle = DevExpress.XtraEditors.Controls.StyleIndeterminate.Unchecked
        Me.RepositoryItemCheckEditDataEntry.NullText = "False"
        Me.RepositoryItemCheckEditDataEntry.ValueGrayed = "False"
        '
        'RepositoryItemCheckEditReadOnly
        '
        Me.RepositoryItemCheckEditReadOnly.AutoHeight = False
        Me.RepositoryItemCheckEditReadOnly.Caption = "Check"
        Me.RepositoryItemCheckEditReadOnly.Name = "RepositoryItemCheckEditReadOnly"
        Me.RepositoryItemCheckEditReadOnly.NullStyle = DevExpress.XtraEditors.Controls.StyleIndeterminate.Unchecked
        Me.RepositoryItemCheckEditReadOnly.ReadOnly = True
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
        'RepositoryItemHyperLinkEditGoal
        '
        Me.RepositoryItemHyperLinkEditGoal.Appearance.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Underline)
        Me.RepositoryItemHyperLinkEditGoal.Appearance.Options.UseFont = True
        Me.RepositoryItemHyperLinkEditGoal.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Underline)
        Me.RepositoryItemHyperLinkEditGoal.AppearanceFocused.Options.UseFont = True
        Me.RepositoryItemHyperLinkEditGoal.AutoHeight = False
        Me.RepositoryItemHyperLinkEditGoal.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.RepositoryItemHyperLinkEditGoal.EditFormat.FormatString = "###"
        Me.RepositoryItemHyperLinkEditGoal.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.RepositoryItemHyperLinkEditGoal.Name = "RepositoryItemHyperLinkEditGoal"
        Me.RepositoryItemHyperLinkEditGoal.SingleClick = True
        '
        'devLabelYear
        '
        Me.devLabelYear.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.devLabelYear.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.devLabelYear.Location = New System.Drawing.Point(19, 139)
        Me.devLabelYear.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devLabelYear.Name = "devLabelYear"
        Me.devLabelYear.Size = New System.Drawing.Size(31, 21)
        Me.devLabelYear.TabIndex = 33
        Me.devLabelYear.Text = "Year"
        Me.devLabelYear.Visible = False
        '
        'lblHelpLink
        '
        Me.lblHelpLink.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblHelpLink.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Underline)
        Me.lblHelpLink.Appearance.Image = My.Resources.Resources.infoIcon
        Me.lblHelpLink.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblHelpLink.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.lblHelpLink.Location = New System.Drawing.Point(708, 136)
        Me.lblHelpLink.Margin = New System.Windows.Forms.Padding(0)
        Me.lblHelpLink.MaximumSize = New System.Drawing.Size(350, 46)
        Me.lblHelpLink.Name = "lblHelpLink"
        Me.lblHelpLink.Size = New System.Drawing.Size(57, 24)
        Me.lblHelpLink.TabIndex = 31
        Me.lblHelpLink.Tag = "AUTO_STEPHELP"
        Me.lblHelpLink.Text = "&Help"
        '
        'CiDatePicker1
        '
        Me.CiDatePicker1.Location = New System.Drawing.Point(9, 139)
        Me.CiDatePicker1.Name = "CiDatePicker1"
        Me.CiDatePicker1.Size = New System.Drawing.Size(179, 270)
        Me.CiDatePicker1.TabIndex = 36
        '
        'devLabelPageTitle
        '
        Me.devLabelPageTitle.Appearance.Font = New System.Drawing.Font("Segoe UI", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.devLabelPageTitle.Appearance.ForeColor = System.Drawing.Color.LightSlateGray
        Me.devLabelPageTitle.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.devLabelPageTitle.LineLocation = DevExpress.XtraEditors.LineLocation.Bottom
        Me.devLabelPageTitle.Location = New System.Drawing.Point(19, 18)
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
        Me.lblInstruction.Location = New System.Drawing.Point(19, 54)
        Me.lblInstruction.MinimumSize = New System.Drawing.Size(600, 37)
        Me.lblInstruction.Name = "lblInstruction"
        Me.lblInstruction.Size = New System.Drawing.Size(733, 37)
        Me.lblInstruction.TabIndex = 41
        Me.lblInstruction.Tag = "AUTO_STEPINSTRUCTION"
        Me.lblInstruction.Text = "<Step instruction text read from db>"
        '
        'devHyperLinkTrackingPeriod
        '
        Me.devHyperLinkTrackingPeriod.EditValue = "Tracking Period"
        Me.devHyperLinkTrackingPeriod.Location = New System.Drawing.Point(315, 140)
        Me.devHyperLinkTrackingPeriod.Name = "devHyperLinkTrackingPeriod"
        Me.devHyperLinkTrackingPeriod.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.devHyperLinkTrackingPeriod.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Underline)
        Me.devHyperLinkTrackingPeriod.Properties.Appearance.Options.UseBackColor = True
        Me.devHyperLinkTrackingPeriod.Properties.Appearance.Options.UseFont = True
        Me.devHyperLinkTrackingPeriod.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.devHyperLinkTrackingPeriod.Size = New System.Drawing.Size(121, 26)
        Me.devHyperLinkTrackingPeriod.TabIndex = 43
        '
        'GridColumnMU1ThresholdType
        '
        Me.GridColumnMU1ThresholdType.Caption = "MU1ThresholdType"
        Me.GridColumnMU1ThresholdType.FieldName = "MU1ThresholdType"
        Me.GridColumnMU1ThresholdType.Name = "GridColumnMU1ThresholdType"
        '
        'GridColumnMU2ThresholdType
        '
        Me.GridColumnMU2ThresholdType.Caption = "MU2ThresholdType"
        Me.GridColumnMU2ThresholdType.FieldName = "MU2ThresholdType"
        Me.GridColumnMU2ThresholdType.Name = "GridColumnMU2ThresholdType"
        '
        'ContinuousImprovementStepTrackPerformanceEntry
        '
        Me.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Appearance.Options.UseBackColor = True
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "ContinuousImprovementStepTrackPerformanceEntry"
        Me.Size = New System.Drawing.Size(782, 554)
        Me.ScrollableControl.ResumeLayout(False)
        Me.ScrollableControl.PerformLayout()
        CType(Me.PrintingSystem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrintableComponentLink.ImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devLookUpEditYear.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemMemoEditMeasure, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemButtonEditGoal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemSparklineData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEditDataEntry, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEditReadOnly, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEditGoal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEditYesNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemHyperLinkEditGoal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devHyperLinkTrackingPeriod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PrintingSystem As DevExpress.XtraPrinting.PrintingSystem
    Friend WithEvents PrintableComponentLink As DevExpress.XtraPrinting.PrintableComponentLink
    Friend WithEvents ToolTipController1 As DevExpress.Utils.ToolTipController
    Friend WithEvents devLookUpEditYear As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents GridFindControl1 As GridFindControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumnPerformanceID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnMeasureType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnMeasureSubtype As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnMeasureTypeID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnMeasureTypeSortValue As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnMeasureSubtypeID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnMeasureSubtypeSortValue As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnNQF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnMeasure As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemMemoEditMeasure As DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
    Friend WithEvents RepositoryItemCheckEditDataEntry As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents GridColumnGoal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemButtonEditGoal As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents RepositoryItemCheckEditReadOnly As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents devGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents RepositoryItemLookUpEditGoal As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents RepositoryItemLookUpEditYesNo As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents devLabelYear As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblHelpLink As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GridColumnDataEntryType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnPracticeAverage As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnSparklineData As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemSparklineData As DevExpress.XtraEditors.Repository.RepositoryItemSparklineEdit
    Friend WithEvents CiDatePicker1 As CIDatePicker
    Friend WithEvents RepositoryItemHyperLinkEditGoal As DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit
    Friend WithEvents devLabelPageTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblInstruction As DevExpress.XtraEditors.LabelControl
    Friend WithEvents devHyperLinkTrackingPeriod As DevExpress.XtraEditors.HyperLinkEdit
    Friend WithEvents GridColumnMU1ThresholdType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnMU2ThresholdType As DevExpress.XtraGrid.Columns.GridColumn
End Class
