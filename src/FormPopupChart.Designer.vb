<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormPopupChart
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
        Dim XYDiagram1 As DevExpress.XtraCharts.XYDiagram = New DevExpress.XtraCharts.XYDiagram()
        Dim Series1 As DevExpress.XtraCharts.Series = New DevExpress.XtraCharts.Series()
        Dim PointSeriesLabel1 As DevExpress.XtraCharts.PointSeriesLabel = New DevExpress.XtraCharts.PointSeriesLabel()
        Dim LineSeriesView1 As DevExpress.XtraCharts.LineSeriesView = New DevExpress.XtraCharts.LineSeriesView()
        Dim PointSeriesLabel2 As DevExpress.XtraCharts.PointSeriesLabel = New DevExpress.XtraCharts.PointSeriesLabel()
        Dim LineSeriesView2 As DevExpress.XtraCharts.LineSeriesView = New DevExpress.XtraCharts.LineSeriesView()
        Dim RangeControlRange1 As DevExpress.XtraEditors.RangeControlRange = New DevExpress.XtraEditors.RangeControlRange()
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.devPanelBottom = New DevExpress.XtraEditors.PanelControl()
        Me.devCheckEditRegression = New DevExpress.XtraEditors.CheckEdit()
        Me.devCheckEditTrendLine = New DevExpress.XtraEditors.CheckEdit()
        Me.devComboBoxEditFilter = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.devLblFilterName = New DevExpress.XtraEditors.LabelControl()
        Me.devComboBoxEditChartType = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.devCheckEditShowLegend = New DevExpress.XtraEditors.CheckEdit()
        Me.devCheckEditShowGoalLine = New DevExpress.XtraEditors.CheckEdit()
        Me.devComboBoxEditDateRange = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.devCheckEditShowHideDataLabels = New DevExpress.XtraEditors.CheckEdit()
        Me.ButtonPanelSave = New DevExpress.XtraBars.Docking2010.WindowsUIButtonPanel()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.ButtonPanelChartType = New DevExpress.XtraBars.Docking2010.WindowsUIButtonPanel()
        Me.devCheckShowProviders = New DevExpress.XtraEditors.CheckEdit()
        Me.ButtonPanelPrint = New DevExpress.XtraBars.Docking2010.WindowsUIButtonPanel()
        Me.ButtonPanelExit = New DevExpress.XtraBars.Docking2010.WindowsUIButtonPanel()
        Me.ChartControl1 = New DevExpress.XtraCharts.ChartControl()
        Me.RangeControl1 = New DevExpress.XtraEditors.RangeControl()
        Me.devPanelMain = New DevExpress.XtraEditors.PanelControl()
        Me.SplashScreenManager1 = New DevExpress.XtraSplashScreen.SplashScreenManager(Me, GetType(Global.RendaVia.WaitForm1), True, True)
        CType(Me.devPanelBottom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.devPanelBottom.SuspendLayout()
        CType(Me.devCheckEditRegression.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devCheckEditTrendLine.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devComboBoxEditFilter.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devComboBoxEditChartType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devCheckEditShowLegend.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devCheckEditShowGoalLine.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devComboBoxEditDateRange.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devCheckEditShowHideDataLabels.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devCheckShowProviders.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChartControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(XYDiagram1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Series1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(PointSeriesLabel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LineSeriesView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(PointSeriesLabel2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LineSeriesView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devPanelMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.devPanelMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2013"
        '
        'devPanelBottom
        '
        Me.devPanelBottom.Appearance.BackColor = System.Drawing.Color.White
        Me.devPanelBottom.Appearance.Options.UseBackColor = True
        Me.devPanelBottom.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.devPanelBottom.Controls.Add(Me.devCheckEditRegression)
        Me.devPanelBottom.Controls.Add(Me.devCheckEditTrendLine)
        Me.devPanelBottom.Controls.Add(Me.devComboBoxEditFilter)
        Me.devPanelBottom.Controls.Add(Me.devLblFilterName)
        Me.devPanelBottom.Controls.Add(Me.devComboBoxEditChartType)
        Me.devPanelBottom.Controls.Add(Me.LabelControl2)
        Me.devPanelBottom.Controls.Add(Me.devCheckEditShowLegend)
        Me.devPanelBottom.Controls.Add(Me.devCheckEditShowGoalLine)
        Me.devPanelBottom.Controls.Add(Me.devComboBoxEditDateRange)
        Me.devPanelBottom.Controls.Add(Me.devCheckEditShowHideDataLabels)
        Me.devPanelBottom.Controls.Add(Me.ButtonPanelSave)
        Me.devPanelBottom.Controls.Add(Me.LabelControl1)
        Me.devPanelBottom.Controls.Add(Me.ButtonPanelChartType)
        Me.devPanelBottom.Controls.Add(Me.devCheckShowProviders)
        Me.devPanelBottom.Controls.Add(Me.ButtonPanelPrint)
        Me.devPanelBottom.Controls.Add(Me.ButtonPanelExit)
        Me.devPanelBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.devPanelBottom.Location = New System.Drawing.Point(0, 489)
        Me.devPanelBottom.Name = "devPanelBottom"
        Me.devPanelBottom.Size = New System.Drawing.Size(776, 87)
        Me.devPanelBottom.TabIndex = 67
        '
        'devCheckEditRegression
        '
        Me.devCheckEditRegression.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.devCheckEditRegression.Location = New System.Drawing.Point(384, 9)
        Me.devCheckEditRegression.Name = "devCheckEditRegression"
        Me.devCheckEditRegression.Properties.Caption = "Show regression line"
        Me.devCheckEditRegression.Size = New System.Drawing.Size(142, 20)
        Me.devCheckEditRegression.TabIndex = 18
        '
        'devCheckEditTrendLine
        '
        Me.devCheckEditTrendLine.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.devCheckEditTrendLine.Location = New System.Drawing.Point(258, 9)
        Me.devCheckEditTrendLine.Name = "devCheckEditTrendLine"
        Me.devCheckEditTrendLine.Properties.Caption = "Show trendline"
        Me.devCheckEditTrendLine.Size = New System.Drawing.Size(111, 20)
        Me.devCheckEditTrendLine.TabIndex = 17
        '
        'devComboBoxEditFilter
        '
        Me.devComboBoxEditFilter.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.devComboBoxEditFilter.EditValue = "None"
        Me.devComboBoxEditFilter.Location = New System.Drawing.Point(619, 62)
        Me.devComboBoxEditFilter.Name = "devComboBoxEditFilter"
        Me.devComboBoxEditFilter.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.devComboBoxEditFilter.Properties.Items.AddRange(New Object() {"None", "Met Goal", "Missed Goal"})
        Me.devComboBoxEditFilter.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.devComboBoxEditFilter.Size = New System.Drawing.Size(154, 22)
        Me.devComboBoxEditFilter.TabIndex = 16
        '
        'devLblFilterName
        '
        Me.devLblFilterName.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.devLblFilterName.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.devLblFilterName.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.devLblFilterName.Location = New System.Drawing.Point(527, 65)
        Me.devLblFilterName.MinimumSize = New System.Drawing.Size(86, 0)
        Me.devLblFilterName.Name = "devLblFilterName"
        Me.devLblFilterName.Size = New System.Drawing.Size(86, 16)
        Me.devLblFilterName.TabIndex = 15
        Me.devLblFilterName.Text = "Goal Filter"
        '
        'devComboBoxEditChartType
        '
        Me.devComboBoxEditChartType.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.devComboBoxEditChartType.EditValue = "Default"
        Me.devComboBoxEditChartType.Location = New System.Drawing.Point(619, 6)
        Me.devComboBoxEditChartType.Name = "devComboBoxEditChartType"
        Me.devComboBoxEditChartType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.devComboBoxEditChartType.Properties.Items.AddRange(New Object() {"Default", "Bar", "Line"})
        Me.devComboBoxEditChartType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.devComboBoxEditChartType.Size = New System.Drawing.Size(154, 22)
        Me.devComboBoxEditChartType.TabIndex = 14
        '
        'LabelControl2
        '
        Me.LabelControl2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControl2.Location = New System.Drawing.Point(550, 9)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(63, 16)
        Me.LabelControl2.TabIndex = 13
        Me.LabelControl2.Text = "Chart Type"
        '
        'devCheckEditShowLegend
        '
        Me.devCheckEditShowLegend.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.devCheckEditShowLegend.Location = New System.Drawing.Point(258, 35)
        Me.devCheckEditShowLegend.Name = "devCheckEditShowLegend"
        Me.devCheckEditShowLegend.Properties.Caption = "Show legend"
        Me.devCheckEditShowLegend.Size = New System.Drawing.Size(111, 20)
        Me.devCheckEditShowLegend.TabIndex = 12
        '
        'devCheckEditShowGoalLine
        '
        Me.devCheckEditShowGoalLine.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.devCheckEditShowGoalLine.Location = New System.Drawing.Point(258, 63)
        Me.devCheckEditShowGoalLine.Name = "devCheckEditShowGoalLine"
        Me.devCheckEditShowGoalLine.Properties.Caption = "Show goal line"
        Me.devCheckEditShowGoalLine.Size = New System.Drawing.Size(111, 20)
        Me.devCheckEditShowGoalLine.TabIndex = 11
        '
        'devComboBoxEditDateRange
        '
        Me.devComboBoxEditDateRange.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.devComboBoxEditDateRange.EditValue = "All"
        Me.devComboBoxEditDateRange.Location = New System.Drawing.Point(619, 34)
        Me.devComboBoxEditDateRange.Name = "devComboBoxEditDateRange"
        Me.devComboBoxEditDateRange.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.devComboBoxEditDateRange.Properties.Items.AddRange(New Object() {"All", "Selected Fiscal Year"})
        Me.devComboBoxEditDateRange.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.devComboBoxEditDateRange.Size = New System.Drawing.Size(154, 22)
        Me.devComboBoxEditDateRange.TabIndex = 10
        '
        'devCheckEditShowHideDataLabels
        '
        Me.devCheckEditShowHideDataLabels.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.devCheckEditShowHideDataLabels.Location = New System.Drawing.Point(384, 63)
        Me.devCheckEditShowHideDataLabels.Name = "devCheckEditShowHideDataLabels"
        Me.devCheckEditShowHideDataLabels.Properties.Caption = "Show data values"
        Me.devCheckEditShowHideDataLabels.Size = New System.Drawing.Size(142, 20)
        Me.devCheckEditShowHideDataLabels.TabIndex = 9
        '
        'ButtonPanelSave
        '
        Me.ButtonPanelSave.AccessibleDescription = "Print button"
        Me.ButtonPanelSave.AccessibleName = "Print button"
        Me.ButtonPanelSave.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonPanelSave.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.ButtonPanelSave.BackColor = System.Drawing.Color.Transparent
        Me.ButtonPanelSave.Buttons.AddRange(New DevExpress.XtraEditors.ButtonPanel.IBaseButton() {New DevExpress.XtraBars.Docking2010.WindowsUIButton("Save", My.Resources.Resources.SaveToImageSmall, -1, DevExpress.XtraBars.Docking2010.ButtonStyle.PushButton, -1)})
        Me.ButtonPanelSave.Location = New System.Drawing.Point(153, 6)
        Me.ButtonPanelSave.Name = "ButtonPanelSave"
        Me.ButtonPanelSave.Size = New System.Drawing.Size(55, 75)
        Me.ButtonPanelSave.TabIndex = 4
        '
        'LabelControl1
        '
        Me.LabelControl1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControl1.Location = New System.Drawing.Point(547, 37)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(66, 16)
        Me.LabelControl1.TabIndex = 8
        Me.LabelControl1.Text = "Date Range"
        '
        'ButtonPanelChartType
        '
        Me.ButtonPanelChartType.AccessibleDescription = "Print button"
        Me.ButtonPanelChartType.AccessibleName = "Print button"
        Me.ButtonPanelChartType.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonPanelChartType.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.ButtonPanelChartType.BackColor = System.Drawing.Color.Transparent
        Me.ButtonPanelChartType.Buttons.AddRange(New DevExpress.XtraEditors.ButtonPanel.IBaseButton() {New DevExpress.XtraBars.Docking2010.WindowsUIButton("Chart Type", My.Resources.Resources.ChartButton, -1, DevExpress.XtraBars.Docking2010.ButtonStyle.PushButton, -1)})
        Me.ButtonPanelChartType.Location = New System.Drawing.Point(214, 57)
        Me.ButtonPanelChartType.Name = "ButtonPanelChartType"
        Me.ButtonPanelChartType.Size = New System.Drawing.Size(18, 21)
        Me.ButtonPanelChartType.TabIndex = 4
        Me.ButtonPanelChartType.Visible = False
        '
        'devCheckShowProviders
        '
        Me.devCheckShowProviders.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.devCheckShowProviders.Location = New System.Drawing.Point(384, 35)
        Me.devCheckShowProviders.Name = "devCheckShowProviders"
        Me.devCheckShowProviders.Properties.Caption = "Show provider data"
        Me.devCheckShowProviders.Size = New System.Drawing.Size(142, 20)
        Me.devCheckShowProviders.TabIndex = 7
        '
        'ButtonPanelPrint
        '
        Me.ButtonPanelPrint.AccessibleDescription = "Print button"
        Me.ButtonPanelPrint.AccessibleName = "Print button"
        Me.ButtonPanelPrint.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonPanelPrint.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.ButtonPanelPrint.BackColor = System.Drawing.Color.Transparent
        Me.ButtonPanelPrint.Buttons.AddRange(New DevExpress.XtraEditors.ButtonPanel.IBaseButton() {New DevExpress.XtraBars.Docking2010.WindowsUIButton("Print", My.Resources.Resources.printerIcon, -1, DevExpress.XtraBars.Docking2010.ButtonStyle.PushButton, -1)})
        Me.ButtonPanelPrint.Location = New System.Drawing.Point(92, 6)
        Me.ButtonPanelPrint.Name = "ButtonPanelPrint"
        Me.ButtonPanelPrint.Size = New System.Drawing.Size(55, 75)
        Me.ButtonPanelPrint.TabIndex = 3
        '
        'ButtonPanelExit
        '
        Me.ButtonPanelExit.AccessibleDescription = "Button to exit the tool."
        Me.ButtonPanelExit.AccessibleName = "Exit button"
        Me.ButtonPanelExit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonPanelExit.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.ButtonPanelExit.BackColor = System.Drawing.Color.Transparent
        Me.ButtonPanelExit.Buttons.AddRange(New DevExpress.XtraEditors.ButtonPanel.IBaseButton() {New DevExpress.XtraBars.Docking2010.WindowsUIButton("Exit", My.Resources.Resources.exitIcon, -1, DevExpress.XtraBars.Docking2010.ImageLocation.Default, DevExpress.XtraBars.Docking2010.ButtonStyle.PushButton, "Alt+X", True, -1, True, Nothing, True, False, True, Nothing, Nothing, -1, False, False)})
        Me.ButtonPanelExit.ForeColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(59, Byte), Integer))
        Me.ButtonPanelExit.Location = New System.Drawing.Point(3, 6)
        Me.ButtonPanelExit.Name = "ButtonPanelExit"
        Me.ButtonPanelExit.Size = New System.Drawing.Size(59, 75)
        Me.ButtonPanelExit.TabIndex = 2
        '
        'ChartControl1
        '
        XYDiagram1.AxisX.Range.AlwaysShowZeroLevel = True
        XYDiagram1.AxisX.Range.ScrollingRange.SideMarginsEnabled = True
        XYDiagram1.AxisX.Range.SideMarginsEnabled = True
        XYDiagram1.AxisX.VisibleInPanesSerializable = "-1"
        XYDiagram1.AxisY.Range.AlwaysShowZeroLevel = True
        XYDiagram1.AxisY.Range.ScrollingRange.SideMarginsEnabled = True
        XYDiagram1.AxisY.Range.SideMarginsEnabled = True
        XYDiagram1.AxisY.VisibleInPanesSerializable = "-1"
        Me.ChartControl1.Diagram = XYDiagram1
        Me.ChartControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ChartControl1.EmptyChartText.Text = "No data is available to generate a chart."
        Me.ChartControl1.Location = New System.Drawing.Point(0, 0)
        Me.ChartControl1.Name = "ChartControl1"
        PointSeriesLabel1.LineVisible = True
        Series1.Label = PointSeriesLabel1
        Series1.Name = "Series 1"
        LineSeriesView1.LineMarkerOptions.Size = 10
        Series1.View = LineSeriesView1
        Me.ChartControl1.SeriesSerializable = New DevExpress.XtraCharts.Series() {Series1}
        PointSeriesLabel2.LineVisible = True
        Me.ChartControl1.SeriesTemplate.Label = PointSeriesLabel2
        Me.ChartControl1.SeriesTemplate.View = LineSeriesView2
        Me.ChartControl1.Size = New System.Drawing.Size(776, 399)
        Me.ChartControl1.TabIndex = 68
        '
        'RangeControl1
        '
        Me.RangeControl1.Client = Me.ChartControl1
        Me.RangeControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.RangeControl1.Location = New System.Drawing.Point(0, 399)
        Me.RangeControl1.Name = "RangeControl1"
        RangeControlRange1.Maximum = 4.2666666666666666R
        RangeControlRange1.Minimum = -0.26666666666666666R
        Me.RangeControl1.SelectedRange = RangeControlRange1
        Me.RangeControl1.Size = New System.Drawing.Size(776, 90)
        Me.RangeControl1.TabIndex = 70
        Me.RangeControl1.Text = "RangeControl1"
        '
        'devPanelMain
        '
        Me.devPanelMain.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.devPanelMain.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.devPanelMain.Controls.Add(Me.ChartControl1)
        Me.devPanelMain.Controls.Add(Me.RangeControl1)
        Me.devPanelMain.Controls.Add(Me.devPanelBottom)
        Me.devPanelMain.Location = New System.Drawing.Point(12, 12)
        Me.devPanelMain.Name = "devPanelMain"
        Me.devPanelMain.Size = New System.Drawing.Size(776, 576)
        Me.devPanelMain.TabIndex = 71
        '
        'FormPopupChart
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(800, 600)
        Me.Controls.Add(Me.devPanelMain)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(800, 600)
        Me.Name = "FormPopupChart"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Trend Chart"
        CType(Me.devPanelBottom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.devPanelBottom.ResumeLayout(False)
        Me.devPanelBottom.PerformLayout()
        CType(Me.devCheckEditRegression.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devCheckEditTrendLine.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devComboBoxEditFilter.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devComboBoxEditChartType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devCheckEditShowLegend.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devCheckEditShowGoalLine.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devComboBoxEditDateRange.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devCheckEditShowHideDataLabels.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devCheckShowProviders.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(XYDiagram1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(PointSeriesLabel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LineSeriesView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Series1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(PointSeriesLabel2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LineSeriesView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChartControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devPanelMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.devPanelMain.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents devPanelBottom As DevExpress.XtraEditors.PanelControl
    Friend WithEvents ChartControl1 As DevExpress.XtraCharts.ChartControl
    Friend WithEvents RangeControl1 As DevExpress.XtraEditors.RangeControl
    Friend WithEvents ButtonPanelExit As DevExpress.XtraBars.Docking2010.WindowsUIButtonPanel
    Friend WithEvents ButtonPanelPrint As DevExpress.XtraBars.Docking2010.WindowsUIButtonPanel
    Friend WithEvents ButtonPanelChartType As DevExpress.XtraBars.Docking2010.WindowsUIButtonPanel
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents devCheckShowProviders As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents devPanelMain As DevExpress.XtraEditors.PanelControl
    Friend WithEvents ButtonPanelSave As DevExpress.XtraBars.Docking2010.WindowsUIButtonPanel
    Friend WithEvents devCheckEditShowHideDataLabels As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents devComboBoxEditDateRange As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents devCheckEditShowGoalLine As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents devCheckEditShowLegend As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents devComboBoxEditChartType As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents devComboBoxEditFilter As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents devLblFilterName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents devCheckEditTrendLine As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents devCheckEditRegression As DevExpress.XtraEditors.CheckEdit
    Private WithEvents SplashScreenManager1 As DevExpress.XtraSplashScreen.SplashScreenManager
End Class
