<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormCIProviderDataEntry
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormCIProviderDataEntry))
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.devButtonSave = New DevExpress.XtraEditors.SimpleButton()
        Me.devButtonCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.lblInstruction = New DevExpress.XtraEditors.LabelControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumnPerformanceProviderID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnStaffName = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnIsActive = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.GridColumnGoalAchieved = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemLookUpEditYesNo = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.GridColumnNumeratorValue = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemSpinEditNumerator = New DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit()
        Me.GridColumnDenominatorValue = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemSpinEditDenominator = New DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit()
        Me.GridColumnAverageValue = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.devGrid = New DevExpress.XtraGrid.GridControl()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEditYesNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemSpinEditNumerator, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemSpinEditDenominator, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2013"
        '
        'devButtonSave
        '
        Me.devButtonSave.Location = New System.Drawing.Point(280, 534)
        Me.devButtonSave.Name = "devButtonSave"
        Me.devButtonSave.Size = New System.Drawing.Size(117, 33)
        Me.devButtonSave.TabIndex = 4
        Me.devButtonSave.Text = "Save"
        '
        'devButtonCancel
        '
        Me.devButtonCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.devButtonCancel.Location = New System.Drawing.Point(403, 534)
        Me.devButtonCancel.Name = "devButtonCancel"
        Me.devButtonCancel.Size = New System.Drawing.Size(117, 33)
        Me.devButtonCancel.TabIndex = 5
        Me.devButtonCancel.Text = "Cancel"
        '
        'lblInstruction
        '
        Me.lblInstruction.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!)
        Me.lblInstruction.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblInstruction.Location = New System.Drawing.Point(27, 15)
        Me.lblInstruction.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblInstruction.Name = "lblInstruction"
        Me.lblInstruction.Size = New System.Drawing.Size(746, 84)
        Me.lblInstruction.TabIndex = 0
        Me.lblInstruction.Tag = ""
        Me.lblInstruction.Text = resources.GetString("lblInstruction.Text")
        '
        'GridView1
        '
        Me.GridView1.Appearance.Empty.BackColor = System.Drawing.Color.White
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
        Me.GridView1.Appearance.ViewCaption.Options.UseTextOptions = True
        Me.GridView1.Appearance.ViewCaption.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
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
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumnPerformanceProviderID, Me.GridColumnStaffName, Me.GridColumnIsActive, Me.GridColumnGoalAchieved, Me.GridColumnNumeratorValue, Me.GridColumnDenominatorValue, Me.GridColumnAverageValue})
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
        Me.GridView1.OptionsBehavior.SummariesIgnoreNullValues = True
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
        Me.GridView1.OptionsView.HeaderFilterButtonShowMode = DevExpress.XtraEditors.Controls.FilterButtonShowMode.SmartTag
        Me.GridView1.OptionsView.RowAutoHeight = True
        Me.GridView1.OptionsView.ShowFooter = True
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsView.ShowIndicator = False
        Me.GridView1.OptionsView.ShowPreviewRowLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsView.ShowVerticalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsView.ShowViewCaption = True
        Me.GridView1.PaintStyleName = "Skin"
        Me.GridView1.ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowForFocusedRow
        Me.GridView1.ViewCaption = "Measure"
        '
        'GridColumnPerformanceProviderID
        '
        Me.GridColumnPerformanceProviderID.Caption = "PerformanceProviderID"
        Me.GridColumnPerformanceProviderID.FieldName = "PerformanceProviderID"
        Me.GridColumnPerformanceProviderID.Name = "GridColumnPerformanceProviderID"
        Me.GridColumnPerformanceProviderID.OptionsFilter.AllowFilter = False
        Me.GridColumnPerformanceProviderID.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'GridColumnStaffName
        '
        Me.GridColumnStaffName.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumnStaffName.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.GridColumnStaffName.Caption = "Name"
        Me.GridColumnStaffName.FieldName = "StaffName"
        Me.GridColumnStaffName.Name = "GridColumnStaffName"
        Me.GridColumnStaffName.OptionsColumn.AllowEdit = False
        Me.GridColumnStaffName.OptionsColumn.AllowFocus = False
        Me.GridColumnStaffName.OptionsColumn.AllowMove = False
        Me.GridColumnStaffName.OptionsColumn.AllowShowHide = False
        Me.GridColumnStaffName.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridColumnStaffName.OptionsColumn.ReadOnly = True
        Me.GridColumnStaffName.OptionsFilter.AllowAutoFilter = False
        Me.GridColumnStaffName.OptionsFilter.AllowFilter = False
        Me.GridColumnStaffName.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Custom)})
        Me.GridColumnStaffName.Visible = True
        Me.GridColumnStaffName.VisibleIndex = 0
        Me.GridColumnStaffName.Width = 266
        '
        'GridColumnIsActive
        '
        Me.GridColumnIsActive.Caption = "Active"
        Me.GridColumnIsActive.ColumnEdit = Me.RepositoryItemCheckEdit1
        Me.GridColumnIsActive.FieldName = "IsActive"
        Me.GridColumnIsActive.Name = "GridColumnIsActive"
        Me.GridColumnIsActive.OptionsColumn.AllowEdit = False
        Me.GridColumnIsActive.OptionsColumn.AllowFocus = False
        Me.GridColumnIsActive.OptionsColumn.AllowMove = False
        Me.GridColumnIsActive.OptionsColumn.AllowShowHide = False
        Me.GridColumnIsActive.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridColumnIsActive.OptionsColumn.ReadOnly = True
        Me.GridColumnIsActive.OptionsFilter.AllowAutoFilter = False
        Me.GridColumnIsActive.OptionsFilter.AllowFilter = False
        Me.GridColumnIsActive.Visible = True
        Me.GridColumnIsActive.VisibleIndex = 1
        Me.GridColumnIsActive.Width = 42
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.Caption = "Check"
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        '
        'GridColumnGoalAchieved
        '
        Me.GridColumnGoalAchieved.Caption = "Goal Achieved"
        Me.GridColumnGoalAchieved.ColumnEdit = Me.RepositoryItemLookUpEditYesNo
        Me.GridColumnGoalAchieved.FieldName = "GoalAchieved"
        Me.GridColumnGoalAchieved.Name = "GridColumnGoalAchieved"
        Me.GridColumnGoalAchieved.OptionsColumn.AllowMove = False
        Me.GridColumnGoalAchieved.OptionsColumn.AllowShowHide = False
        Me.GridColumnGoalAchieved.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridColumnGoalAchieved.OptionsFilter.AllowAutoFilter = False
        Me.GridColumnGoalAchieved.OptionsFilter.AllowFilter = False
        Me.GridColumnGoalAchieved.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        Me.GridColumnGoalAchieved.Visible = True
        Me.GridColumnGoalAchieved.VisibleIndex = 2
        Me.GridColumnGoalAchieved.Width = 97
        '
        'RepositoryItemLookUpEditYesNo
        '
        Me.RepositoryItemLookUpEditYesNo.AutoHeight = False
        Me.RepositoryItemLookUpEditYesNo.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEditYesNo.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Display", "Display")})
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
        Me.RepositoryItemLookUpEditYesNo.ValueMember = "Value"
        '
        'GridColumnNumeratorValue
        '
        Me.GridColumnNumeratorValue.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumnNumeratorValue.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumnNumeratorValue.Caption = "Numerator"
        Me.GridColumnNumeratorValue.ColumnEdit = Me.RepositoryItemSpinEditNumerator
        Me.GridColumnNumeratorValue.FieldName = "NumeratorValue"
        Me.GridColumnNumeratorValue.Name = "GridColumnNumeratorValue"
        Me.GridColumnNumeratorValue.OptionsColumn.AllowMove = False
        Me.GridColumnNumeratorValue.OptionsColumn.AllowShowHide = False
        Me.GridColumnNumeratorValue.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridColumnNumeratorValue.OptionsFilter.AllowAutoFilter = False
        Me.GridColumnNumeratorValue.OptionsFilter.AllowFilter = False
        Me.GridColumnNumeratorValue.Visible = True
        Me.GridColumnNumeratorValue.VisibleIndex = 3
        Me.GridColumnNumeratorValue.Width = 83
        '
        'RepositoryItemSpinEditNumerator
        '
        Me.RepositoryItemSpinEditNumerator.AutoHeight = False
        Me.RepositoryItemSpinEditNumerator.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemSpinEditNumerator.Name = "RepositoryItemSpinEditNumerator"
        '
        'GridColumnDenominatorValue
        '
        Me.GridColumnDenominatorValue.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumnDenominatorValue.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumnDenominatorValue.Caption = "Denominator"
        Me.GridColumnDenominatorValue.ColumnEdit = Me.RepositoryItemSpinEditDenominator
        Me.GridColumnDenominatorValue.FieldName = "DenominatorValue"
        Me.GridColumnDenominatorValue.Name = "GridColumnDenominatorValue"
        Me.GridColumnDenominatorValue.OptionsColumn.AllowMove = False
        Me.GridColumnDenominatorValue.OptionsColumn.AllowShowHide = False
        Me.GridColumnDenominatorValue.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridColumnDenominatorValue.OptionsFilter.AllowAutoFilter = False
        Me.GridColumnDenominatorValue.OptionsFilter.AllowFilter = False
        Me.GridColumnDenominatorValue.Visible = True
        Me.GridColumnDenominatorValue.VisibleIndex = 4
        Me.GridColumnDenominatorValue.Width = 94
        '
        'RepositoryItemSpinEditDenominator
        '
        Me.RepositoryItemSpinEditDenominator.AutoHeight = False
        Me.RepositoryItemSpinEditDenominator.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemSpinEditDenominator.Name = "RepositoryItemSpinEditDenominator"
        '
        'GridColumnAverageValue
        '
        Me.GridColumnAverageValue.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumnAverageValue.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.GridColumnAverageValue.Caption = "Average"
        Me.GridColumnAverageValue.FieldName = "AverageValue"
        Me.GridColumnAverageValue.Name = "GridColumnAverageValue"
        Me.GridColumnAverageValue.OptionsColumn.AllowEdit = False
        Me.GridColumnAverageValue.OptionsColumn.AllowFocus = False
        Me.GridColumnAverageValue.OptionsColumn.AllowMove = False
        Me.GridColumnAverageValue.OptionsColumn.AllowShowHide = False
        Me.GridColumnAverageValue.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridColumnAverageValue.OptionsColumn.ReadOnly = True
        Me.GridColumnAverageValue.OptionsFilter.AllowAutoFilter = False
        Me.GridColumnAverageValue.OptionsFilter.AllowFilter = False
        Me.GridColumnAverageValue.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Average, "AverageValue", "{0:###.##}%")})
        Me.GridColumnAverageValue.Visible = True
        Me.GridColumnAverageValue.VisibleIndex = 5
        Me.GridColumnAverageValue.Width = 101
        '
        'devGrid
        '
        Me.devGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.devGrid.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devGrid.Location = New System.Drawing.Point(27, 129)
        Me.devGrid.LookAndFeel.SkinName = "Office 2013"
        Me.devGrid.MainView = Me.GridView1
        Me.devGrid.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devGrid.Name = "devGrid"
        Me.devGrid.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemSpinEditNumerator, Me.RepositoryItemSpinEditDenominator, Me.RepositoryItemCheckEdit1, Me.RepositoryItemLookUpEditYesNo})
        Me.devGrid.ShowOnlyPredefinedDetails = True
        Me.devGrid.Size = New System.Drawing.Size(746, 382)
        Me.devGrid.TabIndex = 35
        Me.devGrid.Tag = "AUTO_GRID"
        Me.devGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'FormCIProviderDataEntry
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.devButtonCancel
        Me.ClientSize = New System.Drawing.Size(800, 600)
        Me.Controls.Add(Me.devGrid)
        Me.Controls.Add(Me.lblInstruction)
        Me.Controls.Add(Me.devButtonCancel)
        Me.Controls.Add(Me.devButtonSave)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormCIProviderDataEntry"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Provider Data Entry"
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEditYesNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemSpinEditNumerator, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemSpinEditDenominator, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents devButtonSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents devButtonCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblInstruction As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumnPerformanceProviderID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents devGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridColumnStaffName As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnNumeratorValue As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemSpinEditNumerator As DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit
    Friend WithEvents GridColumnDenominatorValue As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnAverageValue As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemSpinEditDenominator As DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit
    Friend WithEvents GridColumnIsActive As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents RepositoryItemLookUpEditYesNo As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents GridColumnGoalAchieved As DevExpress.XtraGrid.Columns.GridColumn
End Class
