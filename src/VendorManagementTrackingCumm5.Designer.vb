<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class VendorManagementTrackingCumm5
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
        Me.RadioGroup1 = New DevExpress.XtraEditors.RadioGroup()
        Me.GridFindControl1 = New RendaVia.GridFindControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumnPostGoLiveAssessmentID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnQuestionCategorySort = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnQuestionCategory = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnEvaluationCategory = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemMemoEditQuestion = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit()
        Me.GridColumnAchieved = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemRadioGroup1 = New DevExpress.XtraEditors.Repository.RepositoryItemRadioGroup()
        Me.GridColumnNote = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemMemoEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit()
        Me.devGrid = New DevExpress.XtraGrid.GridControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.ScrollableControl.SuspendLayout()
        CType(Me.RadioGroup1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMemoEditQuestion, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemRadioGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMemoEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ScrollableControl
        '
        Me.ScrollableControl.Appearance.BackColor = System.Drawing.Color.DarkGray
        Me.ScrollableControl.Appearance.Options.UseBackColor = True
        Me.ScrollableControl.Controls.Add(Me.devGrid)
        Me.ScrollableControl.Controls.Add(Me.LabelControl2)
        Me.ScrollableControl.Controls.Add(Me.LabelControl1)
        Me.ScrollableControl.Controls.Add(Me.GridFindControl1)
        Me.ScrollableControl.Controls.Add(Me.RadioGroup1)
        Me.ScrollableControl.FireScrollEventOnMouseWheel = True
        Me.ScrollableControl.Size = New System.Drawing.Size(782, 554)
        '
        'RadioGroup1
        '
        Me.RadioGroup1.Location = New System.Drawing.Point(19, 136)
        Me.RadioGroup1.Name = "RadioGroup1"
        Me.RadioGroup1.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.RadioGroup1.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.RadioGroup1.Properties.Appearance.Options.UseBackColor = True
        Me.RadioGroup1.Properties.Appearance.Options.UseFont = True
        Me.RadioGroup1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.RadioGroup1.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(3, Short), "Meaningful Use Stage 1"), New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(4, Short), "Meaningful Use Stage 2")})
        Me.RadioGroup1.Size = New System.Drawing.Size(431, 35)
        Me.RadioGroup1.TabIndex = 6
        '
        'GridFindControl1
        '
        Me.GridFindControl1.FilterText = ""
        Me.GridFindControl1.GridView = Me.GridView1
        Me.GridFindControl1.LayoutView = Nothing
        Me.GridFindControl1.Location = New System.Drawing.Point(19, 504)
        Me.GridFindControl1.Margin = New System.Windows.Forms.Padding(4)
        Me.GridFindControl1.Name = "GridFindControl1"
        Me.GridFindControl1.RowCountPluralLabel = ""
        Me.GridFindControl1.RowCountSingleLabel = ""
        Me.GridFindControl1.Size = New System.Drawing.Size(746, 33)
        Me.GridFindControl1.TabIndex = 7
        Me.GridFindControl1.Tag = "AUTO_GRIDFIND"
        '
        'GridView1
        '
        Me.GridView1.Appearance.Row.Options.UseTextOptions = True
        Me.GridView1.Appearance.Row.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.GridView1.Appearance.Row.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumnPostGoLiveAssessmentID, Me.GridColumnQuestionCategorySort, Me.GridColumnQuestionCategory, Me.GridColumnEvaluationCategory, Me.GridColumnAchieved, Me.GridColumnNote})
        Me.GridView1.GridControl = Me.devGrid
        Me.GridView1.GroupCount = 1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsView.RowAutoHeight = True
        Me.GridView1.OptionsView.ShowViewCaption = True
        Me.GridView1.RowHeight = 60
        Me.GridView1.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumnQuestionCategory, DevExpress.Data.ColumnSortOrder.Ascending)})
        Me.GridView1.ViewCaption = " "
        '
        'GridColumnPostGoLiveAssessmentID
        '
        Me.GridColumnPostGoLiveAssessmentID.Caption = "PostGoLiveAssessmentID"
        Me.GridColumnPostGoLiveAssessmentID.FieldName = "PostGoLiveAssessmentID"
        Me.GridColumnPostGoLiveAssessmentID.Name = "GridColumnPostGoLiveAssessmentID"
        '
        'GridColumnQuestionCategorySort
        '
        Me.GridColumnQuestionCategorySort.Caption = "GridColumn1"
        Me.GridColumnQuestionCategorySort.FieldName = "QuestionCategorySort"
        Me.GridColumnQuestionCategorySort.Name = "GridColumnQuestionCategorySort"
        '
        'GridColumnQuestionCategory
        '
        Me.GridColumnQuestionCategory.Caption = "Evaluation Category"
        Me.GridColumnQuestionCategory.FieldName = "QuestionCategory"
        Me.GridColumnQuestionCategory.Name = "GridColumnQuestionCategory"
        Me.GridColumnQuestionCategory.Tag = "AUTO_READONLYCOLUMN"
        Me.GridColumnQuestionCategory.Visible = True
        Me.GridColumnQuestionCategory.VisibleIndex = 0
        '
        'GridColumnEvaluationCategory
        '
        Me.GridColumnEvaluationCategory.Caption = "Evaluation Category/Questions"
        Me.GridColumnEvaluationCategory.ColumnEdit = Me.RepositoryItemMemoEditQuestion
        Me.GridColumnEvaluationCategory.FieldName = "EvaluationCategory"
        Me.GridColumnEvaluationCategory.Name = "GridColumnEvaluationCategory"
        Me.GridColumnEvaluationCategory.Tag = "AUTO_READONLYCOLUMN"
        Me.GridColumnEvaluationCategory.Visible = True
        Me.GridColumnEvaluationCategory.VisibleIndex = 0
        Me.GridColumnEvaluationCategory.Width = 272
        '
        'RepositoryItemMemoEditQuestion
        '
        Me.RepositoryItemMemoEditQuestion.Name = "RepositoryItemMemoEditQuestion"
        '
        'GridColumnAchieved
        '
        Me.GridColumnAchieved.Caption = "Achieved"
        Me.GridColumnAchieved.ColumnEdit = Me.RepositoryItemRadioGroup1
        Me.GridColumnAchieved.FieldName = "Achieved"
        Me.GridColumnAchieved.Name = "GridColumnAchieved"
        Me.GridColumnAchieved.ToolTip = "Test tooltip"
        Me.GridColumnAchieved.Visible = True
        Me.GridColumnAchieved.VisibleIndex = 1
        Me.GridColumnAchieved.Width = 109
        '
        'RepositoryItemRadioGroup1
        '
        Me.RepositoryItemRadioGroup1.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem("Yes", "Yes"), New DevExpress.XtraEditors.Controls.RadioGroupItem("No", "No")})
        Me.RepositoryItemRadioGroup1.Name = "RepositoryItemRadioGroup1"
        '
        'GridColumnNote
        '
        Me.GridColumnNote.Caption = "Note"
        Me.GridColumnNote.ColumnEdit = Me.RepositoryItemMemoEdit1
        Me.GridColumnNote.FieldName = "Note"
        Me.GridColumnNote.Name = "GridColumnNote"
        Me.GridColumnNote.Visible = True
        Me.GridColumnNote.VisibleIndex = 2
        Me.GridColumnNote.Width = 347
        '
        'RepositoryItemMemoEdit1
        '
        Me.RepositoryItemMemoEdit1.Name = "RepositoryItemMemoEdit1"
        '
        'devGrid
        '
        Me.devGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.devGrid.BackgroundImage = Global.RendaVia.My.Resources.Resources.toolProviderIncentiveHeaderStandAlone
        Me.devGrid.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.devGrid.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.devGrid.Location = New System.Drawing.Point(19, 177)
        Me.devGrid.LookAndFeel.SkinName = "Office 2013"
        Me.devGrid.MainView = Me.GridView1
        Me.devGrid.Name = "devGrid"
        Me.devGrid.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemMemoEdit1, Me.RepositoryItemMemoEditQuestion, Me.RepositoryItemRadioGroup1})
        Me.devGrid.Size = New System.Drawing.Size(746, 327)
        Me.devGrid.TabIndex = 13
        Me.devGrid.Tag = "AUTO_GRID"
        Me.devGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'LabelControl2
        '
        Me.LabelControl2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl2.Location = New System.Drawing.Point(19, 43)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(745, 40)
        Me.LabelControl2.TabIndex = 12
        Me.LabelControl2.Tag = "AUTO_STEPINSTRUCTION"
        Me.LabelControl2.Text = "Complete the assessment grid below to evaluate your EHR implementation including " & _
            "its features and functionality. Click Print to review the results and share with " & _
            "staff."
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Segoe UI", 13.8!)
        Me.LabelControl1.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(114, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.LabelControl1.Location = New System.Drawing.Point(19, 13)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(119, 31)
        Me.LabelControl1.TabIndex = 11
        Me.LabelControl1.Tag = "AUTO_PAGETITLE"
        Me.LabelControl1.Text = "Instructions"
        '
        'Appearance
        '
        Me.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Appearance.Options.UseBackColor = True
        '
        'VendorManagementTrackingCumm5
        '
        Me.Name = "VendorManagementTrackingCumm5"
        Me.Size = New System.Drawing.Size(782, 554)
        Me.ScrollableControl.ResumeLayout(False)
        Me.ScrollableControl.PerformLayout()
        CType(Me.RadioGroup1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemMemoEditQuestion, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemRadioGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemMemoEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents RadioGroup1 As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents GridFindControl1 As RendaVia.GridFindControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents devGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumnPostGoLiveAssessmentID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnQuestionCategorySort As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnQuestionCategory As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnEvaluationCategory As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemMemoEditQuestion As DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
    Friend WithEvents GridColumnAchieved As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnNote As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemMemoEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
    Friend WithEvents RepositoryItemRadioGroup1 As DevExpress.XtraEditors.Repository.RepositoryItemRadioGroup

End Class
