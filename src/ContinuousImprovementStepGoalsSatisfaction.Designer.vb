<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ContinuousImprovementStepGoalsSatisfaction
    Inherits ToolStepControl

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
        Dim StyleFormatCondition1 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Me.lblInstruction = New DevExpress.XtraEditors.LabelControl()
        Me.devGrid = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gridColumnID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gridColumnType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnSortValue = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gridColumnMeasure = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemMemoMeasure = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit()
        Me.gridColumnPractice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gridColumnAverage = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnGap = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnGoal = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gridColumnSelected = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEditSelect = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.GridColumnMeasureType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnHelp = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemHyperLinkEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit()
        Me.RepositoryItemHyperLinkEditHelp = New DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit()
        Me.RepositoryItemCheckEditYesNo = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.RepositoryItemLookUpEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.RepositoryItemMemoEditQuestion = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit()
        Me.RepositoryItemMemoother = New DevExpress.XtraEditors.Repository.RepositoryItemMemoExEdit()
        Me.lblHelpLink = New DevExpress.XtraEditors.LabelControl()
        Me.GridFindControl1 = New GridFindControl()
        Me.GridColumnMeasureSubTypeDescription = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnMeasureSubTypeSortValue = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ScrollableControl.SuspendLayout()
        CType(Me.devGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMemoMeasure, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEditSelect, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemHyperLinkEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemHyperLinkEditHelp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEditYesNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMemoEditQuestion, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMemoother, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ScrollableControl
        '
        Me.ScrollableControl.Appearance.BackColor = System.Drawing.Color.DarkGray
        Me.ScrollableControl.Appearance.Options.UseBackColor = True
        Me.ScrollableControl.Controls.Add(Me.GridFindControl1)
        Me.ScrollableControl.Controls.Add(Me.lblHelpLink)
        Me.ScrollableControl.Controls.Add(Me.devGrid)
        Me.ScrollableControl.Controls.Add(Me.lblInstruction)
        Me.ScrollableControl.FireScrollEventOnMouseWheel = True
        Me.ScrollableControl.Size = New System.Drawing.Size(782, 554)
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
        Me.lblInstruction.Location = New System.Drawing.Point(19, 41)
        Me.lblInstruction.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblInstruction.Name = "lblInstruction"
        Me.lblInstruction.Size = New System.Drawing.Size(754, 21)
        Me.lblInstruction.TabIndex = 122
        Me.lblInstruction.Tag = "AUTO_STEPINSTRUCTION"
        Me.lblInstruction.Text = "<Step instruction text read from db>"
        '
        'devGrid
        '
        Me.devGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.devGrid.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devGrid.Location = New System.Drawing.Point(19, 140)
        Me.devGrid.LookAndFeel.SkinName = "Office 2013"
        Me.devGrid.LookAndFeel.UseDefaultLookAndFeel = False
        Me.devGrid.MainView = Me.GridView1
        Me.devGrid.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devGrid.Name = "devGrid"
        Me.devGrid.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemHyperLinkEditHelp, Me.RepositoryItemCheckEditYesNo, Me.RepositoryItemLookUpEdit1, Me.RepositoryItemTextEdit1, Me.RepositoryItemCheckEditSelect, Me.RepositoryItemMemoEditQuestion, Me.RepositoryItemHyperLinkEdit1, Me.RepositoryItemMemoother, Me.RepositoryItemMemoMeasure})
        Me.devGrid.Size = New System.Drawing.Size(746, 365)
        Me.devGrid.TabIndex = 135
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
        Me.GridView1.AppearancePrint.HeaderPanel.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.GridView1.AppearancePrint.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridView1.ColumnPanelRowHeight = 45
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gridColumnID, Me.GridColumnMeasureSubTypeDescription, Me.GridColumnMeasureSubTypeSortValue, Me.gridColumnType, Me.GridColumnSortValue, Me.gridColumnMeasure, Me.gridColumnPractice, Me.gridColumnAverage, Me.GridColumnGap, Me.GridColumnGoal, Me.gridColumnSelected, Me.GridColumnMeasureType, Me.GridColumnHelp})
        StyleFormatCondition1.Appearance.ForeColor = System.Drawing.Color.Red
        StyleFormatCondition1.Appearance.Options.UseForeColor = True
        StyleFormatCondition1.Condition = DevExpress.XtraGrid.FormatConditionEnum.Less
        StyleFormatCondition1.Value1 = "0"
        Me.GridView1.FormatConditions.AddRange(New DevExpress.XtraGrid.StyleFormatCondition() {StyleFormatCondition1})
        Me.GridView1.GridControl = Me.devGrid
        Me.GridView1.GroupRowHeight = 30
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.False
        Me.GridView1.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.False
        Me.GridView1.OptionsBehavior.AllowFixedGroups = DevExpress.Utils.DefaultBoolean.False
        Me.GridView1.OptionsBehavior.AutoExpandAllGroups = True
        Me.GridView1.OptionsCustomization.AllowGroup = False
        Me.GridView1.OptionsCustomization.AllowSort = False
        Me.GridView1.OptionsFilter.AllowFilterEditor = False
        Me.GridView1.OptionsMenu.EnableColumnMenu = False
        Me.GridView1.OptionsPrint.PrintHeader = False
        Me.GridView1.OptionsPrint.PrintHorzLines = False
        Me.GridView1.OptionsPrint.PrintVertLines = False
        Me.GridView1.OptionsPrint.UsePrintStyles = False
        Me.GridView1.OptionsView.RowAutoHeight = True
        Me.GridView1.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.OptionsView.ShowIndicator = False
        Me.GridView1.OptionsView.ShowVerticalLines = DevExpress.Utils.DefaultBoolean.False
        Me.GridView1.PaintStyleName = "Skin"
        Me.GridView1.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumnSortValue, DevExpress.Data.ColumnSortOrder.Ascending)})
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
        'GridColumnSortValue
        '
        Me.GridColumnSortValue.Caption = "Sort Value"
        Me.GridColumnSortValue.FieldName = "SortValue"
        Me.GridColumnSortValue.Name = "GridColumnSortValue"
        Me.GridColumnSortValue.SortMode = DevExpress.XtraGrid.ColumnSortMode.Value
        '
        'gridColumnMeasure
        '
        Me.gridColumnMeasure.AppearanceCell.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gridColumnMeasure.AppearanceCell.Options.UseBackColor = True
        Me.gridColumnMeasure.AppearanceCell.Options.UseTextOptions = True
        Me.gridColumnMeasure.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.gridColumnMeasure.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.gridColumnMeasure.AppearanceHeader.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gridColumnMeasure.AppearanceHeader.Options.UseBackColor = True
        Me.gridColumnMeasure.AppearanceHeader.Options.UseTextOptions = True
        Me.gridColumnMeasure.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.gridColumnMeasure.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.None
        Me.gridColumnMeasure.AppearanceHeader.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.gridColumnMeasure.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.gridColumnMeasure.Caption = "Goals and Objectives"
        Me.gridColumnMeasure.ColumnEdit = Me.RepositoryItemMemoMeasure
        Me.gridColumnMeasure.FieldName = "Measure"
        Me.gridColumnMeasure.Name = "gridColumnMeasure"
        Me.gridColumnMeasure.OptionsColumn.AllowEdit = False
        Me.gridColumnMeasure.OptionsColumn.AllowFocus = False
        Me.gridColumnMeasure.OptionsColumn.AllowMove = False
        Me.gridColumnMeasure.OptionsColumn.ReadOnly = True
        Me.gridColumnMeasure.OptionsColumn.TabStop = False
        Me.gridColumnMeasure.OptionsFilter.AllowAutoFilter = False
        Me.gridColumnMeasure.OptionsFilter.AllowFilter = False
        Me.gridColumnMeasure.Visible = True
        Me.gridColumnMeasure.VisibleIndex = 1
        Me.gridColumnMeasure.Width = 267
        '
        'RepositoryItemMemoMeasure
        '
        Me.RepositoryItemMemoMeasure.Name = "RepositoryItemMemoMeasure"
        '
        'gridColumnPractice
        '
        Me.gridColumnPractice.AppearanceCell.BackColor = System.Drawing.Color.White
        Me.gridColumnPractice.AppearanceCell.Options.UseBackColor = True
        Me.gridColumnPractice.AppearanceCell.Options.UseTextOptions = True
        Me.gridColumnPractice.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.gridColumnPractice.AppearanceHeader.BackColor = System.Drawing.Color.White
        Me.gridColumnPractice.AppearanceHeader.Options.UseBackColor = True
        Me.gridColumnPractice.AppearanceHeader.Options.UseTextOptions = True
        Me.gridColumnPractice.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.gridColumnPractice.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.None
        Me.gridColumnPractice.AppearanceHeader.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.gridColumnPractice.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.gridColumnPractice.Caption = "Your Practice To Date"
        Me.gridColumnPractice.DisplayFormat.FormatString = "{0:d}%"
        Me.gridColumnPractice.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gridColumnPractice.FieldName = "Practice"
        Me.gridColumnPractice.Name = "gridColumnPractice"
        Me.gridColumnPractice.OptionsColumn.AllowMove = False
        Me.gridColumnPractice.OptionsFilter.AllowAutoFilter = False
        Me.gridColumnPractice.OptionsFilter.AllowFilter = False
        Me.gridColumnPractice.Visible = True
        Me.gridColumnPractice.VisibleIndex = 2
        Me.gridColumnPractice.Width = 86
        '
        'gridColumnAverage
        '
        Me.gridColumnAverage.AppearanceCell.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gridColumnAverage.AppearanceCell.Options.UseBackColor = True
        Me.gridColumnAverage.AppearanceCell.Options.UseTextOptions = True
        Me.gridColumnAverage.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.gridColumnAverage.AppearanceHeader.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gridColumnAverage.AppearanceHeader.Options.UseBackColor = True
        Me.gridColumnAverage.AppearanceHeader.Options.UseTextOptions = True
        Me.gridColumnAverage.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.gridColumnAverage.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.None
        Me.gridColumnAverage.AppearanceHeader.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.gridColumnAverage.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.gridColumnAverage.Caption = "Average from Studies"
        Me.gridColumnAverage.DisplayFormat.FormatString = "{0:d}%"
        Me.gridColumnAverage.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gridColumnAverage.FieldName = "Average"
        Me.gridColumnAverage.Name = "gridColumnAverage"
        Me.gridColumnAverage.OptionsColumn.AllowEdit = False
        Me.gridColumnAverage.OptionsColumn.AllowFocus = False
        Me.gridColumnAverage.OptionsColumn.AllowMove = False
        Me.gridColumnAverage.OptionsColumn.ReadOnly = True
        Me.gridColumnAverage.OptionsColumn.TabStop = False
        Me.gridColumnAverage.OptionsFilter.AllowFilter = False
        Me.gridColumnAverage.Visible = True
        Me.gridColumnAverage.VisibleIndex = 3
        Me.gridColumnAverage.Width = 87
        '
        'GridColumnGap
        '
        Me.GridColumnGap.AppearanceCell.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GridColumnGap.AppearanceCell.Options.UseBackColor = True
        Me.GridColumnGap.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumnGap.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumnGap.AppearanceHeader.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GridColumnGap.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridColumnGap.Caption = "Gap"
        Me.GridColumnGap.DisplayFormat.FormatString = "{0:d}%"
        Me.GridColumnGap.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumnGap.FieldName = "GridColumnGap"
        Me.GridColumnGap.Name = "GridColumnGap"
        Me.GridColumnGap.OptionsColumn.AllowEdit = False
        Me.GridColumnGap.OptionsColumn.AllowFocus = False
        Me.GridColumnGap.OptionsColumn.TabStop = False
        Me.GridColumnGap.OptionsFilter.AllowFilter = False
        Me.GridColumnGap.UnboundExpression = "[Practice] - [Average]"
        Me.GridColumnGap.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        Me.GridColumnGap.Visible = True
        Me.GridColumnGap.VisibleIndex = 4
        '
        'GridColumnGoal
        '
        Me.GridColumnGoal.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumnGoal.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.GridColumnGoal.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumnGoal.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumnGoal.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.None
        Me.GridColumnGoal.AppearanceHeader.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GridColumnGoal.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridColumnGoal.Caption = "Your Future Practice Goal"
        Me.GridColumnGoal.DisplayFormat.FormatString = "{0:d}%"
        Me.GridColumnGoal.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumnGoal.FieldName = "Goal"
        Me.GridColumnGoal.Name = "GridColumnGoal"
        Me.GridColumnGoal.OptionsFilter.AllowFilter = False
        Me.GridColumnGoal.Visible = True
        Me.GridColumnGoal.VisibleIndex = 5
        Me.GridColumnGoal.Width = 96
        '
        'gridColumnSelected
        '
        Me.gridColumnSelected.AppearanceCell.Options.UseTextOptions = True
        Me.gridColumnSelected.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.gridColumnSelected.AppearanceHeader.Options.UseTextOptions = True
        Me.gridColumnSelected.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.gridColumnSelected.AppearanceHeader.TextOptions.Trimming = DevExpress.Utils.Trimming.None
        Me.gridColumnSelected.AppearanceHeader.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.gridColumnSelected.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.gridColumnSelected.Caption = "Select"
        Me.gridColumnSelected.ColumnEdit = Me.RepositoryItemCheckEditSelect
        Me.gridColumnSelected.FieldName = "Selected"
        Me.gridColumnSelected.Name = "gridColumnSelected"
        Me.gridColumnSelected.OptionsFilter.AllowFilter = False
        Me.gridColumnSelected.Visible = True
        Me.gridColumnSelected.VisibleIndex = 6
        Me.gridColumnSelected.Width = 57
        '
        'RepositoryItemCheckEditSelect
        '
        Me.RepositoryItemCheckEditSelect.AutoHeight = False
        Me.RepositoryItemCheckEditSelect.Name = "RepositoryItemCheckEditSelect"
        '
        'GridColumnMeasureType
        '
        Me.GridColumnMeasureType.AppearanceCell.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GridColumnMeasureType.AppearanceCell.Options.UseBackColor = True
        Me.GridColumnMeasureType.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumnMeasureType.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.GridColumnMeasureType.AppearanceHeader.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GridColumnMeasureType.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridColumnMeasureType.Caption = "Source"
        Me.GridColumnMeasureType.FieldName = "MType"
        Me.GridColumnMeasureType.Name = "GridColumnMeasureType"
        Me.GridColumnMeasureType.OptionsColumn.AllowEdit = False
        Me.GridColumnMeasureType.OptionsColumn.AllowFocus = False
        Me.GridColumnMeasureType.OptionsColumn.AllowMove = False
        Me.GridColumnMeasureType.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
        Me.GridColumnMeasureType.OptionsFilter.AllowFilter = False
        Me.GridColumnMeasureType.Visible = True
        Me.GridColumnMeasureType.VisibleIndex = 7
        '
        'GridColumnHelp
        '
        Me.GridColumnHelp.AppearanceCell.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GridColumnHelp.AppearanceCell.Options.UseBackColor = True
        Me.GridColumnHelp.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumnHelp.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.GridColumnHelp.AppearanceHeader.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.GridColumnHelp.Caption = "Help"
        Me.GridColumnHelp.ColumnEdit = Me.RepositoryItemHyperLinkEdit1
        Me.GridColumnHelp.FieldName = "Help"
        Me.GridColumnHelp.Name = "GridColumnHelp"
        Me.GridColumnHelp.Width = 81
        '
        'RepositoryItemHyperLinkEdit1
        '
        Me.RepositoryItemHyperLinkEdit1.AutoHeight = False
        Me.RepositoryItemHyperLinkEdit1.Name = "RepositoryItemHyperLinkEdit1"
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
        'RepositoryItemMemoEditQuestion
        '
        Me.RepositoryItemMemoEditQuestion.Name = "RepositoryItemMemoEditQuestion"
        Me.RepositoryItemMemoEditQuestion.ReadOnly = True
        Me.RepositoryItemMemoEditQuestion.ScrollBars = System.Windows.Forms.ScrollBars.None
        '
        'RepositoryItemMemoother
        '
        Me.RepositoryItemMemoother.AutoHeight = False
        Me.RepositoryItemMemoother.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemMemoother.Name = "RepositoryItemMemoother"
        '
        'lblHelpLink
        '
        Me.lblHelpLink.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblHelpLink.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Underline)
        Me.lblHelpLink.Appearance.Image = Global.RendaVia.My.Resources.Resources.infoIcon
        Me.lblHelpLink.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblHelpLink.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.lblHelpLink.Location = New System.Drawing.Point(708, 108)
        Me.lblHelpLink.Margin = New System.Windows.Forms.Padding(0)
        Me.lblHelpLink.MaximumSize = New System.Drawing.Size(350, 46)
        Me.lblHelpLink.Name = "lblHelpLink"
        Me.lblHelpLink.Size = New System.Drawing.Size(57, 24)
        Me.lblHelpLink.TabIndex = 136
        Me.lblHelpLink.Tag = "AUTO_STEPHELP"
        Me.lblHelpLink.Text = "&Help"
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
        Me.GridFindControl1.TabIndex = 137
        Me.GridFindControl1.TabStop = False
        Me.GridFindControl1.Tag = "AUTO_GRIDFIND"
        '
        'GridColumnMeasureSubTypeDescription
        '
        Me.GridColumnMeasureSubTypeDescription.Caption = "GridColumnMeasureSubTypeDescription"
        Me.GridColumnMeasureSubTypeDescription.FieldName = "MeasureSubTypeDescription"
        Me.GridColumnMeasureSubTypeDescription.Name = "GridColumnMeasureSubTypeDescription"
        Me.GridColumnMeasureSubTypeDescription.Visible = True
        Me.GridColumnMeasureSubTypeDescription.VisibleIndex = 0
        '
        'GridColumnMeasureSubTypeSortValue
        '
        Me.GridColumnMeasureSubTypeSortValue.Caption = "MeasureSubTypeSortValue"
        Me.GridColumnMeasureSubTypeSortValue.FieldName = "MeasureSubTypeSortValue"
        Me.GridColumnMeasureSubTypeSortValue.Name = "GridColumnMeasureSubTypeSortValue"
        '
        'ContinuousImprovementStepGoalsSatisfaction
        '
        Me.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Appearance.Options.UseBackColor = True
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "ContinuousImprovementStepGoalsSatisfaction"
        Me.Size = New System.Drawing.Size(782, 554)
        Me.ScrollableControl.ResumeLayout(False)
        Me.ScrollableControl.PerformLayout()
        CType(Me.devGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemMemoMeasure, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEditSelect, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemHyperLinkEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemHyperLinkEditHelp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEditYesNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemMemoEditQuestion, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemMemoother, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblInstruction As DevExpress.XtraEditors.LabelControl
    Friend WithEvents devGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gridColumnID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gridColumnType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnSortValue As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gridColumnMeasure As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemMemoEditQuestion As DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
    Friend WithEvents gridColumnPractice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gridColumnAverage As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnGap As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnGoal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gridColumnSelected As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCheckEditSelect As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents GridColumnHelp As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemHyperLinkEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit
    Friend WithEvents RepositoryItemHyperLinkEditHelp As DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit
    Friend WithEvents RepositoryItemCheckEditYesNo As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents RepositoryItemLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents GridColumnMeasureType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lblHelpLink As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GridFindControl1 As RendaVia.GridFindControl
    Friend WithEvents RepositoryItemMemoother As DevExpress.XtraEditors.Repository.RepositoryItemMemoExEdit
    Friend WithEvents RepositoryItemMemoMeasure As DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
    Friend WithEvents GridColumnMeasureSubTypeDescription As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnMeasureSubTypeSortValue As DevExpress.XtraGrid.Columns.GridColumn
End Class
