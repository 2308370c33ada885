<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ContinuousImprovementStepPracticeProfileStaff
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
        Me.lblInstruction = New DevExpress.XtraEditors.LabelControl()
        Me.devGrid = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.Sort = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.Staff = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.EmployeeCount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.FTECount = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LaborRate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LaborCalculation = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit1 = New DevExpress.XtraEditors.SpinEdit()
        Me.TextEdit2 = New DevExpress.XtraEditors.SpinEdit()
        Me.ScrollableControl.SuspendLayout
        CType(Me.devGrid,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.GridView1,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.TextEdit1.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.TextEdit2.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        Me.SuspendLayout
        '
        'ScrollableControl
        '
        Me.ScrollableControl.Appearance.BackColor = System.Drawing.Color.DarkGray
        Me.ScrollableControl.Appearance.Options.UseBackColor = true
        Me.ScrollableControl.Controls.Add(Me.LabelControl2)
        Me.ScrollableControl.Controls.Add(Me.LabelControl1)
        Me.ScrollableControl.Controls.Add(Me.devGrid)
        Me.ScrollableControl.Controls.Add(Me.lblInstruction)
        Me.ScrollableControl.Controls.Add(Me.TextEdit1)
        Me.ScrollableControl.Controls.Add(Me.TextEdit2)
        Me.ScrollableControl.FireScrollEventOnMouseWheel = true
        Me.ScrollableControl.Size = New System.Drawing.Size(782, 525)
        '
        'lblInstruction
        '
        Me.lblInstruction.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left)  _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.lblInstruction.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lblInstruction.Appearance.ForeColor = System.Drawing.Color.Black
        Me.lblInstruction.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblInstruction.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblInstruction.Location = New System.Drawing.Point(17, 18)
        Me.lblInstruction.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblInstruction.MinimumSize = New System.Drawing.Size(700, 45)
        Me.lblInstruction.Name = "lblInstruction"
        Me.lblInstruction.Size = New System.Drawing.Size(744, 45)
        Me.lblInstruction.TabIndex = 0
        Me.lblInstruction.Text = "<Step instruction text read from db>"
        '
        'devGrid
        '
        Me.devGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom)  _
            Or System.Windows.Forms.AnchorStyles.Left)  _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.devGrid.Location = New System.Drawing.Point(17, 102)
        Me.devGrid.MainView = Me.GridView1
        Me.devGrid.Name = "devGrid"
        Me.devGrid.Size = New System.Drawing.Size(744, 305)
        Me.devGrid.TabIndex = 1
        Me.devGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Appearance.FocusedCell.BackColor = System.Drawing.Color.AliceBlue
        Me.GridView1.Appearance.FocusedCell.Options.UseBackColor = true
        Me.GridView1.Appearance.FooterPanel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GridView1.Appearance.FooterPanel.Options.UseBackColor = true
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.Sort, Me.Staff, Me.EmployeeCount, Me.FTECount, Me.LaborRate, Me.LaborCalculation})
        Me.GridView1.GridControl = Me.devGrid
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.AutoExpandAllGroups = true
        Me.GridView1.OptionsCustomization.AllowGroup = false
        Me.GridView1.OptionsCustomization.AllowSort = false
        Me.GridView1.OptionsMenu.EnableColumnMenu = false
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedRow = false
        Me.GridView1.OptionsView.ShowFooter = true
        Me.GridView1.OptionsView.ShowGroupPanel = false
        Me.GridView1.OptionsView.ShowIndicator = false
        Me.GridView1.PaintStyleName = "Skin"
        '
        'Sort
        '
        Me.Sort.Caption = "Sort"
        Me.Sort.FieldName = "Sort"
        Me.Sort.Name = "Sort"
        Me.Sort.SortMode = DevExpress.XtraGrid.ColumnSortMode.Value
        Me.Sort.Width = 217
        '
        'Staff
        '
        Me.Staff.Caption = "Staff"
        Me.Staff.FieldName = "Staff"
        Me.Staff.Name = "Staff"
        Me.Staff.OptionsColumn.AllowEdit = false
        Me.Staff.OptionsColumn.AllowFocus = false
        Me.Staff.OptionsColumn.ReadOnly = true
        Me.Staff.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        Me.Staff.Visible = true
        Me.Staff.VisibleIndex = 0
        Me.Staff.Width = 406
        '
        'EmployeeCount
        '
        Me.EmployeeCount.Caption = "Employees"
        Me.EmployeeCount.FieldName = "EmployeeCount"
        Me.EmployeeCount.Name = "EmployeeCount"
        Me.EmployeeCount.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        Me.EmployeeCount.Visible = true
        Me.EmployeeCount.VisibleIndex = 1
        Me.EmployeeCount.Width = 154
        '
        'FTECount
        '
        Me.FTECount.Caption = "Total FTE"
        Me.FTECount.FieldName = "FTECount"
        Me.FTECount.Name = "FTECount"
        Me.FTECount.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        Me.FTECount.Visible = true
        Me.FTECount.VisibleIndex = 2
        Me.FTECount.Width = 150
        '
        'LaborRate
        '
        Me.LaborRate.Caption = "Labor Rates"
        Me.LaborRate.DisplayFormat.FormatString = "c"
        Me.LaborRate.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.LaborRate.FieldName = "LaborRate"
        Me.LaborRate.Name = "LaborRate"
        Me.LaborRate.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        Me.LaborRate.Visible = true
        Me.LaborRate.VisibleIndex = 3
        Me.LaborRate.Width = 213
        '
        'LaborCalculation
        '
        Me.LaborCalculation.Caption = "Total"
        Me.LaborCalculation.DisplayFormat.FormatString = "c"
        Me.LaborCalculation.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.LaborCalculation.FieldName = "GridColumn5"
        Me.LaborCalculation.Name = "LaborCalculation"
        Me.LaborCalculation.OptionsColumn.AllowEdit = false
        Me.LaborCalculation.OptionsColumn.AllowFocus = false
        Me.LaborCalculation.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.LaborCalculation.OptionsColumn.ReadOnly = true
        Me.LaborCalculation.OptionsColumn.TabStop = false
        Me.LaborCalculation.UnboundExpression = "[FTECount] * [LaborRate]"
        Me.LaborCalculation.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        Me.LaborCalculation.Visible = true
        Me.LaborCalculation.VisibleIndex = 4
        Me.LaborCalculation.Width = 215
        '
        'LabelControl1
        '
        Me.LabelControl1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left),System.Windows.Forms.AnchorStyles)
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Segoe UI", 8!, System.Drawing.FontStyle.Underline)
        Me.LabelControl1.Appearance.Image = My.Resources.Resources.infoIcon
        Me.LabelControl1.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelControl1.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.LabelControl1.Location = New System.Drawing.Point(80, 453)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(292, 24)
        Me.LabelControl1.TabIndex = 2
        Me.LabelControl1.Text = "Number of Patients per Full-Time Practitioner "
        '
        'LabelControl2
        '
        Me.LabelControl2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left),System.Windows.Forms.AnchorStyles)
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Segoe UI", 8!, System.Drawing.FontStyle.Underline)
        Me.LabelControl2.Appearance.Image = My.Resources.Resources.infoIcon
        Me.LabelControl2.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelControl2.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.LabelControl2.Location = New System.Drawing.Point(27, 483)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(370, 24)
        Me.LabelControl2.TabIndex = 4
        Me.LabelControl2.Text = "Average Number of Patient Visits per Year per Practitioner "
        '
        'TextEdit1
        '
        Me.TextEdit1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left),System.Windows.Forms.AnchorStyles)
        Me.TextEdit1.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TextEdit1.Location = New System.Drawing.Point(403, 454)
        Me.TextEdit1.Name = "TextEdit1"
        Me.TextEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.TextEdit1.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.[Default]
        Me.TextEdit1.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.None
        Me.TextEdit1.Size = New System.Drawing.Size(100, 22)
        Me.TextEdit1.TabIndex = 3
        '
        'TextEdit2
        '
        Me.TextEdit2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left),System.Windows.Forms.AnchorStyles)
        Me.TextEdit2.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TextEdit2.Location = New System.Drawing.Point(403, 484)
        Me.TextEdit2.Name = "TextEdit2"
        Me.TextEdit2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.TextEdit2.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.[Default]
        Me.TextEdit2.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.None
        Me.TextEdit2.Size = New System.Drawing.Size(100, 22)
        Me.TextEdit2.TabIndex = 5
        '
        'Appearance
        '
        Me.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Appearance.Options.UseBackColor = true
        '
        'ContinuousImprovementStepPracticeProfileStaff
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7!, 16!)
        Me.Name = "ContinuousImprovementStepPracticeProfileStaff"
        Me.Size = New System.Drawing.Size(782, 525)
        Me.ScrollableControl.ResumeLayout(false)
        Me.ScrollableControl.PerformLayout
        CType(Me.devGrid,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.GridView1,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextEdit1.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextEdit2.Properties,System.ComponentModel.ISupportInitialize).EndInit
        Me.ResumeLayout(false)

End Sub
    Friend WithEvents lblInstruction As DevExpress.XtraEditors.LabelControl
    Friend WithEvents devGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents Staff As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents EmployeeCount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents FTECount As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LaborRate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LaborCalculation As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Sort As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEdit1 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents TextEdit2 As DevExpress.XtraEditors.SpinEdit
End Class
