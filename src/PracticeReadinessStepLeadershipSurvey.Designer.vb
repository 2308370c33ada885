<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class PracticeReadinessStepLeadershipSurvey
    Inherits ToolStepControl

    'Component overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Component Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Component Designer
    'It can be modified using the Component Designer.  Do not modify it
    'using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim TrackBarLabel6 As DevExpress.XtraEditors.Repository.TrackBarLabel = New DevExpress.XtraEditors.Repository.TrackBarLabel()
        Dim TrackBarLabel7 As DevExpress.XtraEditors.Repository.TrackBarLabel = New DevExpress.XtraEditors.Repository.TrackBarLabel()
        Dim TrackBarLabel8 As DevExpress.XtraEditors.Repository.TrackBarLabel = New DevExpress.XtraEditors.Repository.TrackBarLabel()
        Dim TrackBarLabel9 As DevExpress.XtraEditors.Repository.TrackBarLabel = New DevExpress.XtraEditors.Repository.TrackBarLabel()
        Dim TrackBarLabel10 As DevExpress.XtraEditors.Repository.TrackBarLabel = New DevExpress.XtraEditors.Repository.TrackBarLabel()
        Dim TrackBarLabel11 As DevExpress.XtraEditors.Repository.TrackBarLabel = New DevExpress.XtraEditors.Repository.TrackBarLabel()
        Me.lblHelpLink = New DevExpress.XtraEditors.LabelControl()
        Me.lblInstruction = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.devPicturePrint = New DevExpress.XtraEditors.PictureEdit()
        Me.devHyperLinkPrint = New DevExpress.XtraEditors.HyperLinkEdit()
        Me.devButtonDelete = New DevExpress.XtraEditors.SimpleButton()
        Me.devGrid = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumnSurveyDetailID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnSurveyHeaderID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnSectionTopicID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnSectionSortValue = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnTopicSortValue = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnQuestionID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnSection = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnTopic = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnSpacer = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnQuestion = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemMemoEditQuestion = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit()
        Me.GridColumnScore = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemTrackBar1 = New DevExpress.XtraEditors.Repository.RepositoryItemTrackBar()
        Me.GridColumnSpacer2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.devButtonAdd = New DevExpress.XtraEditors.SimpleButton()
        Me.RepositoryItemTextEditPrintScore = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.ScrollableControl.SuspendLayout()
        CType(Me.devPicturePrint.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devHyperLinkPrint.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMemoEditQuestion, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEditPrintScore, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ScrollableControl
        '
        Me.ScrollableControl.Appearance.BackColor = System.Drawing.Color.DarkGray
        Me.ScrollableControl.Appearance.Options.UseBackColor = True
        Me.ScrollableControl.Controls.Add(Me.devButtonAdd)
        Me.ScrollableControl.Controls.Add(Me.devPicturePrint)
        Me.ScrollableControl.Controls.Add(Me.devHyperLinkPrint)
        Me.ScrollableControl.Controls.Add(Me.devButtonDelete)
        Me.ScrollableControl.Controls.Add(Me.devGrid)
        Me.ScrollableControl.Controls.Add(Me.lblHelpLink)
        Me.ScrollableControl.Controls.Add(Me.lblInstruction)
        Me.ScrollableControl.Controls.Add(Me.LabelControl3)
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
        Me.lblInstruction.Size = New System.Drawing.Size(745, 20)
        Me.lblInstruction.TabIndex = 90
        Me.lblInstruction.Tag = "AUTO_STEPINSTRUCTION"
        Me.lblInstruction.Text = "Use this grid to take the Leadership Survey. Click Add Survey to begin."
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
        'devPicturePrint
        '
        Me.devPicturePrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.devPicturePrint.EditValue = My.Resources.Resources.print
        Me.devPicturePrint.Location = New System.Drawing.Point(575, 40)
        Me.devPicturePrint.Name = "devPicturePrint"
        Me.devPicturePrint.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.devPicturePrint.Properties.Appearance.Options.UseBackColor = True
        Me.devPicturePrint.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.devPicturePrint.Size = New System.Drawing.Size(37, 30)
        Me.devPicturePrint.TabIndex = 100
        Me.devPicturePrint.Tag = "AUTO_STEPPRINTIMAGE"
        '
        'devHyperLinkPrint
        '
        Me.devHyperLinkPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.devHyperLinkPrint.EditValue = "Print Form"
        Me.devHyperLinkPrint.Location = New System.Drawing.Point(613, 40)
        Me.devHyperLinkPrint.Margin = New System.Windows.Forms.Padding(0)
        Me.devHyperLinkPrint.Name = "devHyperLinkPrint"
        Me.devHyperLinkPrint.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.devHyperLinkPrint.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.devHyperLinkPrint.Properties.Appearance.Options.UseBackColor = True
        Me.devHyperLinkPrint.Properties.Appearance.Options.UseFont = True
        Me.devHyperLinkPrint.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.devHyperLinkPrint.Size = New System.Drawing.Size(74, 24)
        Me.devHyperLinkPrint.TabIndex = 99
        Me.devHyperLinkPrint.Tag = ""
        '
        'devButtonDelete
        '
        Me.devButtonDelete.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.devButtonDelete.Appearance.Options.UseFont = True
        Me.devButtonDelete.Enabled = False
        Me.devButtonDelete.Location = New System.Drawing.Point(172, 124)
        Me.devButtonDelete.LookAndFeel.SkinName = "Office 2013"
        Me.devButtonDelete.LookAndFeel.UseDefaultLookAndFeel = False
        Me.devButtonDelete.Name = "devButtonDelete"
        Me.devButtonDelete.Size = New System.Drawing.Size(144, 31)
        Me.devButtonDelete.TabIndex = 98
        Me.devButtonDelete.Text = "Delete Survey"
        '
        'devGrid
        '
        Me.devGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.devGrid.BackgroundImage = My.Resources.Resources.toolProviderIncentiveHeaderStandAlone
        Me.devGrid.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.devGrid.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.devGrid.Location = New System.Drawing.Point(22, 161)
        Me.devGrid.LookAndFeel.SkinName = "Office 2013"
        Me.devGrid.MainView = Me.GridView1
        Me.devGrid.Name = "devGrid"
        Me.devGrid.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemTrackBar1, Me.RepositoryItemMemoEditQuestion, Me.RepositoryItemTextEditPrintScore})
        Me.devGrid.Size = New System.Drawing.Size(739, 334)
        Me.devGrid.TabIndex = 97
        Me.devGrid.Tag = "AUTO_GRID"
        Me.devGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumnSurveyDetailID, Me.GridColumnSurveyHeaderID, Me.GridColumnSectionTopicID, Me.GridColumnSectionSortValue, Me.GridColumnTopicSortValue, Me.GridColumnQuestionID, Me.GridColumnSection, Me.GridColumnTopic, Me.GridColumnSpacer, Me.GridColumnQuestion, Me.GridColumnScore, Me.GridColumnSpacer2})
        Me.GridView1.GridControl = Me.devGrid
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsView.RowAutoHeight = True
        Me.GridView1.OptionsView.ShowViewCaption = True
        Me.GridView1.RowHeight = 60
        Me.GridView1.ViewCaption = " "
        '
        'GridColumnSurveyDetailID
        '
        Me.GridColumnSurveyDetailID.Caption = "SurveyDetailID"
        Me.GridColumnSurveyDetailID.FieldName = "SurveyDetailID"
        Me.GridColumnSurveyDetailID.Name = "GridColumnSurveyDetailID"
        Me.GridColumnSurveyDetailID.OptionsColumn.AllowFocus = False
        '
        'GridColumnSurveyHeaderID
        '
        Me.GridColumnSurveyHeaderID.Caption = "SurveyHeaderID"
        Me.GridColumnSurveyHeaderID.FieldName = "SurveyHeaderID"
        Me.GridColumnSurveyHeaderID.Name = "GridColumnSurveyHeaderID"
        Me.GridColumnSurveyHeaderID.OptionsColumn.AllowFocus = False
        '
        'GridColumnSectionTopicID
        '
        Me.GridColumnSectionTopicID.Caption = "SectionTopicID"
        Me.GridColumnSectionTopicID.FieldName = "SectionTopicID"
        Me.GridColumnSectionTopicID.Name = "GridColumnSectionTopicID"
        Me.GridColumnSectionTopicID.OptionsColumn.AllowFocus = False
        '
        'GridColumnSectionSortValue
        '
        Me.GridColumnSectionSortValue.Caption = "SectionSortValue"
        Me.GridColumnSectionSortValue.FieldName = "SectionSortValue"
        Me.GridColumnSectionSortValue.Name = "GridColumnSectionSortValue"
        Me.GridColumnSectionSortValue.OptionsColumn.AllowFocus = False
        '
        'GridColumnTopicSortValue
        '
        Me.GridColumnTopicSortValue.Caption = "TopicSortValue"
        Me.GridColumnTopicSortValue.FieldName = "TopicSortValue"
        Me.GridColumnTopicSortValue.Name = "GridColumnTopicSortValue"
        Me.GridColumnTopicSortValue.OptionsColumn.AllowFocus = False
        '
        'GridColumnQuestionID
        '
        Me.GridColumnQuestionID.Caption = "QuestionID"
        Me.GridColumnQuestionID.FieldName = "QuestionID"
        Me.GridColumnQuestionID.Name = "GridColumnQuestionID"
        Me.GridColumnQuestionID.OptionsColumn.AllowFocus = False
        '
        'GridColumnSection
        '
        Me.GridColumnSection.Caption = "Section"
        Me.GridColumnSection.FieldName = "Section"
        Me.GridColumnSection.Name = "GridColumnSection"
        Me.GridColumnSection.OptionsColumn.AllowFocus = False
        '
        'GridColumnTopic
        '
        Me.GridColumnTopic.Caption = "Topic"
        Me.GridColumnTopic.FieldName = "Topic"
        Me.GridColumnTopic.Name = "GridColumnTopic"
        Me.GridColumnTopic.OptionsColumn.AllowFocus = False
        '
        'GridColumnSpacer
        '
        Me.GridColumnSpacer.Caption = " "
        Me.GridColumnSpacer.FieldName = "Spacer"
        Me.GridColumnSpacer.Name = "GridColumnSpacer"
        Me.GridColumnSpacer.OptionsColumn.AllowFocus = False
        Me.GridColumnSpacer.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridColumnSpacer.OptionsFilter.AllowFilter = False
        Me.GridColumnSpacer.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        Me.GridColumnSpacer.Visible = True
        Me.GridColumnSpacer.VisibleIndex = 0
        '
        'GridColumnQuestion
        '
        Me.GridColumnQuestion.Caption = "Question"
        Me.GridColumnQuestion.ColumnEdit = Me.RepositoryItemMemoEditQuestion
        Me.GridColumnQuestion.FieldName = "Question"
        Me.GridColumnQuestion.Name = "GridColumnQuestion"
        Me.GridColumnQuestion.OptionsColumn.AllowFocus = False
        Me.GridColumnQuestion.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridColumnQuestion.OptionsFilter.AllowFilter = False
        Me.GridColumnQuestion.Tag = "AUTO_READONLYCOLUMN"
        Me.GridColumnQuestion.Visible = True
        Me.GridColumnQuestion.VisibleIndex = 1
        Me.GridColumnQuestion.Width = 566
        '
        'RepositoryItemMemoEditQuestion
        '
        Me.RepositoryItemMemoEditQuestion.Name = "RepositoryItemMemoEditQuestion"
        '
        'GridColumnScore
        '
        Me.GridColumnScore.AppearanceCell.Font = New System.Drawing.Font("Segoe UI Semibold", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridColumnScore.AppearanceCell.Options.UseFont = True
        Me.GridColumnScore.Caption = "Score"
        Me.GridColumnScore.ColumnEdit = Me.RepositoryItemTrackBar1
        Me.GridColumnScore.FieldName = "Score"
        Me.GridColumnScore.Name = "GridColumnScore"
        Me.GridColumnScore.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridColumnScore.OptionsFilter.AllowFilter = False
        Me.GridColumnScore.ToolTip = "Test tooltip"
        Me.GridColumnScore.Visible = True
        Me.GridColumnScore.VisibleIndex = 2
        Me.GridColumnScore.Width = 741
        '
        'RepositoryItemTrackBar1
        '
        Me.RepositoryItemTrackBar1.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RepositoryItemTrackBar1.AppearanceFocused.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RepositoryItemTrackBar1.AppearanceFocused.Options.UseBackColor = True
        Me.RepositoryItemTrackBar1.AppearanceFocused.Options.UseFont = True
        Me.RepositoryItemTrackBar1.AutoSize = False
        Me.RepositoryItemTrackBar1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.RepositoryItemTrackBar1.LabelAppearance.Options.UseTextOptions = True
        Me.RepositoryItemTrackBar1.LabelAppearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        TrackBarLabel6.Label = " "
        TrackBarLabel7.Label = "+ +"
        TrackBarLabel7.Value = 1
        TrackBarLabel8.Label = "+"
        TrackBarLabel8.Value = 2
        TrackBarLabel9.Label = "-"
        TrackBarLabel9.Value = 3
        TrackBarLabel10.Label = "- -"
        TrackBarLabel10.Value = 4
        TrackBarLabel11.Label = "D/K"
        TrackBarLabel11.Value = 5
        Me.RepositoryItemTrackBar1.Labels.AddRange(New DevExpress.XtraEditors.Repository.TrackBarLabel() {TrackBarLabel6, TrackBarLabel7, TrackBarLabel8, TrackBarLabel9, TrackBarLabel10, TrackBarLabel11})
        Me.RepositoryItemTrackBar1.LargeChange = 1
        Me.RepositoryItemTrackBar1.LookAndFeel.SkinName = "Seven Classic"
        Me.RepositoryItemTrackBar1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.RepositoryItemTrackBar1.Maximum = 5
        Me.RepositoryItemTrackBar1.Name = "RepositoryItemTrackBar1"
        Me.RepositoryItemTrackBar1.ShowLabels = True
        Me.RepositoryItemTrackBar1.ShowLabelsForHiddenTicks = True
        Me.RepositoryItemTrackBar1.ShowValueToolTip = True
        '
        'GridColumnSpacer2
        '
        Me.GridColumnSpacer2.Caption = " "
        Me.GridColumnSpacer2.FieldName = "Spacer2"
        Me.GridColumnSpacer2.Name = "GridColumnSpacer2"
        Me.GridColumnSpacer2.OptionsColumn.AllowFocus = False
        Me.GridColumnSpacer2.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridColumnSpacer2.OptionsFilter.AllowFilter = False
        Me.GridColumnSpacer2.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        Me.GridColumnSpacer2.Visible = True
        Me.GridColumnSpacer2.VisibleIndex = 3
        '
        'devButtonAdd
        '
        Me.devButtonAdd.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.devButtonAdd.Appearance.Options.UseFont = True
        Me.devButtonAdd.Location = New System.Drawing.Point(22, 124)
        Me.devButtonAdd.LookAndFeel.SkinName = "Office 2013"
        Me.devButtonAdd.LookAndFeel.UseDefaultLookAndFeel = False
        Me.devButtonAdd.Name = "devButtonAdd"
        Me.devButtonAdd.Size = New System.Drawing.Size(144, 31)
        Me.devButtonAdd.TabIndex = 101
        Me.devButtonAdd.Text = "Add Survey"
        '
        'RepositoryItemTextEditPrintScore
        '
        Me.RepositoryItemTextEditPrintScore.AutoHeight = False
        Me.RepositoryItemTextEditPrintScore.Name = "RepositoryItemTextEditPrintScore"
        '
        'PracticeReadinessStepLeadershipSurvey
        '
        Me.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Appearance.Options.UseBackColor = True
        Me.Name = "PracticeReadinessStepLeadershipSurvey"
        Me.ScrollableControl.ResumeLayout(False)
        Me.ScrollableControl.PerformLayout()
        CType(Me.devPicturePrint.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devHyperLinkPrint.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemMemoEditQuestion, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEditPrintScore, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblHelpLink As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblInstruction As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents devPicturePrint As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents devHyperLinkPrint As DevExpress.XtraEditors.HyperLinkEdit
    Friend WithEvents devButtonDelete As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents devGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumnSurveyDetailID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnSurveyHeaderID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnSectionTopicID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnSectionSortValue As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnTopicSortValue As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnQuestionID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnSection As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnTopic As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnSpacer As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnQuestion As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemMemoEditQuestion As DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
    Friend WithEvents GridColumnScore As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemTrackBar1 As DevExpress.XtraEditors.Repository.RepositoryItemTrackBar
    Friend WithEvents GridColumnSpacer2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents devButtonAdd As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents RepositoryItemTextEditPrintScore As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
End Class
