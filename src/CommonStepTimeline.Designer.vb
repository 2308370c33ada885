<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CommonStepTimeline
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
        Me.devLabelPageTitle = New DevExpress.XtraEditors.LabelControl()
        Me.lblInstruction = New DevExpress.XtraEditors.LabelControl()
        Me.lblHelpLink = New DevExpress.XtraEditors.LabelControl()
        Me.devGrid = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.gridcolumnTimelineID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gridColumnSort = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gridColumnGroup = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnSpacer = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gridColumnTask = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnPlannedStartDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemDateEditStart = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.gridColumnPlannedEndDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemDateEditEnd = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.gridColumnPlannedDuration = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnActualStartDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemDateEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.gridColumnActualEndDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemDateEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.gridcolumnActualDuration = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridFindControl1 = New RendaVia.GridFindControl()
        Me.ScrollableControl.SuspendLayout()
        CType(Me.devGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEditStart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEditStart.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEditEnd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEditEnd.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit1.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemDateEdit2.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ScrollableControl
        '
        Me.ScrollableControl.Appearance.BackColor = System.Drawing.Color.DarkGray
        Me.ScrollableControl.Appearance.Options.UseBackColor = True
        Me.ScrollableControl.Controls.Add(Me.GridFindControl1)
        Me.ScrollableControl.Controls.Add(Me.devGrid)
        Me.ScrollableControl.Controls.Add(Me.lblHelpLink)
        Me.ScrollableControl.Controls.Add(Me.devLabelPageTitle)
        Me.ScrollableControl.Controls.Add(Me.lblInstruction)
        Me.ScrollableControl.FireScrollEventOnMouseWheel = True
        Me.ScrollableControl.Size = New System.Drawing.Size(782, 554)
        '
        'devLabelPageTitle
        '
        Me.devLabelPageTitle.Appearance.Font = New System.Drawing.Font("Segoe UI", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.devLabelPageTitle.Appearance.ForeColor = System.Drawing.Color.LightSlateGray
        Me.devLabelPageTitle.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.devLabelPageTitle.LineLocation = DevExpress.XtraEditors.LineLocation.Bottom
        Me.devLabelPageTitle.Location = New System.Drawing.Point(19, 25)
        Me.devLabelPageTitle.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devLabelPageTitle.Name = "devLabelPageTitle"
        Me.devLabelPageTitle.Size = New System.Drawing.Size(101, 31)
        Me.devLabelPageTitle.TabIndex = 226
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
        Me.lblInstruction.Location = New System.Drawing.Point(19, 61)
        Me.lblInstruction.MinimumSize = New System.Drawing.Size(600, 37)
        Me.lblInstruction.Name = "lblInstruction"
        Me.lblInstruction.Size = New System.Drawing.Size(754, 37)
        Me.lblInstruction.TabIndex = 225
        Me.lblInstruction.Tag = "AUTO_STEPINSTRUCTION"
        Me.lblInstruction.Text = "<Step instruction text read from db>"
        '
        'lblHelpLink
        '
        Me.lblHelpLink.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblHelpLink.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHelpLink.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(114, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.lblHelpLink.Appearance.Image = My.Resources.Resources.help20_blue
        Me.lblHelpLink.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblHelpLink.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.lblHelpLink.Location = New System.Drawing.Point(697, 34)
        Me.lblHelpLink.Margin = New System.Windows.Forms.Padding(0)
        Me.lblHelpLink.MaximumSize = New System.Drawing.Size(350, 46)
        Me.lblHelpLink.Name = "lblHelpLink"
        Me.lblHelpLink.Size = New System.Drawing.Size(57, 24)
        Me.lblHelpLink.TabIndex = 229
        Me.lblHelpLink.Tag = "AUTO_STEPHELP"
        Me.lblHelpLink.Text = "&Help"
        Me.lblHelpLink.ToolTip = "Click for help"
        '
        'devGrid
        '
        Me.devGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.devGrid.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devGrid.Location = New System.Drawing.Point(19, 103)
        Me.devGrid.LookAndFeel.SkinName = "Office 2013"
        Me.devGrid.MainView = Me.GridView1
        Me.devGrid.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devGrid.Name = "devGrid"
        Me.devGrid.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemDateEditStart, Me.RepositoryItemDateEditEnd, Me.RepositoryItemDateEdit1, Me.RepositoryItemDateEdit2})
        Me.devGrid.ShowOnlyPredefinedDetails = True
        Me.devGrid.Size = New System.Drawing.Size(746, 393)
        Me.devGrid.TabIndex = 230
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
        Me.GridView1.Appearance.HeaderPanel.Font = New System.Drawing.Font("Segoe UI", 7.8!)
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
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.gridcolumnTimelineID, Me.gridColumnSort, Me.gridColumnGroup, Me.GridColumnSpacer, Me.gridColumnTask, Me.GridColumnPlannedStartDate, Me.gridColumnPlannedEndDate, Me.gridColumnPlannedDuration, Me.GridColumnActualStartDate, Me.gridColumnActualEndDate, Me.gridcolumnActualDuration})
        Me.GridView1.FooterPanelHeight = 0
        Me.GridView1.GridControl = Me.devGrid
        Me.GridView1.GroupCount = 1
        Me.GridView1.GroupFormat = "{0}[#image]{1} {2}"
        Me.GridView1.GroupRowHeight = 30
        Me.GridView1.GroupSummary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "PlannedDuration", Me.gridColumnPlannedDuration, "", CType("1", Object)), New DevExpress.XtraGrid.GridGroupSummaryItem(DevExpress.Data.SummaryItemType.Sum, "ActualDuration", Me.gridcolumnActualDuration, "")})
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
        Me.GridView1.OptionsPrint.PrintHeader = False
        Me.GridView1.OptionsPrint.PrintHorzLines = False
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
        Me.GridView1.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.gridColumnGroup, DevExpress.Data.ColumnSortOrder.Ascending)})
        Me.GridView1.ViewCaption = "Fiscal Year #### from #### to ####"
        '
        'gridcolumnTimelineID
        '
        Me.gridcolumnTimelineID.Caption = "TimelineID"
        Me.gridcolumnTimelineID.FieldName = "TimelineID"
        Me.gridcolumnTimelineID.Name = "gridcolumnTimelineID"
        Me.gridcolumnTimelineID.OptionsColumn.AllowEdit = False
        Me.gridcolumnTimelineID.OptionsColumn.AllowFocus = False
        '
        'gridColumnSort
        '
        Me.gridColumnSort.Caption = "Sort"
        Me.gridColumnSort.FieldName = "SortValue"
        Me.gridColumnSort.Name = "gridColumnSort"
        Me.gridColumnSort.OptionsColumn.AllowEdit = False
        Me.gridColumnSort.OptionsColumn.AllowFocus = False
        Me.gridColumnSort.OptionsColumn.ReadOnly = True
        Me.gridColumnSort.OptionsFilter.AllowAutoFilter = False
        Me.gridColumnSort.OptionsFilter.AllowFilter = False
        Me.gridColumnSort.SortMode = DevExpress.XtraGrid.ColumnSortMode.Value
        Me.gridColumnSort.Width = 217
        '
        'gridColumnGroup
        '
        Me.gridColumnGroup.AppearanceCell.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gridColumnGroup.AppearanceCell.Options.UseBackColor = True
        Me.gridColumnGroup.Caption = " "
        Me.gridColumnGroup.FieldName = "Group"
        Me.gridColumnGroup.Name = "gridColumnGroup"
        Me.gridColumnGroup.OptionsColumn.AllowEdit = False
        Me.gridColumnGroup.OptionsColumn.AllowFocus = False
        Me.gridColumnGroup.OptionsColumn.AllowMove = False
        Me.gridColumnGroup.OptionsColumn.ReadOnly = True
        Me.gridColumnGroup.OptionsColumn.ShowCaption = False
        Me.gridColumnGroup.OptionsFilter.AllowAutoFilter = False
        Me.gridColumnGroup.OptionsFilter.AllowFilter = False
        Me.gridColumnGroup.Visible = True
        Me.gridColumnGroup.VisibleIndex = 0
        Me.gridColumnGroup.Width = 114
        '
        'GridColumnSpacer
        '
        Me.GridColumnSpacer.Caption = " "
        Me.GridColumnSpacer.FieldName = "GridColumnSpacer"
        Me.GridColumnSpacer.Name = "GridColumnSpacer"
        Me.GridColumnSpacer.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        Me.GridColumnSpacer.Visible = True
        Me.GridColumnSpacer.VisibleIndex = 0
        Me.GridColumnSpacer.Width = 41
        '
        'gridColumnTask
        '
        Me.gridColumnTask.AppearanceCell.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gridColumnTask.AppearanceCell.Options.UseBackColor = True
        Me.gridColumnTask.AppearanceHeader.Options.UseTextOptions = True
        Me.gridColumnTask.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.gridColumnTask.AppearanceHeader.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.gridColumnTask.AppearanceHeader.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.gridColumnTask.Caption = "Task"
        Me.gridColumnTask.FieldName = "Task"
        Me.gridColumnTask.Name = "gridColumnTask"
        Me.gridColumnTask.OptionsColumn.AllowEdit = False
        Me.gridColumnTask.OptionsColumn.AllowFocus = False
        Me.gridColumnTask.OptionsColumn.AllowMove = False
        Me.gridColumnTask.OptionsColumn.ReadOnly = True
        Me.gridColumnTask.OptionsFilter.AllowAutoFilter = False
        Me.gridColumnTask.OptionsFilter.AllowFilter = False
        Me.gridColumnTask.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Custom, "Account", "", CType("7", Object))})
        Me.gridColumnTask.Tag = "AUTO_READONLYCOLUMN"
        Me.gridColumnTask.Visible = True
        Me.gridColumnTask.VisibleIndex = 1
        Me.gridColumnTask.Width = 531
        '
        'GridColumnPlannedStartDate
        '
        Me.GridColumnPlannedStartDate.Caption = "Planned Start Date"
        Me.GridColumnPlannedStartDate.ColumnEdit = Me.RepositoryItemDateEditStart
        Me.GridColumnPlannedStartDate.DisplayFormat.FormatString = "d"
        Me.GridColumnPlannedStartDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumnPlannedStartDate.FieldName = "PlannedStartDate"
        Me.GridColumnPlannedStartDate.Name = "GridColumnPlannedStartDate"
        Me.GridColumnPlannedStartDate.Visible = True
        Me.GridColumnPlannedStartDate.VisibleIndex = 2
        Me.GridColumnPlannedStartDate.Width = 195
        '
        'RepositoryItemDateEditStart
        '
        Me.RepositoryItemDateEditStart.AutoHeight = False
        Me.RepositoryItemDateEditStart.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEditStart.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEditStart.CalendarTimeProperties.CloseUpKey = New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.F4)
        Me.RepositoryItemDateEditStart.CalendarTimeProperties.PopupBorderStyle = DevExpress.XtraEditors.Controls.PopupBorderStyles.Default
        Me.RepositoryItemDateEditStart.Name = "RepositoryItemDateEditStart"
        '
        'gridColumnPlannedEndDate
        '
        Me.gridColumnPlannedEndDate.AppearanceCell.BorderColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(59, Byte), Integer))
        Me.gridColumnPlannedEndDate.AppearanceCell.Options.UseBorderColor = True
        Me.gridColumnPlannedEndDate.AppearanceHeader.Options.UseTextOptions = True
        Me.gridColumnPlannedEndDate.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.gridColumnPlannedEndDate.Caption = "Planned End Date"
        Me.gridColumnPlannedEndDate.ColumnEdit = Me.RepositoryItemDateEditEnd
        Me.gridColumnPlannedEndDate.DisplayFormat.FormatString = "d"
        Me.gridColumnPlannedEndDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.gridColumnPlannedEndDate.FieldName = "PlannedEndDate"
        Me.gridColumnPlannedEndDate.Name = "gridColumnPlannedEndDate"
        Me.gridColumnPlannedEndDate.OptionsColumn.AllowMove = False
        Me.gridColumnPlannedEndDate.OptionsFilter.AllowAutoFilter = False
        Me.gridColumnPlannedEndDate.OptionsFilter.AllowFilter = False
        Me.gridColumnPlannedEndDate.Visible = True
        Me.gridColumnPlannedEndDate.VisibleIndex = 3
        Me.gridColumnPlannedEndDate.Width = 195
        '
        'RepositoryItemDateEditEnd
        '
        Me.RepositoryItemDateEditEnd.AutoHeight = False
        Me.RepositoryItemDateEditEnd.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEditEnd.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEditEnd.CalendarTimeProperties.CloseUpKey = New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.F4)
        Me.RepositoryItemDateEditEnd.CalendarTimeProperties.PopupBorderStyle = DevExpress.XtraEditors.Controls.PopupBorderStyles.Default
        Me.RepositoryItemDateEditEnd.Name = "RepositoryItemDateEditEnd"
        '
        'gridColumnPlannedDuration
        '
        Me.gridColumnPlannedDuration.AppearanceCell.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gridColumnPlannedDuration.AppearanceCell.Options.UseBackColor = True
        Me.gridColumnPlannedDuration.AppearanceHeader.Options.UseTextOptions = True
        Me.gridColumnPlannedDuration.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.gridColumnPlannedDuration.Caption = "Planned Duration"
        Me.gridColumnPlannedDuration.DisplayFormat.FormatString = "{0} days"
        Me.gridColumnPlannedDuration.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gridColumnPlannedDuration.FieldName = "PlannedDuration"
        Me.gridColumnPlannedDuration.Name = "gridColumnPlannedDuration"
        Me.gridColumnPlannedDuration.OptionsColumn.AllowEdit = False
        Me.gridColumnPlannedDuration.OptionsColumn.AllowFocus = False
        Me.gridColumnPlannedDuration.OptionsColumn.AllowMove = False
        Me.gridColumnPlannedDuration.OptionsColumn.ReadOnly = True
        Me.gridColumnPlannedDuration.Tag = "AUTO_READONLYCOLUMN"
        Me.gridColumnPlannedDuration.UnboundExpression = "DateDiffDay([PlannedStartDate],[PlannedEndDate] )+1"
        Me.gridColumnPlannedDuration.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        Me.gridColumnPlannedDuration.Visible = True
        Me.gridColumnPlannedDuration.VisibleIndex = 4
        Me.gridColumnPlannedDuration.Width = 119
        '
        'GridColumnActualStartDate
        '
        Me.GridColumnActualStartDate.Caption = "Actual Start Date"
        Me.GridColumnActualStartDate.ColumnEdit = Me.RepositoryItemDateEdit1
        Me.GridColumnActualStartDate.DisplayFormat.FormatString = "d"
        Me.GridColumnActualStartDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumnActualStartDate.FieldName = "ActualStartDate"
        Me.GridColumnActualStartDate.Name = "GridColumnActualStartDate"
        Me.GridColumnActualStartDate.Visible = True
        Me.GridColumnActualStartDate.VisibleIndex = 5
        Me.GridColumnActualStartDate.Width = 179
        '
        'RepositoryItemDateEdit1
        '
        Me.RepositoryItemDateEdit1.AutoHeight = False
        Me.RepositoryItemDateEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit1.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit1.CalendarTimeProperties.CloseUpKey = New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.F4)
        Me.RepositoryItemDateEdit1.CalendarTimeProperties.PopupBorderStyle = DevExpress.XtraEditors.Controls.PopupBorderStyles.Default
        Me.RepositoryItemDateEdit1.Name = "RepositoryItemDateEdit1"
        '
        'gridColumnActualEndDate
        '
        Me.gridColumnActualEndDate.Caption = "Actual End Date"
        Me.gridColumnActualEndDate.ColumnEdit = Me.RepositoryItemDateEdit2
        Me.gridColumnActualEndDate.DisplayFormat.FormatString = "d"
        Me.gridColumnActualEndDate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.gridColumnActualEndDate.FieldName = "ActualEndDate"
        Me.gridColumnActualEndDate.Name = "gridColumnActualEndDate"
        Me.gridColumnActualEndDate.Visible = True
        Me.gridColumnActualEndDate.VisibleIndex = 6
        Me.gridColumnActualEndDate.Width = 152
        '
        'RepositoryItemDateEdit2
        '
        Me.RepositoryItemDateEdit2.AutoHeight = False
        Me.RepositoryItemDateEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit2.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemDateEdit2.CalendarTimeProperties.CloseUpKey = New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.F4)
        Me.RepositoryItemDateEdit2.CalendarTimeProperties.PopupBorderStyle = DevExpress.XtraEditors.Controls.PopupBorderStyles.Default
        Me.RepositoryItemDateEdit2.Name = "RepositoryItemDateEdit2"
        '
        'gridcolumnActualDuration
        '
        Me.gridcolumnActualDuration.AppearanceHeader.Options.UseTextOptions = True
        Me.gridcolumnActualDuration.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.gridcolumnActualDuration.Caption = "Actual Duration"
        Me.gridcolumnActualDuration.DisplayFormat.FormatString = "{0} days"
        Me.gridcolumnActualDuration.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.gridcolumnActualDuration.FieldName = "ActualDuration"
        Me.gridcolumnActualDuration.Name = "gridcolumnActualDuration"
        Me.gridcolumnActualDuration.Tag = "AUTO_READONLYCOLUMN"
        Me.gridcolumnActualDuration.UnboundExpression = "DateDiffDay([ActualStartDate],[ActualEndDate] )+1"
        Me.gridcolumnActualDuration.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        Me.gridcolumnActualDuration.Visible = True
        Me.gridcolumnActualDuration.VisibleIndex = 7
        Me.gridcolumnActualDuration.Width = 106
        '
        'GridFindControl1
        '
        Me.GridFindControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridFindControl1.FilterText = ""
        Me.GridFindControl1.GridView = Me.GridView1
        Me.GridFindControl1.LayoutView = Nothing
        Me.GridFindControl1.Location = New System.Drawing.Point(19, 495)
        Me.GridFindControl1.Margin = New System.Windows.Forms.Padding(4)
        Me.GridFindControl1.Name = "GridFindControl1"
        Me.GridFindControl1.RowCountPluralLabel = "tasks"
        Me.GridFindControl1.RowCountSingleLabel = "task"
        Me.GridFindControl1.Size = New System.Drawing.Size(746, 33)
        Me.GridFindControl1.TabIndex = 231
        Me.GridFindControl1.TabStop = False
        Me.GridFindControl1.Tag = "AUTO_GRIDFIND"
        '
        'CommonStepTimeline
        '
        Me.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Appearance.Options.UseBackColor = True
        Me.Name = "CommonStepTimeline"
        Me.Size = New System.Drawing.Size(782, 554)
        Me.ScrollableControl.ResumeLayout(False)
        Me.ScrollableControl.PerformLayout()
        CType(Me.devGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEditStart.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEditStart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEditEnd.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEditEnd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit1.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit2.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemDateEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents devLabelPageTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblInstruction As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblHelpLink As DevExpress.XtraEditors.LabelControl
    Friend WithEvents devGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents gridcolumnTimelineID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gridColumnSort As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gridColumnGroup As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gridColumnTask As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gridColumnPlannedEndDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents gridColumnPlannedDuration As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridFindControl1 As RendaVia.GridFindControl
    Friend WithEvents GridColumnPlannedStartDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemDateEditStart As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents RepositoryItemDateEditEnd As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents GridColumnSpacer As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnActualStartDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemDateEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents gridColumnActualEndDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemDateEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents gridcolumnActualDuration As DevExpress.XtraGrid.Columns.GridColumn

End Class
