<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ContinuousImprovementStepMUMenuSet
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
        Me.lblInstruction = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.devRadioMUStage = New DevExpress.XtraEditors.RadioGroup()
        Me.devGrid = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ExclusionAvailable = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnStage = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.MeasureType = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnConditionCategory = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ExclusionSelected = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEditExclusionSelected = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.GridColumnNQF = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnMUNumber = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.MUNumber = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Measure = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Threshold = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Practice = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnSpacer = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.HelpURL = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemHyperLinkEditHelp = New DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit()
        Me.RepositoryItemSpinEditValue = New DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit()
        Me.RepositoryItemLookUpEditYesNo = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.devLinkHelpMeasure = New DevExpress.XtraEditors.HyperLinkEdit()
        Me.GridFindControl1 = New RendaVia.GridFindControl()
        Me.lblHelpLink = New DevExpress.XtraEditors.LabelControl()
        Me.RepositoryItemMemoMeasure = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit()
        Me.ScrollableControl.SuspendLayout()
        CType(Me.devRadioMUStage.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEditExclusionSelected, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemHyperLinkEditHelp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemSpinEditValue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEditYesNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devLinkHelpMeasure.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMemoMeasure, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ScrollableControl
        '
        Me.ScrollableControl.Appearance.BackColor = System.Drawing.Color.DarkGray
        Me.ScrollableControl.Appearance.Options.UseBackColor = True
        Me.ScrollableControl.Controls.Add(Me.lblHelpLink)
        Me.ScrollableControl.Controls.Add(Me.GridFindControl1)
        Me.ScrollableControl.Controls.Add(Me.devLinkHelpMeasure)
        Me.ScrollableControl.Controls.Add(Me.devGrid)
        Me.ScrollableControl.Controls.Add(Me.LabelControl1)
        Me.ScrollableControl.Controls.Add(Me.devRadioMUStage)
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
        Me.lblInstruction.TabIndex = 118
        Me.lblInstruction.Tag = "AUTO_STEPINSTRUCTION"
        Me.lblInstruction.Text = "<Step instruction text read from db>"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(19, 115)
        Me.LabelControl1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(29, 16)
        Me.LabelControl1.TabIndex = 135
        Me.LabelControl1.Text = "Filter"
        '
        'devRadioMUStage
        '
        Me.devRadioMUStage.Location = New System.Drawing.Point(54, 110)
        Me.devRadioMUStage.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devRadioMUStage.Name = "devRadioMUStage"
        Me.devRadioMUStage.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.devRadioMUStage.Properties.Appearance.Options.UseBackColor = True
        Me.devRadioMUStage.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.devRadioMUStage.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(1, Short), "MU Stage 1"), New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(2, Short), "MU Stage 2")})
        Me.devRadioMUStage.Size = New System.Drawing.Size(205, 26)
        Me.devRadioMUStage.TabIndex = 134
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
        Me.devGrid.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemHyperLinkEditHelp, Me.RepositoryItemCheckEditExclusionSelected, Me.RepositoryItemSpinEditValue, Me.RepositoryItemLookUpEditYesNo, Me.RepositoryItemMemoMeasure})
        Me.devGrid.Size = New System.Drawing.Size(746, 365)
        Me.devGrid.TabIndex = 136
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
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ID, Me.ExclusionAvailable, Me.GridColumnStage, Me.MeasureType, Me.GridColumnConditionCategory, Me.ExclusionSelected, Me.GridColumnNQF, Me.GridColumnMUNumber, Me.MUNumber, Me.Measure, Me.Threshold, Me.Practice, Me.GridColumnSpacer, Me.HelpURL})
        Me.GridView1.GridControl = Me.devGrid
        Me.GridView1.GroupRowHeight = 30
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
        Me.GridView1.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.[Default]
        Me.GridView1.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumnMUNumber, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.MUNumber, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'ID
        '
        Me.ID.Caption = "ID"
        Me.ID.FieldName = "ID"
        Me.ID.Name = "ID"
        Me.ID.OptionsColumn.AllowEdit = False
        Me.ID.OptionsColumn.AllowFocus = False
        '
        'ExclusionAvailable
        '
        Me.ExclusionAvailable.Caption = "ExclusionAvailable"
        Me.ExclusionAvailable.FieldName = "ExclusionAvailable"
        Me.ExclusionAvailable.Name = "ExclusionAvailable"
        '
        'GridColumnStage
        '
        Me.GridColumnStage.Caption = "Stage"
        Me.GridColumnStage.FieldName = "Stage"
        Me.GridColumnStage.Name = "GridColumnStage"
        '
        'MeasureType
        '
        Me.MeasureType.Caption = "MeasureType"
        Me.MeasureType.FieldName = "MeasureType"
        Me.MeasureType.Name = "MeasureType"
        '
        'GridColumnConditionCategory
        '
        Me.GridColumnConditionCategory.Caption = "ConditionCategory"
        Me.GridColumnConditionCategory.FieldName = "ConditionCategory"
        Me.GridColumnConditionCategory.Name = "GridColumnConditionCategory"
        '
        'ExclusionSelected
        '
        Me.ExclusionSelected.AppearanceHeader.BackColor = System.Drawing.Color.White
        Me.ExclusionSelected.AppearanceHeader.Options.UseBackColor = True
        Me.ExclusionSelected.AppearanceHeader.Options.UseTextOptions = True
        Me.ExclusionSelected.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ExclusionSelected.AppearanceHeader.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.ExclusionSelected.Caption = "Exclusion"
        Me.ExclusionSelected.ColumnEdit = Me.RepositoryItemCheckEditExclusionSelected
        Me.ExclusionSelected.FieldName = "ExclusionSelected"
        Me.ExclusionSelected.Name = "ExclusionSelected"
        Me.ExclusionSelected.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.ExclusionSelected.OptionsFilter.AllowAutoFilter = False
        Me.ExclusionSelected.OptionsFilter.AllowFilter = False
        Me.ExclusionSelected.Width = 72
        '
        'RepositoryItemCheckEditExclusionSelected
        '
        Me.RepositoryItemCheckEditExclusionSelected.Name = "RepositoryItemCheckEditExclusionSelected"
        '
        'GridColumnNQF
        '
        Me.GridColumnNQF.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumnNQF.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumnNQF.AppearanceHeader.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GridColumnNQF.Caption = "NQF"
        Me.GridColumnNQF.FieldName = "NQF"
        Me.GridColumnNQF.Name = "GridColumnNQF"
        Me.GridColumnNQF.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridColumnNQF.Width = 68
        '
        'GridColumnMUNumber
        '
        Me.GridColumnMUNumber.Caption = "MU #"
        Me.GridColumnMUNumber.Name = "GridColumnMUNumber"
        Me.GridColumnMUNumber.OptionsColumn.AllowEdit = False
        Me.GridColumnMUNumber.OptionsColumn.AllowFocus = False
        Me.GridColumnMUNumber.OptionsColumn.ReadOnly = True
        Me.GridColumnMUNumber.SortMode = DevExpress.XtraGrid.ColumnSortMode.Value
        '
        'MUNumber
        '
        Me.MUNumber.AppearanceCell.BackColor = System.Drawing.Color.WhiteSmoke
        Me.MUNumber.AppearanceCell.Options.UseBackColor = True
        Me.MUNumber.AppearanceHeader.Options.UseTextOptions = True
        Me.MUNumber.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.MUNumber.Caption = "Menu MU #"
        Me.MUNumber.FieldName = "MUNumber"
        Me.MUNumber.Name = "MUNumber"
        Me.MUNumber.OptionsColumn.AllowEdit = False
        Me.MUNumber.OptionsColumn.AllowFocus = False
        Me.MUNumber.Tag = "AUTO_READONLYCOLUMN"
        Me.MUNumber.Visible = True
        Me.MUNumber.VisibleIndex = 0
        Me.MUNumber.Width = 77
        '
        'Measure
        '
        Me.Measure.AppearanceCell.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Measure.AppearanceCell.Options.UseBackColor = True
        Me.Measure.AppearanceHeader.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Measure.AppearanceHeader.Options.UseBackColor = True
        Me.Measure.AppearanceHeader.Options.UseTextOptions = True
        Me.Measure.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.Measure.AppearanceHeader.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.Measure.Caption = "Measure"
        Me.Measure.ColumnEdit = Me.RepositoryItemMemoMeasure
        Me.Measure.FieldName = "Measure"
        Me.Measure.Name = "Measure"
        Me.Measure.OptionsColumn.AllowEdit = False
        Me.Measure.OptionsColumn.AllowFocus = False
        Me.Measure.OptionsColumn.AllowMove = False
        Me.Measure.OptionsColumn.ReadOnly = True
        Me.Measure.OptionsColumn.TabStop = False
        Me.Measure.OptionsFilter.AllowAutoFilter = False
        Me.Measure.OptionsFilter.AllowFilter = False
        Me.Measure.Tag = "AUTO_READONLYCOLUMN"
        Me.Measure.Visible = True
        Me.Measure.VisibleIndex = 1
        Me.Measure.Width = 278
        '
        'Threshold
        '
        Me.Threshold.AppearanceCell.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Threshold.AppearanceCell.Options.UseBackColor = True
        Me.Threshold.AppearanceCell.Options.UseTextOptions = True
        Me.Threshold.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Threshold.AppearanceHeader.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Threshold.AppearanceHeader.Options.UseBackColor = True
        Me.Threshold.AppearanceHeader.Options.UseTextOptions = True
        Me.Threshold.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Threshold.AppearanceHeader.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.Threshold.Caption = "CMS Threshold"
        Me.Threshold.FieldName = "Threshold"
        Me.Threshold.Name = "Threshold"
        Me.Threshold.OptionsColumn.AllowEdit = False
        Me.Threshold.OptionsColumn.AllowFocus = False
        Me.Threshold.OptionsColumn.AllowMove = False
        Me.Threshold.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.Threshold.OptionsColumn.ReadOnly = True
        Me.Threshold.OptionsColumn.TabStop = False
        Me.Threshold.OptionsFilter.AllowAutoFilter = False
        Me.Threshold.OptionsFilter.AllowFilter = False
        Me.Threshold.Tag = "AUTO_READONLYCOLUMN"
        Me.Threshold.Visible = True
        Me.Threshold.VisibleIndex = 2
        Me.Threshold.Width = 95
        '
        'Practice
        '
        Me.Practice.AppearanceCell.BackColor = System.Drawing.Color.White
        Me.Practice.AppearanceCell.Options.UseBackColor = True
        Me.Practice.AppearanceHeader.BackColor = System.Drawing.Color.White
        Me.Practice.AppearanceHeader.Options.UseBackColor = True
        Me.Practice.AppearanceHeader.Options.UseTextOptions = True
        Me.Practice.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.Practice.AppearanceHeader.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.Practice.Caption = "Practice"
        Me.Practice.FieldName = "Practice"
        Me.Practice.Name = "Practice"
        Me.Practice.OptionsColumn.AllowMove = False
        Me.Practice.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.Practice.OptionsFilter.AllowAutoFilter = False
        Me.Practice.OptionsFilter.AllowFilter = False
        Me.Practice.Visible = True
        Me.Practice.VisibleIndex = 3
        Me.Practice.Width = 58
        '
        'GridColumnSpacer
        '
        Me.GridColumnSpacer.Caption = " "
        Me.GridColumnSpacer.Name = "GridColumnSpacer"
        Me.GridColumnSpacer.Tag = "AUTO_READONLYCOLUMN"
        Me.GridColumnSpacer.Visible = True
        Me.GridColumnSpacer.VisibleIndex = 4
        '
        'HelpURL
        '
        Me.HelpURL.AppearanceCell.BackColor = System.Drawing.Color.WhiteSmoke
        Me.HelpURL.AppearanceCell.Options.UseBackColor = True
        Me.HelpURL.AppearanceCell.Options.UseTextOptions = True
        Me.HelpURL.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.HelpURL.AppearanceHeader.BackColor = System.Drawing.Color.WhiteSmoke
        Me.HelpURL.AppearanceHeader.Options.UseBackColor = True
        Me.HelpURL.AppearanceHeader.Options.UseTextOptions = True
        Me.HelpURL.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.HelpURL.AppearanceHeader.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.HelpURL.Caption = "Help"
        Me.HelpURL.ColumnEdit = Me.RepositoryItemHyperLinkEditHelp
        Me.HelpURL.FieldName = "HelpURL"
        Me.HelpURL.Name = "HelpURL"
        Me.HelpURL.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.HelpURL.OptionsFilter.AllowAutoFilter = False
        Me.HelpURL.OptionsFilter.AllowFilter = False
        Me.HelpURL.Width = 64
        '
        'RepositoryItemHyperLinkEditHelp
        '
        Me.RepositoryItemHyperLinkEditHelp.AllowHtmlDraw = DevExpress.Utils.DefaultBoolean.[False]
        Me.RepositoryItemHyperLinkEditHelp.Caption = "Help"
        Me.RepositoryItemHyperLinkEditHelp.LookAndFeel.SkinName = "Office 2013"
        Me.RepositoryItemHyperLinkEditHelp.Name = "RepositoryItemHyperLinkEditHelp"
        Me.RepositoryItemHyperLinkEditHelp.SingleClick = True
        '
        'RepositoryItemSpinEditValue
        '
        Me.RepositoryItemSpinEditValue.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RepositoryItemSpinEditValue.IsFloatValue = False
        Me.RepositoryItemSpinEditValue.LookAndFeel.SkinName = "Office 2013"
        Me.RepositoryItemSpinEditValue.Mask.EditMask = "N00"
        Me.RepositoryItemSpinEditValue.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.RepositoryItemSpinEditValue.Name = "RepositoryItemSpinEditValue"
        '
        'RepositoryItemLookUpEditYesNo
        '
        Me.RepositoryItemLookUpEditYesNo.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.RepositoryItemLookUpEditYesNo.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Display", 8, "Display"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Value", "Value", 8, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default])})
        Me.RepositoryItemLookUpEditYesNo.DisplayMember = "Display"
        Me.RepositoryItemLookUpEditYesNo.LookAndFeel.SkinName = "Office 2013"
        Me.RepositoryItemLookUpEditYesNo.Name = "RepositoryItemLookUpEditYesNo"
        Me.RepositoryItemLookUpEditYesNo.NullText = "Null"
        Me.RepositoryItemLookUpEditYesNo.PopupFormMinSize = New System.Drawing.Size(15, 25)
        Me.RepositoryItemLookUpEditYesNo.PopupResizeMode = DevExpress.XtraEditors.Controls.ResizeMode.LiveResize
        Me.RepositoryItemLookUpEditYesNo.PopupSizeable = False
        Me.RepositoryItemLookUpEditYesNo.PopupWidth = 15
        Me.RepositoryItemLookUpEditYesNo.ShowFooter = False
        Me.RepositoryItemLookUpEditYesNo.ShowHeader = False
        Me.RepositoryItemLookUpEditYesNo.ValueMember = "Value"
        '
        'devLinkHelpMeasure
        '
        Me.devLinkHelpMeasure.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.devLinkHelpMeasure.EditValue = "Help on these Measures"
        Me.devLinkHelpMeasure.Location = New System.Drawing.Point(263, 111)
        Me.devLinkHelpMeasure.Name = "devLinkHelpMeasure"
        Me.devLinkHelpMeasure.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.devLinkHelpMeasure.Properties.Appearance.Options.UseBackColor = True
        Me.devLinkHelpMeasure.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.devLinkHelpMeasure.Size = New System.Drawing.Size(144, 20)
        Me.devLinkHelpMeasure.TabIndex = 137
        Me.devLinkHelpMeasure.Visible = False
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
        Me.GridFindControl1.TabIndex = 138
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
        Me.lblHelpLink.TabIndex = 139
        Me.lblHelpLink.Tag = "AUTO_STEPHELP"
        Me.lblHelpLink.Text = "&Help"
        '
        'RepositoryItemMemoMeasure
        '
        Me.RepositoryItemMemoMeasure.Name = "RepositoryItemMemoMeasure"
        '
        'ContinuousImprovementStepMUMenuSet
        '
        Me.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Appearance.Options.UseBackColor = True
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "ContinuousImprovementStepMUMenuSet"
        Me.Size = New System.Drawing.Size(782, 554)
        Me.ScrollableControl.ResumeLayout(False)
        Me.ScrollableControl.PerformLayout()
        CType(Me.devRadioMUStage.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEditExclusionSelected, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemHyperLinkEditHelp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemSpinEditValue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEditYesNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devLinkHelpMeasure.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemMemoMeasure, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblInstruction As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents devRadioMUStage As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents devGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ExclusionAvailable As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnStage As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents MeasureType As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnConditionCategory As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ExclusionSelected As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCheckEditExclusionSelected As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents GridColumnNQF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Measure As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Threshold As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Practice As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents HelpURL As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemHyperLinkEditHelp As DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit
    Friend WithEvents RepositoryItemSpinEditValue As DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit
    Friend WithEvents RepositoryItemLookUpEditYesNo As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents GridColumnMUNumber As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents MUNumber As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents devLinkHelpMeasure As DevExpress.XtraEditors.HyperLinkEdit
    Friend WithEvents GridFindControl1 As RendaVia.GridFindControl
    Friend WithEvents GridColumnSpacer As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lblHelpLink As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RepositoryItemMemoMeasure As DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit

End Class
