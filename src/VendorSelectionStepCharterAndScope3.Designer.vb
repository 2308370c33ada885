<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class VendorSelectionStepCharterAndScope3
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(VendorSelectionStepCharterAndScope3))
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.devMemoCommunications = New DevExpress.XtraEditors.MemoEdit()
        Me.devLinkInsertCommunications = New DevExpress.XtraEditors.HyperLinkEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.lblReadinessAssessmentDuration = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.devDateReadinessAssessmentFinish = New DevExpress.XtraEditors.DateEdit()
        Me.devDateReadinessAssessmentStart = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.devDateWorkflowRedesignFinish = New DevExpress.XtraEditors.DateEdit()
        Me.devDateWorkflowRedesignStart = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.lblWorkflowRedesignDuration = New DevExpress.XtraEditors.LabelControl()
        Me.lblVendorSelectionDuration = New DevExpress.XtraEditors.LabelControl()
        Me.devDateVendorSelectionFinish = New DevExpress.XtraEditors.DateEdit()
        Me.devDateVendorSelectionStart = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me.lblTrainingDuration = New DevExpress.XtraEditors.LabelControl()
        Me.devDateTrainingFinish = New DevExpress.XtraEditors.DateEdit()
        Me.devDateTrainingStart = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.devDateGoLiveStart = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl19 = New DevExpress.XtraEditors.LabelControl()
        Me.devMemoProjectChampionName = New DevExpress.XtraEditors.MemoEdit()
        Me.devMemoProjectChampionPhone = New DevExpress.XtraEditors.MemoEdit()
        Me.devMemoProjectChampionAddress = New DevExpress.XtraEditors.MemoEdit()
        Me.LabelControl20 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl21 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl22 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl23 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl24 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl25 = New DevExpress.XtraEditors.LabelControl()
        Me.devMemoProjectSponsorAddress = New DevExpress.XtraEditors.MemoEdit()
        Me.devMemoProjectSponsorPhone = New DevExpress.XtraEditors.MemoEdit()
        Me.devMemoProjectSponsorName = New DevExpress.XtraEditors.MemoEdit()
        Me.devMemoProjectManagerAddress = New DevExpress.XtraEditors.MemoEdit()
        Me.devMemoProjectManagerPhone = New DevExpress.XtraEditors.MemoEdit()
        Me.devMemoProjectManagerName = New DevExpress.XtraEditors.MemoEdit()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.devMemoProjectChampionCPhone = New DevExpress.XtraEditors.MemoEdit()
        Me.devMemoProjectSponsorCPhone = New DevExpress.XtraEditors.MemoEdit()
        Me.devMemoProjectManagerCPhone = New DevExpress.XtraEditors.MemoEdit()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.devMemoDecisionMakerName = New DevExpress.XtraEditors.MemoEdit()
        Me.devMemoDecisionMakerPhone = New DevExpress.XtraEditors.MemoEdit()
        Me.devMemoDecisionMakerCPhone = New DevExpress.XtraEditors.MemoEdit()
        Me.devMemoDecisionMakerAddress = New DevExpress.XtraEditors.MemoEdit()
        Me.devMemoDecisionMakerEmail = New DevExpress.XtraEditors.MemoEdit()
        Me.devMemoProjectManagerEmail = New DevExpress.XtraEditors.MemoEdit()
        Me.devMemoProjectChampionEmail = New DevExpress.XtraEditors.MemoEdit()
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl()
        Me.devLabelPageTitle = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl()
        Me.lblHelpLink = New DevExpress.XtraEditors.LabelControl()
        Me.ScrollableControl.SuspendLayout()
        CType(Me.devMemoCommunications.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devLinkInsertCommunications.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devDateReadinessAssessmentFinish.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devDateReadinessAssessmentFinish.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devDateReadinessAssessmentStart.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devDateReadinessAssessmentStart.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devDateWorkflowRedesignFinish.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devDateWorkflowRedesignFinish.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devDateWorkflowRedesignStart.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devDateWorkflowRedesignStart.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devDateVendorSelectionFinish.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devDateVendorSelectionFinish.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devDateVendorSelectionStart.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devDateVendorSelectionStart.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devDateTrainingFinish.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devDateTrainingFinish.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devDateTrainingStart.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devDateTrainingStart.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devDateGoLiveStart.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devDateGoLiveStart.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devMemoProjectChampionName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devMemoProjectChampionPhone.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devMemoProjectChampionAddress.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devMemoProjectSponsorAddress.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devMemoProjectSponsorPhone.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devMemoProjectSponsorName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devMemoProjectManagerAddress.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devMemoProjectManagerPhone.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devMemoProjectManagerName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devMemoProjectChampionCPhone.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devMemoProjectSponsorCPhone.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devMemoProjectManagerCPhone.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devMemoDecisionMakerName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devMemoDecisionMakerPhone.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devMemoDecisionMakerCPhone.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devMemoDecisionMakerAddress.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devMemoDecisionMakerEmail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devMemoProjectManagerEmail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devMemoProjectChampionEmail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ScrollableControl
        '
        Me.ScrollableControl.Appearance.BackColor = System.Drawing.Color.DarkGray
        Me.ScrollableControl.Appearance.Options.UseBackColor = True
        Me.ScrollableControl.Controls.Add(Me.lblHelpLink)
        Me.ScrollableControl.Controls.Add(Me.LabelControl16)
        Me.ScrollableControl.Controls.Add(Me.devLabelPageTitle)
        Me.ScrollableControl.Controls.Add(Me.devMemoDecisionMakerEmail)
        Me.ScrollableControl.Controls.Add(Me.devMemoProjectManagerEmail)
        Me.ScrollableControl.Controls.Add(Me.devMemoProjectChampionEmail)
        Me.ScrollableControl.Controls.Add(Me.LabelControl18)
        Me.ScrollableControl.Controls.Add(Me.devMemoDecisionMakerAddress)
        Me.ScrollableControl.Controls.Add(Me.devMemoDecisionMakerCPhone)
        Me.ScrollableControl.Controls.Add(Me.devMemoDecisionMakerPhone)
        Me.ScrollableControl.Controls.Add(Me.devMemoDecisionMakerName)
        Me.ScrollableControl.Controls.Add(Me.LabelControl14)
        Me.ScrollableControl.Controls.Add(Me.devMemoProjectManagerCPhone)
        Me.ScrollableControl.Controls.Add(Me.devMemoProjectSponsorCPhone)
        Me.ScrollableControl.Controls.Add(Me.devMemoProjectChampionCPhone)
        Me.ScrollableControl.Controls.Add(Me.LabelControl13)
        Me.ScrollableControl.Controls.Add(Me.devLinkInsertCommunications)
        Me.ScrollableControl.Controls.Add(Me.devMemoProjectManagerAddress)
        Me.ScrollableControl.Controls.Add(Me.devMemoProjectManagerPhone)
        Me.ScrollableControl.Controls.Add(Me.devMemoProjectManagerName)
        Me.ScrollableControl.Controls.Add(Me.devMemoProjectSponsorAddress)
        Me.ScrollableControl.Controls.Add(Me.devMemoProjectSponsorPhone)
        Me.ScrollableControl.Controls.Add(Me.devMemoProjectSponsorName)
        Me.ScrollableControl.Controls.Add(Me.LabelControl25)
        Me.ScrollableControl.Controls.Add(Me.LabelControl24)
        Me.ScrollableControl.Controls.Add(Me.LabelControl23)
        Me.ScrollableControl.Controls.Add(Me.LabelControl22)
        Me.ScrollableControl.Controls.Add(Me.LabelControl21)
        Me.ScrollableControl.Controls.Add(Me.LabelControl20)
        Me.ScrollableControl.Controls.Add(Me.devMemoProjectChampionAddress)
        Me.ScrollableControl.Controls.Add(Me.devMemoProjectChampionPhone)
        Me.ScrollableControl.Controls.Add(Me.devMemoProjectChampionName)
        Me.ScrollableControl.Controls.Add(Me.devDateGoLiveStart)
        Me.ScrollableControl.Controls.Add(Me.LabelControl19)
        Me.ScrollableControl.Controls.Add(Me.lblTrainingDuration)
        Me.ScrollableControl.Controls.Add(Me.devDateTrainingFinish)
        Me.ScrollableControl.Controls.Add(Me.devDateTrainingStart)
        Me.ScrollableControl.Controls.Add(Me.LabelControl17)
        Me.ScrollableControl.Controls.Add(Me.lblVendorSelectionDuration)
        Me.ScrollableControl.Controls.Add(Me.devDateVendorSelectionFinish)
        Me.ScrollableControl.Controls.Add(Me.devDateVendorSelectionStart)
        Me.ScrollableControl.Controls.Add(Me.LabelControl15)
        Me.ScrollableControl.Controls.Add(Me.lblWorkflowRedesignDuration)
        Me.ScrollableControl.Controls.Add(Me.LabelControl12)
        Me.ScrollableControl.Controls.Add(Me.devDateWorkflowRedesignFinish)
        Me.ScrollableControl.Controls.Add(Me.devDateWorkflowRedesignStart)
        Me.ScrollableControl.Controls.Add(Me.LabelControl11)
        Me.ScrollableControl.Controls.Add(Me.lblReadinessAssessmentDuration)
        Me.ScrollableControl.Controls.Add(Me.LabelControl8)
        Me.ScrollableControl.Controls.Add(Me.LabelControl9)
        Me.ScrollableControl.Controls.Add(Me.devDateReadinessAssessmentFinish)
        Me.ScrollableControl.Controls.Add(Me.devDateReadinessAssessmentStart)
        Me.ScrollableControl.Controls.Add(Me.LabelControl10)
        Me.ScrollableControl.Controls.Add(Me.LabelControl6)
        Me.ScrollableControl.Controls.Add(Me.LabelControl5)
        Me.ScrollableControl.Controls.Add(Me.LabelControl4)
        Me.ScrollableControl.Controls.Add(Me.devMemoCommunications)
        Me.ScrollableControl.Controls.Add(Me.LabelControl3)
        Me.ScrollableControl.Controls.Add(Me.LabelControl2)
        Me.ScrollableControl.Controls.Add(Me.LabelControl7)
        Me.ScrollableControl.Controls.Add(Me.LabelControl1)
        Me.ScrollableControl.FireScrollEventOnMouseWheel = True
        Me.ScrollableControl.Size = New System.Drawing.Size(782, 1066)
        '
        'LabelControl1
        '
        Me.LabelControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl1.Location = New System.Drawing.Point(19, 158)
        Me.LabelControl1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(735, 63)
        Me.LabelControl1.TabIndex = 2
        Me.LabelControl1.Text = resources.GetString("LabelControl1.Text")
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("Segoe UI", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl7.Appearance.ForeColor = System.Drawing.Color.LightSlateGray
        Me.LabelControl7.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl7.LineLocation = DevExpress.XtraEditors.LineLocation.Bottom
        Me.LabelControl7.Location = New System.Drawing.Point(19, 123)
        Me.LabelControl7.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(222, 31)
        Me.LabelControl7.TabIndex = 0
        Me.LabelControl7.Tag = "AUTO_GROUPTITLE"
        Me.LabelControl7.Text = "Communications Plan"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Segoe UI", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.ForeColor = System.Drawing.Color.LightSlateGray
        Me.LabelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl2.LineLocation = DevExpress.XtraEditors.LineLocation.Bottom
        Me.LabelControl2.Location = New System.Drawing.Point(19, 389)
        Me.LabelControl2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(302, 31)
        Me.LabelControl2.TabIndex = 4
        Me.LabelControl2.Tag = "AUTO_GROUPTITLE"
        Me.LabelControl2.Text = "Summary Milestone Schedule"
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Segoe UI", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Appearance.ForeColor = System.Drawing.Color.LightSlateGray
        Me.LabelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl3.LineLocation = DevExpress.XtraEditors.LineLocation.Bottom
        Me.LabelControl3.Location = New System.Drawing.Point(19, 638)
        Me.LabelControl3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(387, 31)
        Me.LabelControl3.TabIndex = 26
        Me.LabelControl3.Tag = "AUTO_GROUPTITLE"
        Me.LabelControl3.Text = "Project Roles and Contact Information"
        '
        'devMemoCommunications
        '
        Me.devMemoCommunications.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.devMemoCommunications.Location = New System.Drawing.Point(19, 230)
        Me.devMemoCommunications.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devMemoCommunications.Name = "devMemoCommunications"
        Me.devMemoCommunications.Properties.AcceptsTab = True
        Me.devMemoCommunications.Size = New System.Drawing.Size(735, 129)
        Me.devMemoCommunications.TabIndex = 2
        Me.devMemoCommunications.Tag = "AUTO_DATAENTRY"
        Me.devMemoCommunications.UseOptimizedRendering = True
        '
        'devLinkInsertCommunications
        '
        Me.devLinkInsertCommunications.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.devLinkInsertCommunications.EditValue = "Insert sample text"
        Me.devLinkInsertCommunications.Location = New System.Drawing.Point(631, 130)
        Me.devLinkInsertCommunications.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devLinkInsertCommunications.Name = "devLinkInsertCommunications"
        Me.devLinkInsertCommunications.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.devLinkInsertCommunications.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.devLinkInsertCommunications.Properties.Appearance.Options.UseBackColor = True
        Me.devLinkInsertCommunications.Properties.Appearance.Options.UseFont = True
        Me.devLinkInsertCommunications.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.devLinkInsertCommunications.Size = New System.Drawing.Size(123, 24)
        Me.devLinkInsertCommunications.TabIndex = 1
        '
        'LabelControl4
        '
        Me.LabelControl4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl4.Location = New System.Drawing.Point(19, 424)
        Me.LabelControl4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(613, 21)
        Me.LabelControl4.TabIndex = 5
        Me.LabelControl4.Text = "Include projected start date and finish date.  "
        '
        'LabelControl5
        '
        Me.LabelControl5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl5.Location = New System.Drawing.Point(19, 673)
        Me.LabelControl5.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(735, 42)
        Me.LabelControl5.TabIndex = 27
        Me.LabelControl5.Text = "Include person who has authority for the project charter and for signing off on k" & _
    "ey areas such as scope and budget changes, and completion. "
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(38, 896)
        Me.LabelControl6.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(0, 16)
        Me.LabelControl6.TabIndex = 13
        '
        'lblReadinessAssessmentDuration
        '
        Me.lblReadinessAssessmentDuration.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.lblReadinessAssessmentDuration.Location = New System.Drawing.Point(572, 476)
        Me.lblReadinessAssessmentDuration.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.lblReadinessAssessmentDuration.Name = "lblReadinessAssessmentDuration"
        Me.lblReadinessAssessmentDuration.Size = New System.Drawing.Size(64, 21)
        Me.lblReadinessAssessmentDuration.TabIndex = 9
        Me.lblReadinessAssessmentDuration.Text = " xxx days."
        Me.lblReadinessAssessmentDuration.Visible = False
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl8.Location = New System.Drawing.Point(445, 446)
        Me.LabelControl8.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(77, 21)
        Me.LabelControl8.TabIndex = 132
        Me.LabelControl8.Text = "Finish Date"
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl9.Location = New System.Drawing.Point(331, 446)
        Me.LabelControl9.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(69, 21)
        Me.LabelControl9.TabIndex = 130
        Me.LabelControl9.Text = "Start Date"
        '
        'devDateReadinessAssessmentFinish
        '
        Me.devDateReadinessAssessmentFinish.EditValue = Nothing
        Me.devDateReadinessAssessmentFinish.Location = New System.Drawing.Point(445, 473)
        Me.devDateReadinessAssessmentFinish.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devDateReadinessAssessmentFinish.Name = "devDateReadinessAssessmentFinish"
        Me.devDateReadinessAssessmentFinish.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.devDateReadinessAssessmentFinish.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.devDateReadinessAssessmentFinish.Properties.CalendarTimeProperties.CloseUpKey = New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.F4)
        Me.devDateReadinessAssessmentFinish.Properties.CalendarTimeProperties.PopupBorderStyle = DevExpress.XtraEditors.Controls.PopupBorderStyles.[Default]
        Me.devDateReadinessAssessmentFinish.Size = New System.Drawing.Size(86, 22)
        Me.devDateReadinessAssessmentFinish.TabIndex = 5
        Me.devDateReadinessAssessmentFinish.Tag = "AUTO_DATAENTRY"
        '
        'devDateReadinessAssessmentStart
        '
        Me.devDateReadinessAssessmentStart.EditValue = Nothing
        Me.devDateReadinessAssessmentStart.Location = New System.Drawing.Point(331, 473)
        Me.devDateReadinessAssessmentStart.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devDateReadinessAssessmentStart.Name = "devDateReadinessAssessmentStart"
        Me.devDateReadinessAssessmentStart.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.devDateReadinessAssessmentStart.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.devDateReadinessAssessmentStart.Properties.CalendarTimeProperties.CloseUpKey = New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.F4)
        Me.devDateReadinessAssessmentStart.Properties.CalendarTimeProperties.PopupBorderStyle = DevExpress.XtraEditors.Controls.PopupBorderStyles.[Default]
        Me.devDateReadinessAssessmentStart.Size = New System.Drawing.Size(86, 22)
        Me.devDateReadinessAssessmentStart.TabIndex = 4
        Me.devDateReadinessAssessmentStart.Tag = "AUTO_DATAENTRY"
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl10.Location = New System.Drawing.Point(101, 472)
        Me.LabelControl10.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(224, 21)
        Me.LabelControl10.TabIndex = 3
        Me.LabelControl10.Text = "Readiness Assessment complete"
        '
        'devDateWorkflowRedesignFinish
        '
        Me.devDateWorkflowRedesignFinish.EditValue = Nothing
        Me.devDateWorkflowRedesignFinish.Location = New System.Drawing.Point(445, 496)
        Me.devDateWorkflowRedesignFinish.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devDateWorkflowRedesignFinish.Name = "devDateWorkflowRedesignFinish"
        Me.devDateWorkflowRedesignFinish.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.devDateWorkflowRedesignFinish.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.devDateWorkflowRedesignFinish.Properties.CalendarTimeProperties.CloseUpKey = New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.F4)
        Me.devDateWorkflowRedesignFinish.Properties.CalendarTimeProperties.PopupBorderStyle = DevExpress.XtraEditors.Controls.PopupBorderStyles.[Default]
        Me.devDateWorkflowRedesignFinish.Size = New System.Drawing.Size(86, 22)
        Me.devDateWorkflowRedesignFinish.TabIndex = 8
        Me.devDateWorkflowRedesignFinish.Tag = "AUTO_DATAENTRY"
        '
        'devDateWorkflowRedesignStart
        '
        Me.devDateWorkflowRedesignStart.EditValue = Nothing
        Me.devDateWorkflowRedesignStart.Location = New System.Drawing.Point(331, 496)
        Me.devDateWorkflowRedesignStart.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devDateWorkflowRedesignStart.Name = "devDateWorkflowRedesignStart"
        Me.devDateWorkflowRedesignStart.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.devDateWorkflowRedesignStart.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.devDateWorkflowRedesignStart.Properties.CalendarTimeProperties.CloseUpKey = New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.F4)
        Me.devDateWorkflowRedesignStart.Properties.CalendarTimeProperties.PopupBorderStyle = DevExpress.XtraEditors.Controls.PopupBorderStyles.[Default]
        Me.devDateWorkflowRedesignStart.Size = New System.Drawing.Size(86, 22)
        Me.devDateWorkflowRedesignStart.TabIndex = 7
        Me.devDateWorkflowRedesignStart.Tag = "AUTO_DATAENTRY"
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl11.Location = New System.Drawing.Point(187, 495)
        Me.LabelControl11.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(138, 21)
        Me.LabelControl11.TabIndex = 6
        Me.LabelControl11.Text = "Workflow re-design"
        '
        'LabelControl12
        '
        Me.LabelControl12.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl12.Location = New System.Drawing.Point(575, 446)
        Me.LabelControl12.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(61, 21)
        Me.LabelControl12.TabIndex = 138
        Me.LabelControl12.Text = "Duration"
        '
        'lblWorkflowRedesignDuration
        '
        Me.lblWorkflowRedesignDuration.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.lblWorkflowRedesignDuration.Location = New System.Drawing.Point(572, 499)
        Me.lblWorkflowRedesignDuration.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.lblWorkflowRedesignDuration.Name = "lblWorkflowRedesignDuration"
        Me.lblWorkflowRedesignDuration.Size = New System.Drawing.Size(64, 21)
        Me.lblWorkflowRedesignDuration.TabIndex = 13
        Me.lblWorkflowRedesignDuration.Text = " xxx days."
        Me.lblWorkflowRedesignDuration.Visible = False
        '
        'lblVendorSelectionDuration
        '
        Me.lblVendorSelectionDuration.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.lblVendorSelectionDuration.Location = New System.Drawing.Point(572, 521)
        Me.lblVendorSelectionDuration.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.lblVendorSelectionDuration.Name = "lblVendorSelectionDuration"
        Me.lblVendorSelectionDuration.Size = New System.Drawing.Size(64, 21)
        Me.lblVendorSelectionDuration.TabIndex = 17
        Me.lblVendorSelectionDuration.Text = " xxx days."
        Me.lblVendorSelectionDuration.Visible = False
        '
        'devDateVendorSelectionFinish
        '
        Me.devDateVendorSelectionFinish.EditValue = Nothing
        Me.devDateVendorSelectionFinish.Location = New System.Drawing.Point(445, 519)
        Me.devDateVendorSelectionFinish.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devDateVendorSelectionFinish.Name = "devDateVendorSelectionFinish"
        Me.devDateVendorSelectionFinish.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.devDateVendorSelectionFinish.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.devDateVendorSelectionFinish.Properties.CalendarTimeProperties.CloseUpKey = New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.F4)
        Me.devDateVendorSelectionFinish.Properties.CalendarTimeProperties.PopupBorderStyle = DevExpress.XtraEditors.Controls.PopupBorderStyles.[Default]
        Me.devDateVendorSelectionFinish.Size = New System.Drawing.Size(86, 22)
        Me.devDateVendorSelectionFinish.TabIndex = 11
        Me.devDateVendorSelectionFinish.Tag = "AUTO_DATAENTRY"
        '
        'devDateVendorSelectionStart
        '
        Me.devDateVendorSelectionStart.EditValue = Nothing
        Me.devDateVendorSelectionStart.Location = New System.Drawing.Point(331, 519)
        Me.devDateVendorSelectionStart.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devDateVendorSelectionStart.Name = "devDateVendorSelectionStart"
        Me.devDateVendorSelectionStart.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.devDateVendorSelectionStart.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.devDateVendorSelectionStart.Properties.CalendarTimeProperties.CloseUpKey = New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.F4)
        Me.devDateVendorSelectionStart.Properties.CalendarTimeProperties.PopupBorderStyle = DevExpress.XtraEditors.Controls.PopupBorderStyles.[Default]
        Me.devDateVendorSelectionStart.Size = New System.Drawing.Size(86, 22)
        Me.devDateVendorSelectionStart.TabIndex = 10
        Me.devDateVendorSelectionStart.Tag = "AUTO_DATAENTRY"
        '
        'LabelControl15
        '
        Me.LabelControl15.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl15.Location = New System.Drawing.Point(97, 516)
        Me.LabelControl15.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(228, 21)
        Me.LabelControl15.TabIndex = 9
        Me.LabelControl15.Text = "Vendor selection/contract signed"
        '
        'lblTrainingDuration
        '
        Me.lblTrainingDuration.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.lblTrainingDuration.Location = New System.Drawing.Point(572, 544)
        Me.lblTrainingDuration.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.lblTrainingDuration.Name = "lblTrainingDuration"
        Me.lblTrainingDuration.Size = New System.Drawing.Size(64, 21)
        Me.lblTrainingDuration.TabIndex = 21
        Me.lblTrainingDuration.Text = " xxx days."
        Me.lblTrainingDuration.Visible = False
        '
        'devDateTrainingFinish
        '
        Me.devDateTrainingFinish.EditValue = Nothing
        Me.devDateTrainingFinish.Location = New System.Drawing.Point(445, 542)
        Me.devDateTrainingFinish.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devDateTrainingFinish.Name = "devDateTrainingFinish"
        Me.devDateTrainingFinish.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.devDateTrainingFinish.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.devDateTrainingFinish.Properties.CalendarTimeProperties.CloseUpKey = New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.F4)
        Me.devDateTrainingFinish.Properties.CalendarTimeProperties.PopupBorderStyle = DevExpress.XtraEditors.Controls.PopupBorderStyles.[Default]
        Me.devDateTrainingFinish.Size = New System.Drawing.Size(86, 22)
        Me.devDateTrainingFinish.TabIndex = 14
        Me.devDateTrainingFinish.Tag = "AUTO_DATAENTRY"
        '
        'devDateTrainingStart
        '
        Me.devDateTrainingStart.EditValue = Nothing
        Me.devDateTrainingStart.Location = New System.Drawing.Point(331, 542)
        Me.devDateTrainingStart.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devDateTrainingStart.Name = "devDateTrainingStart"
        Me.devDateTrainingStart.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.devDateTrainingStart.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.devDateTrainingStart.Properties.CalendarTimeProperties.CloseUpKey = New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.F4)
        Me.devDateTrainingStart.Properties.CalendarTimeProperties.PopupBorderStyle = DevExpress.XtraEditors.Controls.PopupBorderStyles.[Default]
        Me.devDateTrainingStart.Size = New System.Drawing.Size(86, 22)
        Me.devDateTrainingStart.TabIndex = 13
        Me.devDateTrainingStart.Tag = "AUTO_DATAENTRY"
        '
        'LabelControl17
        '
        Me.LabelControl17.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl17.Location = New System.Drawing.Point(268, 541)
        Me.LabelControl17.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(57, 21)
        Me.LabelControl17.TabIndex = 12
        Me.LabelControl17.Text = "Training"
        '
        'devDateGoLiveStart
        '
        Me.devDateGoLiveStart.EditValue = Nothing
        Me.devDateGoLiveStart.Location = New System.Drawing.Point(331, 564)
        Me.devDateGoLiveStart.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devDateGoLiveStart.Name = "devDateGoLiveStart"
        Me.devDateGoLiveStart.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.devDateGoLiveStart.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.devDateGoLiveStart.Properties.CalendarTimeProperties.CloseUpKey = New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.F4)
        Me.devDateGoLiveStart.Properties.CalendarTimeProperties.PopupBorderStyle = DevExpress.XtraEditors.Controls.PopupBorderStyles.[Default]
        Me.devDateGoLiveStart.Size = New System.Drawing.Size(86, 22)
        Me.devDateGoLiveStart.TabIndex = 16
        Me.devDateGoLiveStart.Tag = "AUTO_DATAENTRY"
        '
        'LabelControl19
        '
        Me.LabelControl19.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl19.Location = New System.Drawing.Point(275, 563)
        Me.LabelControl19.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl19.Name = "LabelControl19"
        Me.LabelControl19.Size = New System.Drawing.Size(50, 21)
        Me.LabelControl19.TabIndex = 15
        Me.LabelControl19.Text = "Go-live"
        '
        'devMemoProjectChampionName
        '
        Me.devMemoProjectChampionName.Location = New System.Drawing.Point(103, 900)
        Me.devMemoProjectChampionName.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devMemoProjectChampionName.Name = "devMemoProjectChampionName"
        Me.devMemoProjectChampionName.Properties.AcceptsTab = True
        Me.devMemoProjectChampionName.Size = New System.Drawing.Size(122, 41)
        Me.devMemoProjectChampionName.TabIndex = 30
        Me.devMemoProjectChampionName.Tag = "AUTO_DATAENTRY"
        Me.devMemoProjectChampionName.UseOptimizedRendering = True
        '
        'devMemoProjectChampionPhone
        '
        Me.devMemoProjectChampionPhone.Location = New System.Drawing.Point(379, 903)
        Me.devMemoProjectChampionPhone.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devMemoProjectChampionPhone.Name = "devMemoProjectChampionPhone"
        Me.devMemoProjectChampionPhone.Properties.AcceptsTab = True
        Me.devMemoProjectChampionPhone.Size = New System.Drawing.Size(109, 41)
        Me.devMemoProjectChampionPhone.TabIndex = 32
        Me.devMemoProjectChampionPhone.Tag = "AUTO_DATAENTRY"
        Me.devMemoProjectChampionPhone.UseOptimizedRendering = True
        '
        'devMemoProjectChampionAddress
        '
        Me.devMemoProjectChampionAddress.Location = New System.Drawing.Point(231, 903)
        Me.devMemoProjectChampionAddress.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devMemoProjectChampionAddress.Name = "devMemoProjectChampionAddress"
        Me.devMemoProjectChampionAddress.Properties.AcceptsTab = True
        Me.devMemoProjectChampionAddress.Size = New System.Drawing.Size(140, 41)
        Me.devMemoProjectChampionAddress.TabIndex = 31
        Me.devMemoProjectChampionAddress.Tag = "AUTO_DATAENTRY"
        Me.devMemoProjectChampionAddress.UseOptimizedRendering = True
        '
        'LabelControl20
        '
        Me.LabelControl20.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl20.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl20.Location = New System.Drawing.Point(19, 904)
        Me.LabelControl20.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl20.Name = "LabelControl20"
        Me.LabelControl20.Size = New System.Drawing.Size(74, 42)
        Me.LabelControl20.TabIndex = 29
        Me.LabelControl20.Text = "Project Champion"
        '
        'LabelControl21
        '
        Me.LabelControl21.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl21.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl21.Location = New System.Drawing.Point(15, 959)
        Me.LabelControl21.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl21.Name = "LabelControl21"
        Me.LabelControl21.Size = New System.Drawing.Size(77, 42)
        Me.LabelControl21.TabIndex = 35
        Me.LabelControl21.Text = "Project Sponsors"
        Me.LabelControl21.Visible = False
        '
        'LabelControl22
        '
        Me.LabelControl22.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl22.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl22.Location = New System.Drawing.Point(19, 847)
        Me.LabelControl22.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl22.Name = "LabelControl22"
        Me.LabelControl22.Size = New System.Drawing.Size(74, 42)
        Me.LabelControl22.TabIndex = 23
        Me.LabelControl22.Text = "Project Manager"
        '
        'LabelControl23
        '
        Me.LabelControl23.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl23.Location = New System.Drawing.Point(103, 758)
        Me.LabelControl23.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl23.Name = "LabelControl23"
        Me.LabelControl23.Size = New System.Drawing.Size(42, 21)
        Me.LabelControl23.TabIndex = 158
        Me.LabelControl23.Text = "Name"
        '
        'LabelControl24
        '
        Me.LabelControl24.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl24.Location = New System.Drawing.Point(382, 758)
        Me.LabelControl24.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl24.Name = "LabelControl24"
        Me.LabelControl24.Size = New System.Drawing.Size(44, 21)
        Me.LabelControl24.TabIndex = 159
        Me.LabelControl24.Text = "Phone"
        '
        'LabelControl25
        '
        Me.LabelControl25.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl25.Location = New System.Drawing.Point(231, 758)
        Me.LabelControl25.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl25.Name = "LabelControl25"
        Me.LabelControl25.Size = New System.Drawing.Size(56, 21)
        Me.LabelControl25.TabIndex = 160
        Me.LabelControl25.Text = "Address"
        '
        'devMemoProjectSponsorAddress
        '
        Me.devMemoProjectSponsorAddress.Location = New System.Drawing.Point(230, 959)
        Me.devMemoProjectSponsorAddress.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devMemoProjectSponsorAddress.Name = "devMemoProjectSponsorAddress"
        Me.devMemoProjectSponsorAddress.Properties.AcceptsTab = True
        Me.devMemoProjectSponsorAddress.Size = New System.Drawing.Size(139, 41)
        Me.devMemoProjectSponsorAddress.TabIndex = 37
        Me.devMemoProjectSponsorAddress.Tag = "AUTO_DATAENTRY"
        Me.devMemoProjectSponsorAddress.UseOptimizedRendering = True
        Me.devMemoProjectSponsorAddress.Visible = False
        '
        'devMemoProjectSponsorPhone
        '
        Me.devMemoProjectSponsorPhone.Location = New System.Drawing.Point(378, 958)
        Me.devMemoProjectSponsorPhone.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devMemoProjectSponsorPhone.Name = "devMemoProjectSponsorPhone"
        Me.devMemoProjectSponsorPhone.Properties.AcceptsTab = True
        Me.devMemoProjectSponsorPhone.Size = New System.Drawing.Size(110, 41)
        Me.devMemoProjectSponsorPhone.TabIndex = 38
        Me.devMemoProjectSponsorPhone.Tag = "AUTO_DATAENTRY"
        Me.devMemoProjectSponsorPhone.UseOptimizedRendering = True
        Me.devMemoProjectSponsorPhone.Visible = False
        '
        'devMemoProjectSponsorName
        '
        Me.devMemoProjectSponsorName.Location = New System.Drawing.Point(102, 958)
        Me.devMemoProjectSponsorName.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devMemoProjectSponsorName.Name = "devMemoProjectSponsorName"
        Me.devMemoProjectSponsorName.Properties.AcceptsTab = True
        Me.devMemoProjectSponsorName.Size = New System.Drawing.Size(122, 41)
        Me.devMemoProjectSponsorName.TabIndex = 36
        Me.devMemoProjectSponsorName.Tag = "AUTO_DATAENTRY"
        Me.devMemoProjectSponsorName.UseOptimizedRendering = True
        Me.devMemoProjectSponsorName.Visible = False
        '
        'devMemoProjectManagerAddress
        '
        Me.devMemoProjectManagerAddress.Location = New System.Drawing.Point(231, 846)
        Me.devMemoProjectManagerAddress.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devMemoProjectManagerAddress.Name = "devMemoProjectManagerAddress"
        Me.devMemoProjectManagerAddress.Properties.AcceptsTab = True
        Me.devMemoProjectManagerAddress.Size = New System.Drawing.Size(139, 41)
        Me.devMemoProjectManagerAddress.TabIndex = 25
        Me.devMemoProjectManagerAddress.Tag = "AUTO_DATAENTRY"
        Me.devMemoProjectManagerAddress.UseOptimizedRendering = True
        '
        'devMemoProjectManagerPhone
        '
        Me.devMemoProjectManagerPhone.Location = New System.Drawing.Point(378, 848)
        Me.devMemoProjectManagerPhone.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devMemoProjectManagerPhone.Name = "devMemoProjectManagerPhone"
        Me.devMemoProjectManagerPhone.Properties.AcceptsTab = True
        Me.devMemoProjectManagerPhone.Size = New System.Drawing.Size(110, 41)
        Me.devMemoProjectManagerPhone.TabIndex = 26
        Me.devMemoProjectManagerPhone.Tag = "AUTO_DATAENTRY"
        Me.devMemoProjectManagerPhone.UseOptimizedRendering = True
        '
        'devMemoProjectManagerName
        '
        Me.devMemoProjectManagerName.Location = New System.Drawing.Point(102, 846)
        Me.devMemoProjectManagerName.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devMemoProjectManagerName.Name = "devMemoProjectManagerName"
        Me.devMemoProjectManagerName.Properties.AcceptsTab = True
        Me.devMemoProjectManagerName.Size = New System.Drawing.Size(122, 41)
        Me.devMemoProjectManagerName.TabIndex = 24
        Me.devMemoProjectManagerName.Tag = "AUTO_DATAENTRY"
        Me.devMemoProjectManagerName.UseOptimizedRendering = True
        '
        'LabelControl13
        '
        Me.LabelControl13.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl13.Location = New System.Drawing.Point(494, 758)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(26, 21)
        Me.LabelControl13.TabIndex = 163
        Me.LabelControl13.Text = "Cell"
        '
        'devMemoProjectChampionCPhone
        '
        Me.devMemoProjectChampionCPhone.Location = New System.Drawing.Point(494, 903)
        Me.devMemoProjectChampionCPhone.Name = "devMemoProjectChampionCPhone"
        Me.devMemoProjectChampionCPhone.Size = New System.Drawing.Size(95, 41)
        Me.devMemoProjectChampionCPhone.TabIndex = 33
        Me.devMemoProjectChampionCPhone.Tag = "AUTO_DATAENTRY"
        Me.devMemoProjectChampionCPhone.UseOptimizedRendering = True
        '
        'devMemoProjectSponsorCPhone
        '
        Me.devMemoProjectSponsorCPhone.Location = New System.Drawing.Point(494, 959)
        Me.devMemoProjectSponsorCPhone.Name = "devMemoProjectSponsorCPhone"
        Me.devMemoProjectSponsorCPhone.Size = New System.Drawing.Size(95, 41)
        Me.devMemoProjectSponsorCPhone.TabIndex = 39
        Me.devMemoProjectSponsorCPhone.Tag = "AUTO_DATAENTRY"
        Me.devMemoProjectSponsorCPhone.UseOptimizedRendering = True
        Me.devMemoProjectSponsorCPhone.Visible = False
        '
        'devMemoProjectManagerCPhone
        '
        Me.devMemoProjectManagerCPhone.Location = New System.Drawing.Point(494, 848)
        Me.devMemoProjectManagerCPhone.Name = "devMemoProjectManagerCPhone"
        Me.devMemoProjectManagerCPhone.Size = New System.Drawing.Size(95, 39)
        Me.devMemoProjectManagerCPhone.TabIndex = 27
        Me.devMemoProjectManagerCPhone.Tag = "AUTO_DATAENTRY"
        Me.devMemoProjectManagerCPhone.UseOptimizedRendering = True
        '
        'LabelControl14
        '
        Me.LabelControl14.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl14.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl14.Location = New System.Drawing.Point(19, 787)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(66, 42)
        Me.LabelControl14.TabIndex = 17
        Me.LabelControl14.Text = "Decision Maker"
        '
        'devMemoDecisionMakerName
        '
        Me.devMemoDecisionMakerName.Location = New System.Drawing.Point(102, 789)
        Me.devMemoDecisionMakerName.Name = "devMemoDecisionMakerName"
        Me.devMemoDecisionMakerName.Size = New System.Drawing.Size(121, 40)
        Me.devMemoDecisionMakerName.TabIndex = 18
        Me.devMemoDecisionMakerName.Tag = "AUTO_DATAENTRY"
        Me.devMemoDecisionMakerName.UseOptimizedRendering = True
        '
        'devMemoDecisionMakerPhone
        '
        Me.devMemoDecisionMakerPhone.Location = New System.Drawing.Point(378, 786)
        Me.devMemoDecisionMakerPhone.Name = "devMemoDecisionMakerPhone"
        Me.devMemoDecisionMakerPhone.Size = New System.Drawing.Size(108, 45)
        Me.devMemoDecisionMakerPhone.TabIndex = 20
        Me.devMemoDecisionMakerPhone.Tag = "AUTO_DATAENTRY"
        Me.devMemoDecisionMakerPhone.UseOptimizedRendering = True
        '
        'devMemoDecisionMakerCPhone
        '
        Me.devMemoDecisionMakerCPhone.Location = New System.Drawing.Point(493, 786)
        Me.devMemoDecisionMakerCPhone.Name = "devMemoDecisionMakerCPhone"
        Me.devMemoDecisionMakerCPhone.Size = New System.Drawing.Size(96, 45)
        Me.devMemoDecisionMakerCPhone.TabIndex = 21
        Me.devMemoDecisionMakerCPhone.Tag = "AUTO_DATAENTRY"
        Me.devMemoDecisionMakerCPhone.UseOptimizedRendering = True
        '
        'devMemoDecisionMakerAddress
        '
        Me.devMemoDecisionMakerAddress.Location = New System.Drawing.Point(229, 787)
        Me.devMemoDecisionMakerAddress.Name = "devMemoDecisionMakerAddress"
        Me.devMemoDecisionMakerAddress.Size = New System.Drawing.Size(141, 43)
        Me.devMemoDecisionMakerAddress.TabIndex = 19
        Me.devMemoDecisionMakerAddress.Tag = "AUTO_DATAENTRY"
        Me.devMemoDecisionMakerAddress.UseOptimizedRendering = True
        '
        'devMemoDecisionMakerEmail
        '
        Me.devMemoDecisionMakerEmail.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.devMemoDecisionMakerEmail.Location = New System.Drawing.Point(595, 788)
        Me.devMemoDecisionMakerEmail.MaximumSize = New System.Drawing.Size(249, 45)
        Me.devMemoDecisionMakerEmail.MinimumSize = New System.Drawing.Size(149, 41)
        Me.devMemoDecisionMakerEmail.Name = "devMemoDecisionMakerEmail"
        Me.devMemoDecisionMakerEmail.Size = New System.Drawing.Size(149, 45)
        Me.devMemoDecisionMakerEmail.TabIndex = 22
        Me.devMemoDecisionMakerEmail.Tag = "AUTO_DATAENTRY"
        Me.devMemoDecisionMakerEmail.UseOptimizedRendering = True
        '
        'devMemoProjectManagerEmail
        '
        Me.devMemoProjectManagerEmail.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.devMemoProjectManagerEmail.Location = New System.Drawing.Point(595, 846)
        Me.devMemoProjectManagerEmail.MaximumSize = New System.Drawing.Size(249, 45)
        Me.devMemoProjectManagerEmail.MinimumSize = New System.Drawing.Size(149, 41)
        Me.devMemoProjectManagerEmail.Name = "devMemoProjectManagerEmail"
        Me.devMemoProjectManagerEmail.Size = New System.Drawing.Size(149, 45)
        Me.devMemoProjectManagerEmail.TabIndex = 28
        Me.devMemoProjectManagerEmail.Tag = "AUTO_DATAENTRY"
        Me.devMemoProjectManagerEmail.UseOptimizedRendering = True
        '
        'devMemoProjectChampionEmail
        '
        Me.devMemoProjectChampionEmail.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.devMemoProjectChampionEmail.Location = New System.Drawing.Point(595, 905)
        Me.devMemoProjectChampionEmail.MaximumSize = New System.Drawing.Size(249, 45)
        Me.devMemoProjectChampionEmail.MinimumSize = New System.Drawing.Size(149, 41)
        Me.devMemoProjectChampionEmail.Name = "devMemoProjectChampionEmail"
        Me.devMemoProjectChampionEmail.Size = New System.Drawing.Size(149, 45)
        Me.devMemoProjectChampionEmail.TabIndex = 34
        Me.devMemoProjectChampionEmail.Tag = "AUTO_DATAENTRY"
        Me.devMemoProjectChampionEmail.UseOptimizedRendering = True
        '
        'LabelControl18
        '
        Me.LabelControl18.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl18.Location = New System.Drawing.Point(595, 758)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(38, 21)
        Me.LabelControl18.TabIndex = 174
        Me.LabelControl18.Text = "Email"
        '
        'devLabelPageTitle
        '
        Me.devLabelPageTitle.Appearance.Font = New System.Drawing.Font("Segoe UI", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.devLabelPageTitle.Appearance.ForeColor = System.Drawing.Color.LightSlateGray
        Me.devLabelPageTitle.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.devLabelPageTitle.LineLocation = DevExpress.XtraEditors.LineLocation.Bottom
        Me.devLabelPageTitle.Location = New System.Drawing.Point(19, 26)
        Me.devLabelPageTitle.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devLabelPageTitle.Name = "devLabelPageTitle"
        Me.devLabelPageTitle.Size = New System.Drawing.Size(101, 31)
        Me.devLabelPageTitle.TabIndex = 180
        Me.devLabelPageTitle.Tag = "AUTO_PAGETITLE"
        Me.devLabelPageTitle.Text = "Page Title"
        '
        'LabelControl16
        '
        Me.LabelControl16.Location = New System.Drawing.Point(19, 1035)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(12, 16)
        Me.LabelControl16.TabIndex = 181
        Me.LabelControl16.Text = "   "
        '
        'lblHelpLink
        '
        Me.lblHelpLink.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblHelpLink.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Underline)
        Me.lblHelpLink.Appearance.Image = My.Resources.Resources.infoIcon
        Me.lblHelpLink.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblHelpLink.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.lblHelpLink.Location = New System.Drawing.Point(697, 33)
        Me.lblHelpLink.Margin = New System.Windows.Forms.Padding(0)
        Me.lblHelpLink.MaximumSize = New System.Drawing.Size(350, 46)
        Me.lblHelpLink.Name = "lblHelpLink"
        Me.lblHelpLink.Size = New System.Drawing.Size(57, 24)
        Me.lblHelpLink.TabIndex = 0
        Me.lblHelpLink.Tag = "AUTO_STEPHELP"
        Me.lblHelpLink.Text = "&Help"
        '
        'Appearance
        '
        Me.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Appearance.Options.UseBackColor = True
        '
        'VendorSelectionStepCharterAndScope3
        '
        Me.Name = "VendorSelectionStepCharterAndScope3"
        Me.Size = New System.Drawing.Size(782, 1066)
        Me.ScrollableControl.ResumeLayout(False)
        Me.ScrollableControl.PerformLayout()
        CType(Me.devMemoCommunications.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devLinkInsertCommunications.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devDateReadinessAssessmentFinish.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devDateReadinessAssessmentFinish.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devDateReadinessAssessmentStart.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devDateReadinessAssessmentStart.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devDateWorkflowRedesignFinish.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devDateWorkflowRedesignFinish.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devDateWorkflowRedesignStart.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devDateWorkflowRedesignStart.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devDateVendorSelectionFinish.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devDateVendorSelectionFinish.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devDateVendorSelectionStart.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devDateVendorSelectionStart.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devDateTrainingFinish.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devDateTrainingFinish.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devDateTrainingStart.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devDateTrainingStart.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devDateGoLiveStart.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devDateGoLiveStart.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devMemoProjectChampionName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devMemoProjectChampionPhone.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devMemoProjectChampionAddress.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devMemoProjectSponsorAddress.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devMemoProjectSponsorPhone.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devMemoProjectSponsorName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devMemoProjectManagerAddress.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devMemoProjectManagerPhone.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devMemoProjectManagerName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devMemoProjectChampionCPhone.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devMemoProjectSponsorCPhone.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devMemoProjectManagerCPhone.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devMemoDecisionMakerName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devMemoDecisionMakerPhone.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devMemoDecisionMakerCPhone.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devMemoDecisionMakerAddress.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devMemoDecisionMakerEmail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devMemoProjectManagerEmail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devMemoProjectChampionEmail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents devMemoCommunications As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents devLinkInsertCommunications As DevExpress.XtraEditors.HyperLinkEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents devDateGoLiveStart As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl19 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTrainingDuration As DevExpress.XtraEditors.LabelControl
    Friend WithEvents devDateTrainingFinish As DevExpress.XtraEditors.DateEdit
    Friend WithEvents devDateTrainingStart As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblVendorSelectionDuration As DevExpress.XtraEditors.LabelControl
    Friend WithEvents devDateVendorSelectionFinish As DevExpress.XtraEditors.DateEdit
    Friend WithEvents devDateVendorSelectionStart As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl15 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblWorkflowRedesignDuration As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents devDateWorkflowRedesignFinish As DevExpress.XtraEditors.DateEdit
    Friend WithEvents devDateWorkflowRedesignStart As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblReadinessAssessmentDuration As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents devDateReadinessAssessmentFinish As DevExpress.XtraEditors.DateEdit
    Friend WithEvents devDateReadinessAssessmentStart As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl25 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl24 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl23 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl22 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl21 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl20 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents devMemoProjectChampionAddress As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents devMemoProjectChampionPhone As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents devMemoProjectChampionName As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents devMemoProjectManagerAddress As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents devMemoProjectManagerPhone As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents devMemoProjectManagerName As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents devMemoProjectSponsorAddress As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents devMemoProjectSponsorPhone As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents devMemoProjectSponsorName As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents devMemoProjectManagerCPhone As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents devMemoProjectSponsorCPhone As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents devMemoProjectChampionCPhone As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents devMemoDecisionMakerAddress As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents devMemoDecisionMakerCPhone As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents devMemoDecisionMakerPhone As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents devMemoDecisionMakerName As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents devMemoDecisionMakerEmail As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents devMemoProjectManagerEmail As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents devMemoProjectChampionEmail As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents LabelControl18 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents devLabelPageTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl16 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblHelpLink As DevExpress.XtraEditors.LabelControl

End Class
