<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PracticeReadinessStepStaffSurveyListing
    Inherits RendaVia.ToolStepControl

    'Control overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Control Designer
    Private components As System.ComponentModel.IContainer

    ' NOTE: The following procedure is required by the Component Designer
    ' It can be modified using the Component Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim TrackBarLabel1 As DevExpress.XtraEditors.Repository.TrackBarLabel = New DevExpress.XtraEditors.Repository.TrackBarLabel()
        Dim TrackBarLabel2 As DevExpress.XtraEditors.Repository.TrackBarLabel = New DevExpress.XtraEditors.Repository.TrackBarLabel()
        Dim TrackBarLabel3 As DevExpress.XtraEditors.Repository.TrackBarLabel = New DevExpress.XtraEditors.Repository.TrackBarLabel()
        Dim TrackBarLabel4 As DevExpress.XtraEditors.Repository.TrackBarLabel = New DevExpress.XtraEditors.Repository.TrackBarLabel()
        Dim TrackBarLabel5 As DevExpress.XtraEditors.Repository.TrackBarLabel = New DevExpress.XtraEditors.Repository.TrackBarLabel()
        Me.lblHelpLink = New DevExpress.XtraEditors.LabelControl()
        Me.lblInstruction = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.devGrid = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumnVendorSelectionVendorEvaluationScoreID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnQuestionCategorySort = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnSpacer = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnQuestionCategory = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnEvaluationCategory = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemMemoEditQuestion = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit()
        Me.GridColumnScore = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemTrackBar1 = New DevExpress.XtraEditors.Repository.RepositoryItemTrackBar()
        Me.GridColumnNote = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemMemoEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit()
        Me.RepositoryItemTextEditPrintScore = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.ScrollableControl.SuspendLayout()
        CType(Me.devGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMemoEditQuestion, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMemoEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEditPrintScore, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ScrollableControl
        '
        Me.ScrollableControl.Appearance.BackColor = System.Drawing.Color.DarkGray
        Me.ScrollableControl.Appearance.Options.UseBackColor = True
        Me.ScrollableControl.Controls.Add(Me.lblHelpLink)
        Me.ScrollableControl.Controls.Add(Me.lblInstruction)
        Me.ScrollableControl.Controls.Add(Me.LabelControl3)
        Me.ScrollableControl.Controls.Add(Me.devGrid)
        '
        'lblHelpLink
        '
        Me.lblHelpLink.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblHelpLink.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHelpLink.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(114, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.lblHelpLink.Appearance.Image = My.Resources.Resources.help20_blue
        Me.lblHelpLink.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblHelpLink.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.lblHelpLink.Location = New System.Drawing.Point(701, 27)
        Me.lblHelpLink.Margin = New System.Windows.Forms.Padding(0)
        Me.lblHelpLink.MaximumSize = New System.Drawing.Size(350, 46)
        Me.lblHelpLink.Name = "lblHelpLink"
        Me.lblHelpLink.Size = New System.Drawing.Size(57, 24)
        Me.lblHelpLink.TabIndex = 91
        Me.lblHelpLink.Tag = "AUTO_STEPHELP"
        Me.lblHelpLink.Text = "&Help"
        Me.lblHelpLink.ToolTip = "Click for help"
        '
        'lblInstruction
        '
        Me.lblInstruction.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblInstruction.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInstruction.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblInstruction.Location = New System.Drawing.Point(19, 50)
        Me.lblInstruction.Name = "lblInstruction"
        Me.lblInstruction.Size = New System.Drawing.Size(745, 40)
        Me.lblInstruction.TabIndex = 90
        Me.lblInstruction.Tag = "AUTO_STEPINSTRUCTION"
        Me.lblInstruction.Text = "Use this grid to score your EHR evaluations. Click Add Evaluation and enter the v" & _
            "endor and staff's name to activate the grid."
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Segoe UI", 13.8!)
        Me.LabelControl3.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(114, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.LabelControl3.Location = New System.Drawing.Point(19, 20)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(119, 31)
        Me.LabelControl3.TabIndex = 89
        Me.LabelControl3.Tag = "AUTO_PAGETITLE"
        Me.LabelControl3.Text = "Instructions"
        '
        'devGrid
        '
        Me.devGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.devGrid.BackgroundImage = My.Resources.Resources.toolProviderIncentiveHeaderStandAlone
        Me.devGrid.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.devGrid.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.devGrid.Location = New System.Drawing.Point(19, 171)
        Me.devGrid.LookAndFeel.SkinName = "Office 2013"
        Me.devGrid.MainView = Me.GridView1
        Me.devGrid.Name = "devGrid"
        Me.devGrid.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemTrackBar1, Me.RepositoryItemMemoEdit1, Me.RepositoryItemMemoEditQuestion, Me.RepositoryItemTextEditPrintScore})
        Me.devGrid.Size = New System.Drawing.Size(739, 334)
        Me.devGrid.TabIndex = 88
        Me.devGrid.Tag = "AUTO_GRID"
        Me.devGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumnVendorSelectionVendorEvaluationScoreID, Me.GridColumnQuestionCategorySort, Me.GridColumnSpacer, Me.GridColumnQuestionCategory, Me.GridColumnEvaluationCategory, Me.GridColumnScore, Me.GridColumnNote})
        Me.GridView1.GridControl = Me.devGrid
        Me.GridView1.GroupCount = 1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsView.RowAutoHeight = True
        Me.GridView1.OptionsView.ShowViewCaption = True
        Me.GridView1.RowHeight = 60
        Me.GridView1.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumnQuestionCategory, DevExpress.Data.ColumnSortOrder.Ascending)})
        Me.GridView1.ViewCaption = " "
        '
        'GridColumnVendorSelectionVendorEvaluationScoreID
        '
        Me.GridColumnVendorSelectionVendorEvaluationScoreID.Caption = "VendorSelectionVendorEvaluationScoreID"
        Me.GridColumnVendorSelectionVendorEvaluationScoreID.FieldName = "VendorSelectionVendorEvaluationScoreID"
        Me.GridColumnVendorSelectionVendorEvaluationScoreID.Name = "GridColumnVendorSelectionVendorEvaluationScoreID"
        '
        'GridColumnQuestionCategorySort
        '
        Me.GridColumnQuestionCategorySort.Caption = "GridColumn1"
        Me.GridColumnQuestionCategorySort.FieldName = "QuestionCategorySort"
        Me.GridColumnQuestionCategorySort.Name = "GridColumnQuestionCategorySort"
        '
        'GridColumnSpacer
        '
        Me.GridColumnSpacer.Caption = " "
        Me.GridColumnSpacer.Name = "GridColumnSpacer"
        Me.GridColumnSpacer.Tag = "AUTO_READONLYCOLUMN"
        Me.GridColumnSpacer.Width = 41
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
        Me.GridColumnEvaluationCategory.Width = 229
        '
        'RepositoryItemMemoEditQuestion
        '
        Me.RepositoryItemMemoEditQuestion.Name = "RepositoryItemMemoEditQuestion"
        '
        'GridColumnScore
        '
        Me.GridColumnScore.Caption = "Score"
        Me.GridColumnScore.ColumnEdit = Me.RepositoryItemTrackBar1
        Me.GridColumnScore.FieldName = "Score"
        Me.GridColumnScore.Name = "GridColumnScore"
        Me.GridColumnScore.ToolTip = "Test tooltip"
        Me.GridColumnScore.Visible = True
        Me.GridColumnScore.VisibleIndex = 1
        Me.GridColumnScore.Width = 170
        '
        'RepositoryItemTrackBar1
        '
        Me.RepositoryItemTrackBar1.AutoSize = False
        Me.RepositoryItemTrackBar1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.RepositoryItemTrackBar1.DistanceFromTickToLabel = 2
        Me.RepositoryItemTrackBar1.LabelAppearance.Options.UseTextOptions = True
        Me.RepositoryItemTrackBar1.LabelAppearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        TrackBarLabel1.Label = "N/A"
        TrackBarLabel2.Label = "- -"
        TrackBarLabel2.Value = 1
        TrackBarLabel3.Label = "-"
        TrackBarLabel3.Value = 2
        TrackBarLabel4.Label = "+"
        TrackBarLabel4.Value = 3
        TrackBarLabel5.Label = "+ +"
        TrackBarLabel5.Value = 4
        Me.RepositoryItemTrackBar1.Labels.AddRange(New DevExpress.XtraEditors.Repository.TrackBarLabel() {TrackBarLabel1, TrackBarLabel2, TrackBarLabel3, TrackBarLabel4, TrackBarLabel5})
        Me.RepositoryItemTrackBar1.LargeChange = 1
        Me.RepositoryItemTrackBar1.LookAndFeel.SkinName = "DevExpress Dark Style"
        Me.RepositoryItemTrackBar1.Maximum = 4
        Me.RepositoryItemTrackBar1.Name = "RepositoryItemTrackBar1"
        Me.RepositoryItemTrackBar1.ShowLabels = True
        Me.RepositoryItemTrackBar1.ShowLabelsForHiddenTicks = True
        Me.RepositoryItemTrackBar1.ShowValueToolTip = True
        '
        'GridColumnNote
        '
        Me.GridColumnNote.Caption = "Note"
        Me.GridColumnNote.ColumnEdit = Me.RepositoryItemMemoEdit1
        Me.GridColumnNote.FieldName = "Note"
        Me.GridColumnNote.Name = "GridColumnNote"
        Me.GridColumnNote.Visible = True
        Me.GridColumnNote.VisibleIndex = 2
        Me.GridColumnNote.Width = 299
        '
        'RepositoryItemMemoEdit1
        '
        Me.RepositoryItemMemoEdit1.Name = "RepositoryItemMemoEdit1"
        '
        'RepositoryItemTextEditPrintScore
        '
        Me.RepositoryItemTextEditPrintScore.AutoHeight = False
        Me.RepositoryItemTextEditPrintScore.Name = "RepositoryItemTextEditPrintScore"
        '
        'PracticeReadinessStepStaffSurveyListing
        '
        Me.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Appearance.Options.UseBackColor = True
        Me.Name = "PracticeReadinessStepStaffSurveyListing"
        Me.ScrollableControl.ResumeLayout(False)
        Me.ScrollableControl.PerformLayout()
        CType(Me.devGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemMemoEditQuestion, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemMemoEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEditPrintScore, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblHelpLink As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblInstruction As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents devGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumnVendorSelectionVendorEvaluationScoreID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnQuestionCategorySort As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnSpacer As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnQuestionCategory As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnEvaluationCategory As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemMemoEditQuestion As DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
    Friend WithEvents GridColumnScore As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemTrackBar1 As DevExpress.XtraEditors.Repository.RepositoryItemTrackBar
    Friend WithEvents GridColumnNote As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemMemoEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
    Friend WithEvents RepositoryItemTextEditPrintScore As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit

End Class
