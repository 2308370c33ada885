<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class VendorManagementBestPractices3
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
    ' It can be modified using the Component Designer.  Do not modify it
    ' using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(VendorManagementBestPractices3))
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.devLinkGanttChart = New DevExpress.XtraEditors.HyperLinkEdit()
        Me.devTestSystemsStart = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl19 = New DevExpress.XtraEditors.LabelControl()
        Me.lblMigrateDuration = New DevExpress.XtraEditors.LabelControl()
        Me.devMigrateFinish = New DevExpress.XtraEditors.DateEdit()
        Me.devMigrateStart = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.lblCustomiseDuration = New DevExpress.XtraEditors.LabelControl()
        Me.devCustomizeFinish = New DevExpress.XtraEditors.DateEdit()
        Me.devCustomizeStart = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me.lblInstallDuration = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.devInstallFinish = New DevExpress.XtraEditors.DateEdit()
        Me.devInstallStart = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.lblImplementationDuration = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.devImplementationFinish = New DevExpress.XtraEditors.DateEdit()
        Me.devImplementationStart = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.devTestWorkflowsStart = New DevExpress.XtraEditors.DateEdit()
        Me.devScheduleStart = New DevExpress.XtraEditors.DateEdit()
        Me.devTrainStart = New DevExpress.XtraEditors.DateEdit()
        Me.devGoLiveStart = New DevExpress.XtraEditors.DateEdit()
        Me.devPostGoLiveStart = New DevExpress.XtraEditors.DateEdit()
        Me.devOutcomesStart = New DevExpress.XtraEditors.DateEdit()
        Me.devGoLiveEHRStart = New DevExpress.XtraEditors.DateEdit()
        Me.devInformStart = New DevExpress.XtraEditors.DateEdit()
        Me.devTestSystemsFinish = New DevExpress.XtraEditors.DateEdit()
        Me.devTestWorkflowsFinish = New DevExpress.XtraEditors.DateEdit()
        Me.devScheduleFinish = New DevExpress.XtraEditors.DateEdit()
        Me.devTrainFinish = New DevExpress.XtraEditors.DateEdit()
        Me.devGoLiveFinish = New DevExpress.XtraEditors.DateEdit()
        Me.devPostGoLiveFinish = New DevExpress.XtraEditors.DateEdit()
        Me.devOutcomesFinish = New DevExpress.XtraEditors.DateEdit()
        Me.devGoLiveEHRFinish = New DevExpress.XtraEditors.DateEdit()
        Me.devInformFinish = New DevExpress.XtraEditors.DateEdit()
        Me.LblTestSystemsDuration = New DevExpress.XtraEditors.LabelControl()
        Me.LblTestWorkflowsDuration = New DevExpress.XtraEditors.LabelControl()
        Me.LblScheduleDuration = New DevExpress.XtraEditors.LabelControl()
        Me.LblTrainDuration = New DevExpress.XtraEditors.LabelControl()
        Me.LblGoLiveDuration = New DevExpress.XtraEditors.LabelControl()
        Me.LblPostGoLiveDuration = New DevExpress.XtraEditors.LabelControl()
        Me.LblOutcomesDuration = New DevExpress.XtraEditors.LabelControl()
        Me.LblGoLiveEHRDuration = New DevExpress.XtraEditors.LabelControl()
        Me.LblInformDuration = New DevExpress.XtraEditors.LabelControl()
        Me.LblAchieveDuration = New DevExpress.XtraEditors.LabelControl()
        Me.devAchieveStart = New DevExpress.XtraEditors.DateEdit()
        Me.devAchieveFinish = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl21 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl22 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl23 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl24 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl25 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl26 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl27 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl28 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl29 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.ScrollableControl.SuspendLayout()
        CType(Me.devLinkGanttChart.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devTestSystemsStart.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devTestSystemsStart.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devMigrateFinish.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devMigrateFinish.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devMigrateStart.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devMigrateStart.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devCustomizeFinish.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devCustomizeFinish.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devCustomizeStart.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devCustomizeStart.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devInstallFinish.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devInstallFinish.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devInstallStart.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devInstallStart.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devImplementationFinish.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devImplementationFinish.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devImplementationStart.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devImplementationStart.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devTestWorkflowsStart.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devTestWorkflowsStart.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devScheduleStart.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devScheduleStart.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devTrainStart.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devTrainStart.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devGoLiveStart.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devGoLiveStart.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devPostGoLiveStart.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devPostGoLiveStart.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devOutcomesStart.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devOutcomesStart.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devGoLiveEHRStart.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devGoLiveEHRStart.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devInformStart.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devInformStart.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devTestSystemsFinish.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devTestSystemsFinish.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devTestWorkflowsFinish.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devTestWorkflowsFinish.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devScheduleFinish.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devScheduleFinish.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devTrainFinish.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devTrainFinish.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devGoLiveFinish.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devGoLiveFinish.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devPostGoLiveFinish.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devPostGoLiveFinish.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devOutcomesFinish.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devOutcomesFinish.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devGoLiveEHRFinish.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devGoLiveEHRFinish.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devInformFinish.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devInformFinish.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devAchieveStart.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devAchieveStart.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devAchieveFinish.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devAchieveFinish.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ScrollableControl
        '
        Me.ScrollableControl.Appearance.BackColor = System.Drawing.Color.DarkGray
        Me.ScrollableControl.Appearance.Options.UseBackColor = True
        Me.ScrollableControl.Controls.Add(Me.LabelControl3)
        Me.ScrollableControl.Controls.Add(Me.LabelControl2)
        Me.ScrollableControl.Controls.Add(Me.LabelControl29)
        Me.ScrollableControl.Controls.Add(Me.LabelControl28)
        Me.ScrollableControl.Controls.Add(Me.LabelControl27)
        Me.ScrollableControl.Controls.Add(Me.LabelControl26)
        Me.ScrollableControl.Controls.Add(Me.LabelControl25)
        Me.ScrollableControl.Controls.Add(Me.LabelControl24)
        Me.ScrollableControl.Controls.Add(Me.LabelControl23)
        Me.ScrollableControl.Controls.Add(Me.LabelControl22)
        Me.ScrollableControl.Controls.Add(Me.LabelControl21)
        Me.ScrollableControl.Controls.Add(Me.devAchieveFinish)
        Me.ScrollableControl.Controls.Add(Me.devAchieveStart)
        Me.ScrollableControl.Controls.Add(Me.LblAchieveDuration)
        Me.ScrollableControl.Controls.Add(Me.LblInformDuration)
        Me.ScrollableControl.Controls.Add(Me.LblGoLiveEHRDuration)
        Me.ScrollableControl.Controls.Add(Me.LblOutcomesDuration)
        Me.ScrollableControl.Controls.Add(Me.LblPostGoLiveDuration)
        Me.ScrollableControl.Controls.Add(Me.LblGoLiveDuration)
        Me.ScrollableControl.Controls.Add(Me.LblTrainDuration)
        Me.ScrollableControl.Controls.Add(Me.LblScheduleDuration)
        Me.ScrollableControl.Controls.Add(Me.LblTestWorkflowsDuration)
        Me.ScrollableControl.Controls.Add(Me.LblTestSystemsDuration)
        Me.ScrollableControl.Controls.Add(Me.devInformFinish)
        Me.ScrollableControl.Controls.Add(Me.devGoLiveEHRFinish)
        Me.ScrollableControl.Controls.Add(Me.devOutcomesFinish)
        Me.ScrollableControl.Controls.Add(Me.devPostGoLiveFinish)
        Me.ScrollableControl.Controls.Add(Me.devGoLiveFinish)
        Me.ScrollableControl.Controls.Add(Me.devTrainFinish)
        Me.ScrollableControl.Controls.Add(Me.devScheduleFinish)
        Me.ScrollableControl.Controls.Add(Me.devTestWorkflowsFinish)
        Me.ScrollableControl.Controls.Add(Me.devTestSystemsFinish)
        Me.ScrollableControl.Controls.Add(Me.devInformStart)
        Me.ScrollableControl.Controls.Add(Me.devGoLiveEHRStart)
        Me.ScrollableControl.Controls.Add(Me.devOutcomesStart)
        Me.ScrollableControl.Controls.Add(Me.devPostGoLiveStart)
        Me.ScrollableControl.Controls.Add(Me.devGoLiveStart)
        Me.ScrollableControl.Controls.Add(Me.devTrainStart)
        Me.ScrollableControl.Controls.Add(Me.devScheduleStart)
        Me.ScrollableControl.Controls.Add(Me.devTestWorkflowsStart)
        Me.ScrollableControl.Controls.Add(Me.devLinkGanttChart)
        Me.ScrollableControl.Controls.Add(Me.devTestSystemsStart)
        Me.ScrollableControl.Controls.Add(Me.LabelControl19)
        Me.ScrollableControl.Controls.Add(Me.lblMigrateDuration)
        Me.ScrollableControl.Controls.Add(Me.devMigrateFinish)
        Me.ScrollableControl.Controls.Add(Me.devMigrateStart)
        Me.ScrollableControl.Controls.Add(Me.LabelControl17)
        Me.ScrollableControl.Controls.Add(Me.lblCustomiseDuration)
        Me.ScrollableControl.Controls.Add(Me.devCustomizeFinish)
        Me.ScrollableControl.Controls.Add(Me.devCustomizeStart)
        Me.ScrollableControl.Controls.Add(Me.LabelControl15)
        Me.ScrollableControl.Controls.Add(Me.lblInstallDuration)
        Me.ScrollableControl.Controls.Add(Me.LabelControl12)
        Me.ScrollableControl.Controls.Add(Me.devInstallFinish)
        Me.ScrollableControl.Controls.Add(Me.devInstallStart)
        Me.ScrollableControl.Controls.Add(Me.LabelControl11)
        Me.ScrollableControl.Controls.Add(Me.lblImplementationDuration)
        Me.ScrollableControl.Controls.Add(Me.LabelControl8)
        Me.ScrollableControl.Controls.Add(Me.LabelControl9)
        Me.ScrollableControl.Controls.Add(Me.devImplementationFinish)
        Me.ScrollableControl.Controls.Add(Me.devImplementationStart)
        Me.ScrollableControl.Controls.Add(Me.LabelControl10)
        Me.ScrollableControl.Controls.Add(Me.LabelControl4)
        Me.ScrollableControl.Controls.Add(Me.LabelControl1)
        Me.ScrollableControl.FireScrollEventOnMouseWheel = True
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Segoe UI", 13.8!)
        Me.LabelControl1.Appearance.ForeColor = System.Drawing.Color.LightSlateGray
        Me.LabelControl1.Location = New System.Drawing.Point(3, 19)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(297, 25)
        Me.LabelControl1.TabIndex = 1
        Me.LabelControl1.Text = "Stand-alone Implementation Timeline"
        '
        'devLinkGanttChart
        '
        Me.devLinkGanttChart.EditValue = "View as Gantt chart"
        Me.devLinkGanttChart.Location = New System.Drawing.Point(522, 169)
        Me.devLinkGanttChart.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devLinkGanttChart.Name = "devLinkGanttChart"
        Me.devLinkGanttChart.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.devLinkGanttChart.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.devLinkGanttChart.Properties.Appearance.Options.UseBackColor = True
        Me.devLinkGanttChart.Properties.Appearance.Options.UseFont = True
        Me.devLinkGanttChart.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.devLinkGanttChart.Size = New System.Drawing.Size(124, 20)
        Me.devLinkGanttChart.TabIndex = 185
        '
        'devTestSystemsStart
        '
        Me.devTestSystemsStart.EditValue = Nothing
        Me.devTestSystemsStart.Location = New System.Drawing.Point(304, 306)
        Me.devTestSystemsStart.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devTestSystemsStart.Name = "devTestSystemsStart"
        Me.devTestSystemsStart.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.devTestSystemsStart.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.devTestSystemsStart.Size = New System.Drawing.Size(86, 20)
        Me.devTestSystemsStart.TabIndex = 181
        '
        'LabelControl19
        '
        Me.LabelControl19.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl19.Location = New System.Drawing.Point(23, 309)
        Me.LabelControl19.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl19.Name = "LabelControl19"
        Me.LabelControl19.Size = New System.Drawing.Size(164, 17)
        Me.LabelControl19.TabIndex = 180
        Me.LabelControl19.Text = "Test systems and interfaces "
        '
        'lblMigrateDuration
        '
        Me.lblMigrateDuration.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.lblMigrateDuration.Location = New System.Drawing.Point(545, 286)
        Me.lblMigrateDuration.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.lblMigrateDuration.Name = "lblMigrateDuration"
        Me.lblMigrateDuration.Size = New System.Drawing.Size(56, 17)
        Me.lblMigrateDuration.TabIndex = 179
        Me.lblMigrateDuration.Text = " xxx days."
        Me.lblMigrateDuration.Visible = False
        '
        'devMigrateFinish
        '
        Me.devMigrateFinish.EditValue = Nothing
        Me.devMigrateFinish.Location = New System.Drawing.Point(418, 284)
        Me.devMigrateFinish.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devMigrateFinish.Name = "devMigrateFinish"
        Me.devMigrateFinish.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.devMigrateFinish.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.devMigrateFinish.Size = New System.Drawing.Size(86, 20)
        Me.devMigrateFinish.TabIndex = 178
        '
        'devMigrateStart
        '
        Me.devMigrateStart.EditValue = Nothing
        Me.devMigrateStart.Location = New System.Drawing.Point(304, 284)
        Me.devMigrateStart.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devMigrateStart.Name = "devMigrateStart"
        Me.devMigrateStart.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.devMigrateStart.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.devMigrateStart.Size = New System.Drawing.Size(86, 20)
        Me.devMigrateStart.TabIndex = 177
        '
        'LabelControl17
        '
        Me.LabelControl17.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl17.Location = New System.Drawing.Point(23, 283)
        Me.LabelControl17.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(263, 17)
        Me.LabelControl17.TabIndex = 176
        Me.LabelControl17.Text = "Migrate patient data into new EHR, if desired"
        '
        'lblCustomiseDuration
        '
        Me.lblCustomiseDuration.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.lblCustomiseDuration.Location = New System.Drawing.Point(545, 263)
        Me.lblCustomiseDuration.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.lblCustomiseDuration.Name = "lblCustomiseDuration"
        Me.lblCustomiseDuration.Size = New System.Drawing.Size(56, 17)
        Me.lblCustomiseDuration.TabIndex = 175
        Me.lblCustomiseDuration.Text = " xxx days."
        Me.lblCustomiseDuration.Visible = False
        '
        'devCustomizeFinish
        '
        Me.devCustomizeFinish.EditValue = Nothing
        Me.devCustomizeFinish.Location = New System.Drawing.Point(418, 261)
        Me.devCustomizeFinish.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devCustomizeFinish.Name = "devCustomizeFinish"
        Me.devCustomizeFinish.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.devCustomizeFinish.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.devCustomizeFinish.Size = New System.Drawing.Size(86, 20)
        Me.devCustomizeFinish.TabIndex = 174
        '
        'devCustomizeStart
        '
        Me.devCustomizeStart.EditValue = Nothing
        Me.devCustomizeStart.Location = New System.Drawing.Point(304, 261)
        Me.devCustomizeStart.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devCustomizeStart.Name = "devCustomizeStart"
        Me.devCustomizeStart.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.devCustomizeStart.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.devCustomizeStart.Size = New System.Drawing.Size(86, 20)
        Me.devCustomizeStart.TabIndex = 173
        '
        'LabelControl15
        '
        Me.LabelControl15.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl15.Location = New System.Drawing.Point(23, 262)
        Me.LabelControl15.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(241, 17)
        Me.LabelControl15.TabIndex = 172
        Me.LabelControl15.Text = "Customize and configure EHR application"
        '
        'lblInstallDuration
        '
        Me.lblInstallDuration.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.lblInstallDuration.Location = New System.Drawing.Point(545, 241)
        Me.lblInstallDuration.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.lblInstallDuration.Name = "lblInstallDuration"
        Me.lblInstallDuration.Size = New System.Drawing.Size(56, 17)
        Me.lblInstallDuration.TabIndex = 171
        Me.lblInstallDuration.Text = " xxx days."
        Me.lblInstallDuration.Visible = False
        '
        'LabelControl12
        '
        Me.LabelControl12.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl12.Location = New System.Drawing.Point(545, 193)
        Me.LabelControl12.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(50, 17)
        Me.LabelControl12.TabIndex = 184
        Me.LabelControl12.Text = "Duration"
        '
        'devInstallFinish
        '
        Me.devInstallFinish.EditValue = Nothing
        Me.devInstallFinish.Location = New System.Drawing.Point(418, 238)
        Me.devInstallFinish.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devInstallFinish.Name = "devInstallFinish"
        Me.devInstallFinish.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.devInstallFinish.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.devInstallFinish.Size = New System.Drawing.Size(86, 20)
        Me.devInstallFinish.TabIndex = 170
        '
        'devInstallStart
        '
        Me.devInstallStart.EditValue = Nothing
        Me.devInstallStart.Location = New System.Drawing.Point(304, 238)
        Me.devInstallStart.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devInstallStart.Name = "devInstallStart"
        Me.devInstallStart.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.devInstallStart.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.devInstallStart.Size = New System.Drawing.Size(86, 20)
        Me.devInstallStart.TabIndex = 169
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl11.Location = New System.Drawing.Point(23, 241)
        Me.LabelControl11.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(175, 17)
        Me.LabelControl11.TabIndex = 168
        Me.LabelControl11.Text = "Install Hardware and Software"
        '
        'lblImplementationDuration
        '
        Me.lblImplementationDuration.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.lblImplementationDuration.Location = New System.Drawing.Point(545, 218)
        Me.lblImplementationDuration.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.lblImplementationDuration.Name = "lblImplementationDuration"
        Me.lblImplementationDuration.Size = New System.Drawing.Size(56, 17)
        Me.lblImplementationDuration.TabIndex = 167
        Me.lblImplementationDuration.Text = " xxx days."
        Me.lblImplementationDuration.Visible = False
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl8.Location = New System.Drawing.Point(418, 193)
        Me.LabelControl8.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(63, 17)
        Me.LabelControl8.TabIndex = 183
        Me.LabelControl8.Text = "Finish Date"
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl9.Location = New System.Drawing.Point(304, 193)
        Me.LabelControl9.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(58, 17)
        Me.LabelControl9.TabIndex = 182
        Me.LabelControl9.Text = "Start Date"
        '
        'devImplementationFinish
        '
        Me.devImplementationFinish.EditValue = Nothing
        Me.devImplementationFinish.Location = New System.Drawing.Point(418, 215)
        Me.devImplementationFinish.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devImplementationFinish.Name = "devImplementationFinish"
        Me.devImplementationFinish.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.devImplementationFinish.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.devImplementationFinish.Size = New System.Drawing.Size(86, 20)
        Me.devImplementationFinish.TabIndex = 166
        '
        'devImplementationStart
        '
        Me.devImplementationStart.EditValue = Nothing
        Me.devImplementationStart.Location = New System.Drawing.Point(304, 215)
        Me.devImplementationStart.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devImplementationStart.Name = "devImplementationStart"
        Me.devImplementationStart.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.devImplementationStart.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.devImplementationStart.Size = New System.Drawing.Size(86, 20)
        Me.devImplementationStart.TabIndex = 165
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelControl10.Location = New System.Drawing.Point(13, 215)
        Me.LabelControl10.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(139, 17)
        Me.LabelControl10.TabIndex = 164
        Me.LabelControl10.Text = "Implementation Phase"
        '
        'LabelControl4
        '
        Me.LabelControl4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl4.Location = New System.Drawing.Point(3, 176)
        Me.LabelControl4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(501, 17)
        Me.LabelControl4.TabIndex = 163
        Me.LabelControl4.Text = "Include projected start date and finish date.  "
        '
        'devTestWorkflowsStart
        '
        Me.devTestWorkflowsStart.EditValue = Nothing
        Me.devTestWorkflowsStart.Location = New System.Drawing.Point(304, 330)
        Me.devTestWorkflowsStart.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devTestWorkflowsStart.Name = "devTestWorkflowsStart"
        Me.devTestWorkflowsStart.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.devTestWorkflowsStart.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.devTestWorkflowsStart.Size = New System.Drawing.Size(86, 20)
        Me.devTestWorkflowsStart.TabIndex = 186
        '
        'devScheduleStart
        '
        Me.devScheduleStart.EditValue = Nothing
        Me.devScheduleStart.Location = New System.Drawing.Point(304, 354)
        Me.devScheduleStart.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devScheduleStart.Name = "devScheduleStart"
        Me.devScheduleStart.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.devScheduleStart.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.devScheduleStart.Size = New System.Drawing.Size(86, 20)
        Me.devScheduleStart.TabIndex = 187
        '
        'devTrainStart
        '
        Me.devTrainStart.EditValue = Nothing
        Me.devTrainStart.Location = New System.Drawing.Point(304, 378)
        Me.devTrainStart.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devTrainStart.Name = "devTrainStart"
        Me.devTrainStart.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.devTrainStart.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.devTrainStart.Size = New System.Drawing.Size(86, 20)
        Me.devTrainStart.TabIndex = 188
        '
        'devGoLiveStart
        '
        Me.devGoLiveStart.EditValue = Nothing
        Me.devGoLiveStart.Location = New System.Drawing.Point(304, 402)
        Me.devGoLiveStart.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devGoLiveStart.Name = "devGoLiveStart"
        Me.devGoLiveStart.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.devGoLiveStart.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.devGoLiveStart.Size = New System.Drawing.Size(86, 20)
        Me.devGoLiveStart.TabIndex = 189
        '
        'devPostGoLiveStart
        '
        Me.devPostGoLiveStart.EditValue = Nothing
        Me.devPostGoLiveStart.Location = New System.Drawing.Point(304, 426)
        Me.devPostGoLiveStart.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devPostGoLiveStart.Name = "devPostGoLiveStart"
        Me.devPostGoLiveStart.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.devPostGoLiveStart.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.devPostGoLiveStart.Size = New System.Drawing.Size(86, 20)
        Me.devPostGoLiveStart.TabIndex = 190
        '
        'devOutcomesStart
        '
        Me.devOutcomesStart.EditValue = Nothing
        Me.devOutcomesStart.Location = New System.Drawing.Point(304, 450)
        Me.devOutcomesStart.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devOutcomesStart.Name = "devOutcomesStart"
        Me.devOutcomesStart.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.devOutcomesStart.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.devOutcomesStart.Size = New System.Drawing.Size(86, 20)
        Me.devOutcomesStart.TabIndex = 191
        '
        'devGoLiveEHRStart
        '
        Me.devGoLiveEHRStart.EditValue = Nothing
        Me.devGoLiveEHRStart.Location = New System.Drawing.Point(304, 474)
        Me.devGoLiveEHRStart.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devGoLiveEHRStart.Name = "devGoLiveEHRStart"
        Me.devGoLiveEHRStart.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.devGoLiveEHRStart.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.devGoLiveEHRStart.Size = New System.Drawing.Size(86, 20)
        Me.devGoLiveEHRStart.TabIndex = 192
        '
        'devInformStart
        '
        Me.devInformStart.EditValue = Nothing
        Me.devInformStart.Location = New System.Drawing.Point(304, 498)
        Me.devInformStart.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devInformStart.Name = "devInformStart"
        Me.devInformStart.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.devInformStart.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.devInformStart.Size = New System.Drawing.Size(86, 20)
        Me.devInformStart.TabIndex = 193
        '
        'devTestSystemsFinish
        '
        Me.devTestSystemsFinish.EditValue = Nothing
        Me.devTestSystemsFinish.Location = New System.Drawing.Point(418, 308)
        Me.devTestSystemsFinish.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devTestSystemsFinish.Name = "devTestSystemsFinish"
        Me.devTestSystemsFinish.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.devTestSystemsFinish.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.devTestSystemsFinish.Size = New System.Drawing.Size(86, 20)
        Me.devTestSystemsFinish.TabIndex = 194
        '
        'devTestWorkflowsFinish
        '
        Me.devTestWorkflowsFinish.EditValue = Nothing
        Me.devTestWorkflowsFinish.Location = New System.Drawing.Point(418, 332)
        Me.devTestWorkflowsFinish.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devTestWorkflowsFinish.Name = "devTestWorkflowsFinish"
        Me.devTestWorkflowsFinish.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.devTestWorkflowsFinish.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.devTestWorkflowsFinish.Size = New System.Drawing.Size(86, 20)
        Me.devTestWorkflowsFinish.TabIndex = 195
        '
        'devScheduleFinish
        '
        Me.devScheduleFinish.EditValue = Nothing
        Me.devScheduleFinish.Location = New System.Drawing.Point(418, 356)
        Me.devScheduleFinish.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devScheduleFinish.Name = "devScheduleFinish"
        Me.devScheduleFinish.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.devScheduleFinish.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.devScheduleFinish.Size = New System.Drawing.Size(86, 20)
        Me.devScheduleFinish.TabIndex = 196
        '
        'devTrainFinish
        '
        Me.devTrainFinish.EditValue = Nothing
        Me.devTrainFinish.Location = New System.Drawing.Point(418, 380)
        Me.devTrainFinish.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devTrainFinish.Name = "devTrainFinish"
        Me.devTrainFinish.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.devTrainFinish.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.devTrainFinish.Size = New System.Drawing.Size(86, 20)
        Me.devTrainFinish.TabIndex = 197
        '
        'devGoLiveFinish
        '
        Me.devGoLiveFinish.EditValue = Nothing
        Me.devGoLiveFinish.Location = New System.Drawing.Point(418, 402)
        Me.devGoLiveFinish.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devGoLiveFinish.Name = "devGoLiveFinish"
        Me.devGoLiveFinish.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.devGoLiveFinish.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.devGoLiveFinish.Size = New System.Drawing.Size(86, 20)
        Me.devGoLiveFinish.TabIndex = 198
        '
        'devPostGoLiveFinish
        '
        Me.devPostGoLiveFinish.EditValue = Nothing
        Me.devPostGoLiveFinish.Location = New System.Drawing.Point(418, 426)
        Me.devPostGoLiveFinish.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devPostGoLiveFinish.Name = "devPostGoLiveFinish"
        Me.devPostGoLiveFinish.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.devPostGoLiveFinish.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.devPostGoLiveFinish.Size = New System.Drawing.Size(86, 20)
        Me.devPostGoLiveFinish.TabIndex = 199
        '
        'devOutcomesFinish
        '
        Me.devOutcomesFinish.EditValue = Nothing
        Me.devOutcomesFinish.Location = New System.Drawing.Point(418, 450)
        Me.devOutcomesFinish.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devOutcomesFinish.Name = "devOutcomesFinish"
        Me.devOutcomesFinish.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.devOutcomesFinish.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.devOutcomesFinish.Size = New System.Drawing.Size(86, 20)
        Me.devOutcomesFinish.TabIndex = 200
        '
        'devGoLiveEHRFinish
        '
        Me.devGoLiveEHRFinish.EditValue = Nothing
        Me.devGoLiveEHRFinish.Location = New System.Drawing.Point(418, 474)
        Me.devGoLiveEHRFinish.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devGoLiveEHRFinish.Name = "devGoLiveEHRFinish"
        Me.devGoLiveEHRFinish.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.devGoLiveEHRFinish.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.devGoLiveEHRFinish.Size = New System.Drawing.Size(86, 20)
        Me.devGoLiveEHRFinish.TabIndex = 201
        '
        'devInformFinish
        '
        Me.devInformFinish.EditValue = Nothing
        Me.devInformFinish.Location = New System.Drawing.Point(418, 498)
        Me.devInformFinish.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devInformFinish.Name = "devInformFinish"
        Me.devInformFinish.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.devInformFinish.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.devInformFinish.Size = New System.Drawing.Size(86, 20)
        Me.devInformFinish.TabIndex = 202
        '
        'LblTestSystemsDuration
        '
        Me.LblTestSystemsDuration.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LblTestSystemsDuration.Location = New System.Drawing.Point(545, 311)
        Me.LblTestSystemsDuration.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblTestSystemsDuration.Name = "LblTestSystemsDuration"
        Me.LblTestSystemsDuration.Size = New System.Drawing.Size(56, 17)
        Me.LblTestSystemsDuration.TabIndex = 203
        Me.LblTestSystemsDuration.Text = " xxx days."
        Me.LblTestSystemsDuration.Visible = False
        '
        'LblTestWorkflowsDuration
        '
        Me.LblTestWorkflowsDuration.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LblTestWorkflowsDuration.Location = New System.Drawing.Point(545, 335)
        Me.LblTestWorkflowsDuration.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblTestWorkflowsDuration.Name = "LblTestWorkflowsDuration"
        Me.LblTestWorkflowsDuration.Size = New System.Drawing.Size(56, 17)
        Me.LblTestWorkflowsDuration.TabIndex = 204
        Me.LblTestWorkflowsDuration.Text = " xxx days."
        Me.LblTestWorkflowsDuration.Visible = False
        '
        'LblScheduleDuration
        '
        Me.LblScheduleDuration.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LblScheduleDuration.Location = New System.Drawing.Point(545, 359)
        Me.LblScheduleDuration.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblScheduleDuration.Name = "LblScheduleDuration"
        Me.LblScheduleDuration.Size = New System.Drawing.Size(56, 17)
        Me.LblScheduleDuration.TabIndex = 205
        Me.LblScheduleDuration.Text = " xxx days."
        Me.LblScheduleDuration.Visible = False
        '
        'LblTrainDuration
        '
        Me.LblTrainDuration.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LblTrainDuration.Location = New System.Drawing.Point(545, 383)
        Me.LblTrainDuration.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblTrainDuration.Name = "LblTrainDuration"
        Me.LblTrainDuration.Size = New System.Drawing.Size(56, 17)
        Me.LblTrainDuration.TabIndex = 206
        Me.LblTrainDuration.Text = " xxx days."
        Me.LblTrainDuration.Visible = False
        '
        'LblGoLiveDuration
        '
        Me.LblGoLiveDuration.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LblGoLiveDuration.Location = New System.Drawing.Point(545, 405)
        Me.LblGoLiveDuration.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblGoLiveDuration.Name = "LblGoLiveDuration"
        Me.LblGoLiveDuration.Size = New System.Drawing.Size(56, 17)
        Me.LblGoLiveDuration.TabIndex = 207
        Me.LblGoLiveDuration.Text = " xxx days."
        Me.LblGoLiveDuration.Visible = False
        '
        'LblPostGoLiveDuration
        '
        Me.LblPostGoLiveDuration.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LblPostGoLiveDuration.Location = New System.Drawing.Point(545, 429)
        Me.LblPostGoLiveDuration.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblPostGoLiveDuration.Name = "LblPostGoLiveDuration"
        Me.LblPostGoLiveDuration.Size = New System.Drawing.Size(56, 17)
        Me.LblPostGoLiveDuration.TabIndex = 208
        Me.LblPostGoLiveDuration.Text = " xxx days."
        Me.LblPostGoLiveDuration.Visible = False
        '
        'LblOutcomesDuration
        '
        Me.LblOutcomesDuration.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LblOutcomesDuration.Location = New System.Drawing.Point(545, 450)
        Me.LblOutcomesDuration.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblOutcomesDuration.Name = "LblOutcomesDuration"
        Me.LblOutcomesDuration.Size = New System.Drawing.Size(56, 17)
        Me.LblOutcomesDuration.TabIndex = 209
        Me.LblOutcomesDuration.Text = " xxx days."
        Me.LblOutcomesDuration.Visible = False
        '
        'LblGoLiveEHRDuration
        '
        Me.LblGoLiveEHRDuration.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LblGoLiveEHRDuration.Location = New System.Drawing.Point(545, 474)
        Me.LblGoLiveEHRDuration.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblGoLiveEHRDuration.Name = "LblGoLiveEHRDuration"
        Me.LblGoLiveEHRDuration.Size = New System.Drawing.Size(56, 17)
        Me.LblGoLiveEHRDuration.TabIndex = 210
        Me.LblGoLiveEHRDuration.Text = " xxx days."
        Me.LblGoLiveEHRDuration.Visible = False
        '
        'LblInformDuration
        '
        Me.LblInformDuration.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LblInformDuration.Location = New System.Drawing.Point(545, 498)
        Me.LblInformDuration.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblInformDuration.Name = "LblInformDuration"
        Me.LblInformDuration.Size = New System.Drawing.Size(56, 17)
        Me.LblInformDuration.TabIndex = 211
        Me.LblInformDuration.Text = " xxx days."
        Me.LblInformDuration.Visible = False
        '
        'LblAchieveDuration
        '
        Me.LblAchieveDuration.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LblAchieveDuration.Location = New System.Drawing.Point(545, 522)
        Me.LblAchieveDuration.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblAchieveDuration.Name = "LblAchieveDuration"
        Me.LblAchieveDuration.Size = New System.Drawing.Size(56, 17)
        Me.LblAchieveDuration.TabIndex = 212
        Me.LblAchieveDuration.Text = " xxx days."
        Me.LblAchieveDuration.Visible = False
        '
        'devAchieveStart
        '
        Me.devAchieveStart.EditValue = Nothing
        Me.devAchieveStart.Location = New System.Drawing.Point(304, 522)
        Me.devAchieveStart.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devAchieveStart.Name = "devAchieveStart"
        Me.devAchieveStart.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.devAchieveStart.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.devAchieveStart.Size = New System.Drawing.Size(86, 20)
        Me.devAchieveStart.TabIndex = 213
        '
        'devAchieveFinish
        '
        Me.devAchieveFinish.EditValue = Nothing
        Me.devAchieveFinish.Location = New System.Drawing.Point(418, 522)
        Me.devAchieveFinish.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devAchieveFinish.Name = "devAchieveFinish"
        Me.devAchieveFinish.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.devAchieveFinish.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.devAchieveFinish.Size = New System.Drawing.Size(86, 20)
        Me.devAchieveFinish.TabIndex = 214
        '
        'LabelControl21
        '
        Me.LabelControl21.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl21.Location = New System.Drawing.Point(23, 332)
        Me.LabelControl21.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl21.Name = "LabelControl21"
        Me.LabelControl21.Size = New System.Drawing.Size(217, 17)
        Me.LabelControl21.TabIndex = 215
        Me.LabelControl21.Text = "Test resigned workflows, then finalize"
        '
        'LabelControl22
        '
        Me.LabelControl22.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl22.Location = New System.Drawing.Point(23, 357)
        Me.LabelControl22.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl22.Name = "LabelControl22"
        Me.LabelControl22.Size = New System.Drawing.Size(177, 17)
        Me.LabelControl22.TabIndex = 216
        Me.LabelControl22.Text = "Schedule Training with Vendor"
        '
        'LabelControl23
        '
        Me.LabelControl23.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl23.Location = New System.Drawing.Point(21, 378)
        Me.LabelControl23.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl23.Name = "LabelControl23"
        Me.LabelControl23.Size = New System.Drawing.Size(277, 17)
        Me.LabelControl23.TabIndex = 217
        Me.LabelControl23.Text = "Train Clinicians, Staff, Trainers, and Super Users"
        '
        'LabelControl24
        '
        Me.LabelControl24.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl24.Location = New System.Drawing.Point(23, 405)
        Me.LabelControl24.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl24.Name = "LabelControl24"
        Me.LabelControl24.Size = New System.Drawing.Size(90, 17)
        Me.LabelControl24.TabIndex = 218
        Me.LabelControl24.Text = "Mock ""Go-Live"""
        '
        'LabelControl25
        '
        Me.LabelControl25.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl25.Location = New System.Drawing.Point(23, 429)
        Me.LabelControl25.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl25.Name = "LabelControl25"
        Me.LabelControl25.Size = New System.Drawing.Size(205, 17)
        Me.LabelControl25.TabIndex = 219
        Me.LabelControl25.Text = "Coduct Post Mock ""Go-Live"" review"
        '
        'LabelControl26
        '
        Me.LabelControl26.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelControl26.Location = New System.Drawing.Point(13, 453)
        Me.LabelControl26.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl26.Name = "LabelControl26"
        Me.LabelControl26.Size = New System.Drawing.Size(222, 17)
        Me.LabelControl26.TabIndex = 220
        Me.LabelControl26.Text = "Outcomes of Implementation Phase"
        '
        'LabelControl27
        '
        Me.LabelControl27.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl27.Location = New System.Drawing.Point(26, 477)
        Me.LabelControl27.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl27.Name = "LabelControl27"
        Me.LabelControl27.Size = New System.Drawing.Size(229, 17)
        Me.LabelControl27.TabIndex = 221
        Me.LabelControl27.Text = "Conduct ""Go-Live""/EHR implementation"
        '
        'LabelControl28
        '
        Me.LabelControl28.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl28.Location = New System.Drawing.Point(26, 501)
        Me.LabelControl28.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl28.Name = "LabelControl28"
        Me.LabelControl28.Size = New System.Drawing.Size(261, 17)
        Me.LabelControl28.TabIndex = 222
        Me.LabelControl28.Text = "Inform patients of new EHR and the services "
        '
        'LabelControl29
        '
        Me.LabelControl29.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl29.Location = New System.Drawing.Point(26, 522)
        Me.LabelControl29.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl29.Name = "LabelControl29"
        Me.LabelControl29.Size = New System.Drawing.Size(218, 17)
        Me.LabelControl29.TabIndex = 223
        Me.LabelControl29.Text = "Achieve improvement objective/goals"
        '
        'LabelControl2
        '
        Me.LabelControl2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl2.Location = New System.Drawing.Point(3, 86)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(647, 85)
        Me.LabelControl2.TabIndex = 224
        Me.LabelControl2.Text = resources.GetString("LabelControl2.Text")
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Segoe UI", 13.8!)
        Me.LabelControl3.Appearance.ForeColor = System.Drawing.Color.LightSlateGray
        Me.LabelControl3.Location = New System.Drawing.Point(4, 51)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(96, 25)
        Me.LabelControl3.TabIndex = 225
        Me.LabelControl3.Text = "Instructions:"
        '
        'VendorManagementBestPractices3
        '
        Me.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.Name = "VendorManagementBestPractices3"
        Me.ScrollableControl.ResumeLayout(False)
        Me.ScrollableControl.PerformLayout()
        CType(Me.devLinkGanttChart.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devTestSystemsStart.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devTestSystemsStart.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devMigrateFinish.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devMigrateFinish.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devMigrateStart.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devMigrateStart.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devCustomizeFinish.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devCustomizeFinish.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devCustomizeStart.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devCustomizeStart.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devInstallFinish.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devInstallFinish.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devInstallStart.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devInstallStart.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devImplementationFinish.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devImplementationFinish.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devImplementationStart.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devImplementationStart.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devTestWorkflowsStart.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devTestWorkflowsStart.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devScheduleStart.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devScheduleStart.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devTrainStart.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devTrainStart.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devGoLiveStart.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devGoLiveStart.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devPostGoLiveStart.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devPostGoLiveStart.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devOutcomesStart.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devOutcomesStart.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devGoLiveEHRStart.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devGoLiveEHRStart.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devInformStart.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devInformStart.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devTestSystemsFinish.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devTestSystemsFinish.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devTestWorkflowsFinish.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devTestWorkflowsFinish.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devScheduleFinish.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devScheduleFinish.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devTrainFinish.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devTrainFinish.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devGoLiveFinish.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devGoLiveFinish.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devPostGoLiveFinish.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devPostGoLiveFinish.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devOutcomesFinish.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devOutcomesFinish.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devGoLiveEHRFinish.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devGoLiveEHRFinish.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devInformFinish.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devInformFinish.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devAchieveStart.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devAchieveStart.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devAchieveFinish.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devAchieveFinish.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl29 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl28 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl27 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl26 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl25 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl24 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl23 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl22 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl21 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents devAchieveFinish As DevExpress.XtraEditors.DateEdit
    Friend WithEvents devAchieveStart As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LblAchieveDuration As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblInformDuration As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblGoLiveEHRDuration As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblOutcomesDuration As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblPostGoLiveDuration As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblGoLiveDuration As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblTrainDuration As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblScheduleDuration As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblTestWorkflowsDuration As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblTestSystemsDuration As DevExpress.XtraEditors.LabelControl
    Friend WithEvents devInformFinish As DevExpress.XtraEditors.DateEdit
    Friend WithEvents devGoLiveEHRFinish As DevExpress.XtraEditors.DateEdit
    Friend WithEvents devOutcomesFinish As DevExpress.XtraEditors.DateEdit
    Friend WithEvents devPostGoLiveFinish As DevExpress.XtraEditors.DateEdit
    Friend WithEvents devGoLiveFinish As DevExpress.XtraEditors.DateEdit
    Friend WithEvents devTrainFinish As DevExpress.XtraEditors.DateEdit
    Friend WithEvents devScheduleFinish As DevExpress.XtraEditors.DateEdit
    Friend WithEvents devTestWorkflowsFinish As DevExpress.XtraEditors.DateEdit
    Friend WithEvents devTestSystemsFinish As DevExpress.XtraEditors.DateEdit
    Friend WithEvents devInformStart As DevExpress.XtraEditors.DateEdit
    Friend WithEvents devGoLiveEHRStart As DevExpress.XtraEditors.DateEdit
    Friend WithEvents devOutcomesStart As DevExpress.XtraEditors.DateEdit
    Friend WithEvents devPostGoLiveStart As DevExpress.XtraEditors.DateEdit
    Friend WithEvents devGoLiveStart As DevExpress.XtraEditors.DateEdit
    Friend WithEvents devTrainStart As DevExpress.XtraEditors.DateEdit
    Friend WithEvents devScheduleStart As DevExpress.XtraEditors.DateEdit
    Friend WithEvents devTestWorkflowsStart As DevExpress.XtraEditors.DateEdit
    Friend WithEvents devLinkGanttChart As DevExpress.XtraEditors.HyperLinkEdit
    Friend WithEvents devTestSystemsStart As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl19 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblMigrateDuration As DevExpress.XtraEditors.LabelControl
    Friend WithEvents devMigrateFinish As DevExpress.XtraEditors.DateEdit
    Friend WithEvents devMigrateStart As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCustomiseDuration As DevExpress.XtraEditors.LabelControl
    Friend WithEvents devCustomizeFinish As DevExpress.XtraEditors.DateEdit
    Friend WithEvents devCustomizeStart As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl15 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblInstallDuration As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents devInstallFinish As DevExpress.XtraEditors.DateEdit
    Friend WithEvents devInstallStart As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblImplementationDuration As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents devImplementationFinish As DevExpress.XtraEditors.DateEdit
    Friend WithEvents devImplementationStart As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
End Class
