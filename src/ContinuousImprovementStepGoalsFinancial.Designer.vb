<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ContinuousImprovementStepGoalsFinancial
    Inherits ToolStepControl

    'Form overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ContinuousImprovementStepGoalsFinancial))
        Dim StyleFormatCondition1 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Me.gridColumnGap = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gridColumnMeasure = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemMemoMeasure = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit()
        Me.RepositoryItemMemoEditQuestion = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit()
        Me.devGrid = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gridColumnID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnMeasureSubTypeDescription = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnMeasureSubTypeSortValue = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gridColumnType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnLookupCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnHasPopup = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnUnitOfMeasure = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gridColumnPractice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gridColumnAverage = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnGoal = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gridColumnSelected = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEditSelect = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.GridColumnSource = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnHelp = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemHyperLinkEditHelp = New DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit()
        Me.RepositoryItemLookUpEditUnitOfMeasure = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.lblInstruction = New DevExpress.XtraEditors.LabelControl()
        Me.PrintingSystem = New DevExpress.XtraPrinting.PrintingSystem(Me.components)
        Me.PrintableComponentLink = New DevExpress.XtraPrinting.PrintableComponentLink(Me.components)
        Me.GridFindControl1 = New GridFindControl()
        Me.lblHelpLink = New DevExpress.XtraEditors.LabelControl()
        Me.ScrollableControl.SuspendLayout()
        CType(Me.RepositoryItemMemoMeasure, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMemoEditQuestion, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEditSelect, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemHyperLinkEditHelp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEditUnitOfMeasure, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrintingSystem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrintableComponentLink.ImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ScrollableControl
        '
        Me.ScrollableControl.Appearance.BackColor = System.Drawing.Color.DarkGray
        Me.ScrollableControl.Appearance.Options.UseBackColor = True
        Me.ScrollableControl.Controls.Add(Me.lblHelpLink)
        Me.ScrollableControl.Controls.Add(Me.GridFindControl1)
        Me.ScrollableControl.Controls.Add(Me.devGrid)
        Me.ScrollableControl.Controls.Add(Me.lblInstruction)
        Me.ScrollableControl.FireScrollEventOnMouseWheel = True
        Me.ScrollableControl.Size = New System.Drawing.Size(782, 554)
        '
        'gridColumnGap
        '
        Me.gridColumnGap.AppearanceCell.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gridColumnGap.AppearanceCell.Options.UseBackColor = True
        Me.gridColumnGap.AppearanceCell.Options.UseTextOptions = True
        Me.gridColumnGap.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.gridColumnGap.AppearanceHeader.BackColor = System.Drawing.Color.White
        Me.gridColumnGap.AppearanceHeader.Options.UseBackColor = True
        Me.gridColumnGap.AppearanceHeader.Options.UseTextOptions = True
        Me.gridColumnGap.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.gridColumnGap.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.None
        Me.gridColumnGap.AppearanceHeader.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.gridColumnGap.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.gridColumnGap.Caption = "Gap"
        Me.gridColumnGap.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gridColumnGap.FieldName = "Gap"
        Me.gridColumnGap.Name = "gridColumnGap"
        Me.gridColumnGap.OptionsColumn.AllowEdit = False
        Me.gridColumnGap.OptionsColumn.AllowFocus = False
        Me.gridColumnGap.OptionsColumn.AllowMove = False
        Me.gridColumnGap.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.gridColumnGap.OptionsColumn.ReadOnly = True
        Me.gridColumnGap.OptionsColumn.TabStop = False
        Me.gridColumnGap.Tag = "AUTO_READONLYCOLUMN"
        Me.gridColumnGap.UnboundExpression = "[Practice]   - [Average]"
        Me.gridColumnGap.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        Me.gridColumnGap.Visible = True
        Me.gridColumnGap.VisibleIndex = 4
        Me.gridColumnGap.Width = 76
        '
        'gridColumnMeasure
        '
        Me.gridColumnMeasure.AppearanceCell.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gridColumnMeasure.AppearanceCell.Options.UseBackColor = True
        Me.gridColumnMeasure.AppearanceCell.Options.UseTextOptions = True
        Me.gridColumnMeasure.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.gridColumnMeasure.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.gridColumnMeasure.AppearanceHeader.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gridColumnMeasure.AppearanceHeader.Options.UseBackColor = True
        Me.gridColumnMeasure.AppearanceHeader.Options.UseTextOptions = True
        Me.gridColumnMeasure.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.gridColumnMeasure.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.None
        Me.gridColumnMeasure.AppearanceHeader.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.gridColumnMeasure.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.gridColumnMeasure.Caption = "Goals and Objectives"
        Me.gridColumnMeasure.ColumnEdit = Me.RepositoryItemMemoMeasure
        Me.gridColumnMeasure.FieldName = "Measure"
        Me.gridColumnMeasure.Name = "gridColumnMeasure"
        Me.gridColumnMeasure.OptionsColumn.AllowEdit = False
        Me.gridColumnMeasure.OptionsColumn.AllowFocus = False
        Me.gridColumnMeasure.OptionsColumn.AllowMove = False
        Me.gridColumnMeasure.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.gridColumnMeasure.OptionsColumn.ReadOnly = True
        Me.gridColumnMeasure.OptionsColumn.TabStop = False
        Me.gridColumnMeasure.OptionsFilter.AllowAutoFilter = False
        Me.gridColumnMeasure.OptionsFilter.AllowFilter = False
        Me.gridColumnMeasure.Tag = "AUTO_READONLYCOLUMN"
        Me.gridColumnMeasure.Visible = True
        Me.gridColumnMeasure.VisibleIndex = 1
        Me.gridColumnMeasure.Width = 248
        '
        'RepositoryItemMemoMeasure
        '
        Me.RepositoryItemMemoMeasure.Name = "RepositoryItemMemoMeasure"
        '
        'RepositoryItemMemoEditQuestion
        '
        Me.RepositoryItemMemoEditQuestion.Name = "RepositoryItemMemoEditQuestion"
        Me.RepositoryItemMemoEditQuestion.ReadOnly = True
        Me.RepositoryItemMemoEditQuestion.ScrollBars = System.Windows.Forms.ScrollBars.None
        '
        'devGrid
        '
        Me.devGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.devGrid.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devGrid.Location = New System.Drawing.Point(19, 140)
        Me.devGrid.LookAndFeel.SkinName = "Office 2013"
        Me.devGrid.LookAndFeel.UseDefaultLookAndFeel = False
        Me.devGrid.MainView = Me.GridView1
        Me.devGrid.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devGrid.Name = "devGrid"
        Me.devGrid.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckEditSelect, Me.RepositoryItemMemoEditQuestion, Me.RepositoryItemLookUpEditUnitOfMeasure, Me.RepositoryItemHyperLinkEditHelp, Me.RepositoryItemMemoMeasure})
        Me.devGrid.Size = New System.Drawing.Size(746, 365)
        Me.devGrid.TabIndex = 121
        Me.devGrid.Tag = "AUTO_GRID"
        Me.devGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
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
        Me.GridView1.AppearancePrint.HeaderPanel.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GridView1.AppearancePrint.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridView1.ColumnPanelRowHeight = 55
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gridColumnID, Me.GridColumnMeasureSubTypeDescription, Me.GridColumnMeasureSubTypeSortValue, Me.gridColumnType, Me.GridColumnLookupCode, Me.GridColumnHasPopup, Me.gridColumnMeasure, Me.GridColumnUnitOfMeasure, Me.gridColumnPractice, Me.gridColumnAverage, Me.gridColumnGap, Me.GridColumnGoal, Me.gridColumnSelected, Me.GridColumnSource, Me.GridColumnHelp})
        StyleFormatCondition1.Appearance.ForeColor = System.Drawing.Color.Red
        StyleFormatCondition1.Appearance.Options.UseForeColor = True
        StyleFormatCondition1.Column = Me.gridColumnGap
        StyleFormatCondition1.Condition = DevExpress.XtraGrid.FormatConditionEnum.Less
        StyleFormatCondition1.Value1 = "0"
        Me.GridView1.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition1})
        Me.GridView1.GridControl = Me.devGrid
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView1.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView1.OptionsBehavior.AllowFixedGroups = DevExpress.Utils.DefaultBoolean.[True]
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
        Me.GridView1.OptionsView.ShowVerticalLines = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView1.PaintStyleName = "Skin"
        '
        'gridColumnID
        '
        Me.gridColumnID.Caption = "ID"
        Me.gridColumnID.FieldName = "ID"
        Me.gridColumnID.Name = "gridColumnID"
        Me.gridColumnID.OptionsColumn.AllowEdit = False
        Me.gridColumnID.OptionsColumn.AllowFocus = False
        '
        'GridColumnMeasureSubTypeDescription
        '
        Me.GridColumnMeasureSubTypeDescription.Caption = "Measure Sub Type"
        Me.GridColumnMeasureSubTypeDescription.FieldName = "MeasureSubTypeDescription"
        Me.GridColumnMeasureSubTypeDescription.Name = "GridColumnMeasureSubTypeDescription"
        Me.GridColumnMeasureSubTypeDescription.Visible = True
        Me.GridColumnMeasureSubTypeDescription.VisibleIndex = 0
        '
        'GridColumnMeasureSubTypeSortValue
        '
        Me.GridColumnMeasureSubTypeSortValue.Caption = "Measure Subtype Sort Value"
        Me.GridColumnMeasureSubTypeSortValue.FieldName = "MeasureSubTypeSortValue"
        Me.GridColumnMeasureSubTypeSortValue.Name = "GridColumnMeasureSubTypeSortValue"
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
        'GridColumnUnitOfMeasure
        '
        Me.GridColumnUnitOfMeasure.AppearanceCell.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GridColumnUnitOfMeasure.AppearanceCell.Options.UseBackColor = True
        Me.GridColumnUnitOfMeasure.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumnUnitOfMeasure.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumnUnitOfMeasure.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.None
        Me.GridColumnUnitOfMeasure.AppearanceHeader.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.GridColumnUnitOfMeasure.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridColumnUnitOfMeasure.Caption = "Unit of Measure"
        Me.GridColumnUnitOfMeasure.FieldName = "UnitOfMeasure"
        Me.GridColumnUnitOfMeasure.MaxWidth = 64
        Me.GridColumnUnitOfMeasure.Name = "GridColumnUnitOfMeasure"
        Me.GridColumnUnitOfMeasure.OptionsColumn.AllowEdit = False
        Me.GridColumnUnitOfMeasure.OptionsColumn.AllowFocus = False
        Me.GridColumnUnitOfMeasure.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridColumnUnitOfMeasure.OptionsColumn.ReadOnly = True
        Me.GridColumnUnitOfMeasure.Width = 64
        '
        'gridColumnPractice
        '
        Me.gridColumnPractice.AppearanceCell.BackColor = System.Drawing.Color.White
        Me.gridColumnPractice.AppearanceCell.Options.UseBackColor = True
        Me.gridColumnPractice.AppearanceCell.Options.UseTextOptions = True
        Me.gridColumnPractice.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.gridColumnPractice.AppearanceHeader.BackColor = System.Drawing.Color.White
        Me.gridColumnPractice.AppearanceHeader.Options.UseBackColor = True
        Me.gridColumnPractice.AppearanceHeader.Options.UseTextOptions = True
        Me.gridColumnPractice.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.gridColumnPractice.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.None
        Me.gridColumnPractice.AppearanceHeader.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.gridColumnPractice.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.gridColumnPractice.Caption = "Your Practice To Date"
        Me.gridColumnPractice.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gridColumnPractice.FieldName = "Practice"
        Me.gridColumnPractice.Name = "gridColumnPractice"
        Me.gridColumnPractice.OptionsColumn.AllowMove = False
        Me.gridColumnPractice.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.gridColumnPractice.OptionsFilter.AllowAutoFilter = False
        Me.gridColumnPractice.OptionsFilter.AllowFilter = False
        Me.gridColumnPractice.Visible = True
        Me.gridColumnPractice.VisibleIndex = 2
        Me.gridColumnPractice.Width = 85
        '
        'gridColumnAverage
        '
        Me.gridColumnAverage.AppearanceCell.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gridColumnAverage.AppearanceCell.Options.UseBackColor = True
        Me.gridColumnAverage.AppearanceCell.Options.UseTextOptions = True
        Me.gridColumnAverage.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.gridColumnAverage.AppearanceHeader.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gridColumnAverage.AppearanceHeader.Options.UseBackColor = True
        Me.gridColumnAverage.AppearanceHeader.Options.UseTextOptions = True
        Me.gridColumnAverage.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.gridColumnAverage.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.None
        Me.gridColumnAverage.AppearanceHeader.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.gridColumnAverage.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.gridColumnAverage.Caption = "Average from Studies"
        Me.gridColumnAverage.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gridColumnAverage.FieldName = "Average"
        Me.gridColumnAverage.Name = "gridColumnAverage"
        Me.gridColumnAverage.OptionsColumn.AllowEdit = False
        Me.gridColumnAverage.OptionsColumn.AllowFocus = False
        Me.gridColumnAverage.OptionsColumn.AllowMove = False
        Me.gridColumnAverage.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.gridColumnAverage.OptionsColumn.ReadOnly = True
        Me.gridColumnAverage.OptionsColumn.TabStop = False
        Me.gridColumnAverage.Tag = "AUTO_READONLYCOLUMN"
        Me.gridColumnAverage.Visible = True
        Me.gridColumnAverage.VisibleIndex = 3
        Me.gridColumnAverage.Width = 86
        '
        'GridColumnGoal
        '
        Me.GridColumnGoal.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumnGoal.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GridColumnGoal.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumnGoal.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumnGoal.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.None
        Me.GridColumnGoal.AppearanceHeader.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.GridColumnGoal.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridColumnGoal.Caption = "Your Future Practice Goal"
        Me.GridColumnGoal.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumnGoal.FieldName = "Goal"
        Me.GridColumnGoal.Name = "GridColumnGoal"
        Me.GridColumnGoal.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridColumnGoal.Visible = True
        Me.GridColumnGoal.VisibleIndex = 5
        Me.GridColumnGoal.Width = 86
        '
        'gridColumnSelected
        '
        Me.gridColumnSelected.AppearanceCell.Options.UseTextOptions = True
        Me.gridColumnSelected.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.gridColumnSelected.AppearanceHeader.Options.UseTextOptions = True
        Me.gridColumnSelected.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gridColumnSelected.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.None
        Me.gridColumnSelected.AppearanceHeader.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.gridColumnSelected.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.gridColumnSelected.Caption = "Select"
        Me.gridColumnSelected.ColumnEdit = Me.RepositoryItemCheckEditSelect
        Me.gridColumnSelected.FieldName = "Selected"
        Me.gridColumnSelected.Name = "gridColumnSelected"
        Me.gridColumnSelected.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.gridColumnSelected.Visible = True
        Me.gridColumnSelected.VisibleIndex = 6
        Me.gridColumnSelected.Width = 70
        '
        'RepositoryItemCheckEditSelect
        '
        Me.RepositoryItemCheckEditSelect.AutoHeight = False
        Me.RepositoryItemCheckEditSelect.Name = "RepositoryItemCheckEditSelect"
        '
        'GridColumnSource
        '
        Me.GridColumnSource.AppearanceCell.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GridColumnSource.AppearanceCell.Options.UseBackColor = True
        Me.GridColumnSource.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumnSource.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.GridColumnSource.AppearanceHeader.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.GridColumnSource.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridColumnSource.Caption = "Source"
        Me.GridColumnSource.FieldName = "MType"
        Me.GridColumnSource.Name = "GridColumnSource"
        Me.GridColumnSource.OptionsColumn.AllowEdit = False
        Me.GridColumnSource.OptionsColumn.AllowFocus = False
        Me.GridColumnSource.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridColumnSource.OptionsColumn.AllowMove = False
        Me.GridColumnSource.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridColumnSource.Tag = "AUTO_READONLYCOLUMN"
        Me.GridColumnSource.Visible = True
        Me.GridColumnSource.VisibleIndex = 7
        '
        'GridColumnHelp
        '
        Me.GridColumnHelp.AppearanceCell.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GridColumnHelp.AppearanceCell.Options.UseBackColor = True
        Me.GridColumnHelp.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumnHelp.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumnHelp.AppearanceHeader.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.GridColumnHelp.Caption = "Help"
        Me.GridColumnHelp.ColumnEdit = Me.RepositoryItemHyperLinkEditHelp
        Me.GridColumnHelp.FieldName = "Help"
        Me.GridColumnHelp.Name = "GridColumnHelp"
        Me.GridColumnHelp.OptionsColumn.AllowEdit = False
        Me.GridColumnHelp.OptionsColumn.AllowFocus = False
        Me.GridColumnHelp.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridColumnHelp.OptionsColumn.AllowMove = False
        Me.GridColumnHelp.OptionsColumn.AllowShowHide = False
        Me.GridColumnHelp.OptionsColumn.AllowSize = False
        Me.GridColumnHelp.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridColumnHelp.OptionsColumn.ReadOnly = True
        Me.GridColumnHelp.OptionsFilter.AllowAutoFilter = False
        Me.GridColumnHelp.OptionsFilter.AllowFilter = False
        Me.GridColumnHelp.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        Me.GridColumnHelp.Width = 37
        '
        'RepositoryItemHyperLinkEditHelp
        '
        Me.RepositoryItemHyperLinkEditHelp.AutoHeight = False
        Me.RepositoryItemHyperLinkEditHelp.Name = "RepositoryItemHyperLinkEditHelp"
        '
        'RepositoryItemLookUpEditUnitOfMeasure
        '
        Me.RepositoryItemLookUpEditUnitOfMeasure.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEditUnitOfMeasure.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("UnitOfMeasure", "Unit")})
        Me.RepositoryItemLookUpEditUnitOfMeasure.DisplayMember = "UnitOfMeasure"
        Me.RepositoryItemLookUpEditUnitOfMeasure.DropDownRows = 1
        Me.RepositoryItemLookUpEditUnitOfMeasure.Name = "RepositoryItemLookUpEditUnitOfMeasure"
        Me.RepositoryItemLookUpEditUnitOfMeasure.PopupFormMinSize = New System.Drawing.Size(30, 0)
        Me.RepositoryItemLookUpEditUnitOfMeasure.PopupWidth = 30
        Me.RepositoryItemLookUpEditUnitOfMeasure.ShowFooter = False
        Me.RepositoryItemLookUpEditUnitOfMeasure.ShowHeader = False
        Me.RepositoryItemLookUpEditUnitOfMeasure.ShowPopupShadow = False
        Me.RepositoryItemLookUpEditUnitOfMeasure.ValueMember = "UnitOfMeasure"
        '
        'lblInstruction
        '
        Me.lblInstruction.AllowHtmlString = True
        Me.lblInstruction.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblInstruction.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInstruction.Appearance.ForeColor = System.Drawing.Color.Black
        Me.lblInstruction.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.lblInstruction.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblInstruction.Location = New System.Drawing.Point(19, 41)
        Me.lblInstruction.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblInstruction.Name = "lblInstruction"
        Me.lblInstruction.Size = New System.Drawing.Size(754, 21)
        Me.lblInstruction.TabIndex = 120
        Me.lblInstruction.Tag = "AUTO_STEPINSTRUCTION"
        Me.lblInstruction.Text = "<Step instruction text read from db>"
        '
        'PrintingSystem
        '
        Me.PrintingSystem.Links.AddRange(New Object() {Me.PrintableComponentLink})
        '
        'PrintableComponentLink
        '
        Me.PrintableComponentLink.Component = Me.devGrid
        Me.PrintableComponentLink.ImageCollection.ImageStream = CType(resources.GetObject("PrintableComponentLink.ImageCollection.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.PrintableComponentLink.Owner = Nothing
        Me.PrintableComponentLink.PrintingSystem = Me.PrintingSystem
        Me.PrintableComponentLink.PrintingSystemBase = Me.PrintingSystem
        '
        'GridFindControl1
        '
        Me.GridFindControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridFindControl1.GridView = Me.GridView1
        Me.GridFindControl1.Location = New System.Drawing.Point(19, 504)
        Me.GridFindControl1.Margin = New System.Windows.Forms.Padding(4)
        Me.GridFindControl1.Name = "GridFindControl1"
        Me.GridFindControl1.Size = New System.Drawing.Size(746, 33)
        Me.GridFindControl1.TabIndex = 122
        Me.GridFindControl1.TabStop = False
        Me.GridFindControl1.Tag = "AUTO_GRIDFIND"
        '
        'lblHelpLink
        '
        Me.lblHelpLink.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblHelpLink.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Underline)
        Me.lblHelpLink.Appearance.Image = My.Resources.Resources.infoIcon
        Me.lblHelpLink.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblHelpLink.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.lblHelpLink.Location = New System.Drawing.Point(708, 108)
        Me.lblHelpLink.Margin = New System.Windows.Forms.Padding(0)
        Me.lblHelpLink.MaximumSize = New System.Drawing.Size(350, 46)
        Me.lblHelpLink.Name = "lblHelpLink"
        Me.lblHelpLink.Size = New System.Drawing.Size(57, 24)
        Me.lblHelpLink.TabIndex = 123
        Me.lblHelpLink.Tag = "AUTO_STEPHELP"
        Me.lblHelpLink.Text = "&Help"
        '
        'Appearance
        '
        Me.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Appearance.Options.UseBackColor = True
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "ContinuousImprovementStepGoalsFinancial"
        Me.Size = New System.Drawing.Size(782, 554)
        Me.ScrollableControl.ResumeLayout(False)
        Me.ScrollableControl.PerformLayout()
        CType(Me.RepositoryItemMemoMeasure, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemMemoEditQuestion, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEditSelect, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemHyperLinkEditHelp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEditUnitOfMeasure, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrintingSystem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrintableComponentLink.ImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents devGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gridColumnID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gridColumnSelected As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCheckEditSelect As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents gridColumnMeasure As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gridColumnAverage As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gridColumnPractice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gridColumnGap As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gridColumnType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lblInstruction As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GridColumnGoal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnHelp As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemMemoEditQuestion As DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
    Friend WithEvents PrintingSystem As DevExpress.XtraPrinting.PrintingSystem
    Friend WithEvents PrintableComponentLink As DevExpress.XtraPrinting.PrintableComponentLink
    Friend WithEvents GridColumnLookupCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnHasPopup As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnUnitOfMeasure As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemLookUpEditUnitOfMeasure As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents RepositoryItemHyperLinkEditHelp As DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit
    Friend WithEvents GridColumnSource As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridFindControl1 As GridFindControl
    Friend WithEvents lblHelpLink As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RepositoryItemMemoMeasure As DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
    Friend WithEvents GridColumnMeasureSubTypeDescription As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnMeasureSubTypeSortValue As DevExpress.XtraGrid.Columns.GridColumn
End Class
