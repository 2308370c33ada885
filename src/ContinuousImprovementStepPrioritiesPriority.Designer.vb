<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ContinuousImprovementStepPrioritiesPriority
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
        Me.txtPracticePriorityText = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.txtVendorName = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.lblPracticeName = New DevExpress.XtraEditors.LabelControl()
        Me.lblInstruction = New DevExpress.XtraEditors.LabelControl()
        Me.RadioGroupPracticePriority = New DevExpress.XtraEditors.RadioGroup()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.DateEditStart = New DevExpress.XtraEditors.DateEdit()
        Me.DateEditGoLive = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbVendorSelected = New DevExpress.XtraEditors.LookUpEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.lblDuration = New DevExpress.XtraEditors.LabelControl()
        Me.ScrollableControl.SuspendLayout()
        CType(Me.txtPracticePriorityText.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtVendorName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadioGroupPracticePriority.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEditStart.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEditStart.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEditGoLive.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEditGoLive.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbVendorSelected.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ScrollableControl
        '
        Me.ScrollableControl.Appearance.BackColor = System.Drawing.Color.DarkGray
        Me.ScrollableControl.Appearance.Options.UseBackColor = True
        Me.ScrollableControl.Controls.Add(Me.lblDuration)
        Me.ScrollableControl.Controls.Add(Me.LabelControl7)
        Me.ScrollableControl.Controls.Add(Me.LabelControl6)
        Me.ScrollableControl.Controls.Add(Me.LabelControl5)
        Me.ScrollableControl.Controls.Add(Me.LabelControl4)
        Me.ScrollableControl.Controls.Add(Me.cmbVendorSelected)
        Me.ScrollableControl.Controls.Add(Me.LabelControl3)
        Me.ScrollableControl.Controls.Add(Me.DateEditGoLive)
        Me.ScrollableControl.Controls.Add(Me.DateEditStart)
        Me.ScrollableControl.Controls.Add(Me.LabelControl2)
        Me.ScrollableControl.Controls.Add(Me.LabelControl1)
        Me.ScrollableControl.Controls.Add(Me.RadioGroupPracticePriority)
        Me.ScrollableControl.Controls.Add(Me.txtPracticePriorityText)
        Me.ScrollableControl.Controls.Add(Me.LabelControl13)
        Me.ScrollableControl.Controls.Add(Me.txtVendorName)
        Me.ScrollableControl.Controls.Add(Me.LabelControl10)
        Me.ScrollableControl.Controls.Add(Me.lblPracticeName)
        Me.ScrollableControl.Controls.Add(Me.lblInstruction)
        Me.ScrollableControl.Size = New System.Drawing.Size(782, 554)
        '
        'txtPracticePriorityText
        '
        Me.txtPracticePriorityText.EnterMoveNextControl = True
        Me.txtPracticePriorityText.Location = New System.Drawing.Point(50, 279)
        Me.txtPracticePriorityText.MinimumSize = New System.Drawing.Size(200, 50)
        Me.txtPracticePriorityText.Name = "txtPracticePriorityText"
        Me.txtPracticePriorityText.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPracticePriorityText.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.txtPracticePriorityText.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.txtPracticePriorityText.Properties.AutoHeight = False
        Me.txtPracticePriorityText.Properties.MaxLength = 300
        Me.txtPracticePriorityText.Size = New System.Drawing.Size(634, 53)
        Me.txtPracticePriorityText.TabIndex = 3
        '
        'LabelControl13
        '
        Me.LabelControl13.Appearance.Font = New System.Drawing.Font("Segoe UI", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl13.Appearance.ForeColor = System.Drawing.Color.LightSlateGray
        Me.LabelControl13.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Me.LabelControl13.LineLocation = DevExpress.XtraEditors.LineLocation.Bottom
        Me.LabelControl13.Location = New System.Drawing.Point(29, 423)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(74, 31)
        Me.LabelControl13.TabIndex = 116
        Me.LabelControl13.Text = "Vendor"
        '
        'txtVendorName
        '
        Me.txtVendorName.EnterMoveNextControl = True
        Me.txtVendorName.Location = New System.Drawing.Point(264, 490)
        Me.txtVendorName.Name = "txtVendorName"
        Me.txtVendorName.Properties.MaxLength = 20
        Me.txtVendorName.Size = New System.Drawing.Size(420, 22)
        Me.txtVendorName.TabIndex = 12
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl10.Location = New System.Drawing.Point(155, 489)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(92, 21)
        Me.LabelControl10.TabIndex = 11
        Me.LabelControl10.Text = "If Yes, specify"
        '
        'lblPracticeName
        '
        Me.lblPracticeName.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Underline)
        Me.lblPracticeName.Appearance.Image = My.Resources.Resources.infoIcon
        Me.lblPracticeName.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblPracticeName.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.lblPracticeName.Location = New System.Drawing.Point(50, 92)
        Me.lblPracticeName.Name = "lblPracticeName"
        Me.lblPracticeName.Size = New System.Drawing.Size(521, 24)
        Me.lblPracticeName.TabIndex = 0
        Me.lblPracticeName.Text = "*What is the practice's top priority with respect to EHR implementation?"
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
        Me.lblInstruction.Location = New System.Drawing.Point(14, 18)
        Me.lblInstruction.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblInstruction.MinimumSize = New System.Drawing.Size(700, 45)
        Me.lblInstruction.Name = "lblInstruction"
        Me.lblInstruction.Size = New System.Drawing.Size(762, 45)
        Me.lblInstruction.TabIndex = 115
        Me.lblInstruction.Text = "<Step instruction text read from db>"
        '
        'RadioGroupPracticePriority
        '
        Me.RadioGroupPracticePriority.Location = New System.Drawing.Point(50, 119)
        Me.RadioGroupPracticePriority.Name = "RadioGroupPracticePriority"
        Me.RadioGroupPracticePriority.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.RadioGroupPracticePriority.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.RadioGroupPracticePriority.Properties.Appearance.Options.UseBackColor = True
        Me.RadioGroupPracticePriority.Properties.Appearance.Options.UseFont = True
        Me.RadioGroupPracticePriority.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Me.RadioGroupPracticePriority.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Paper to EHR"), New DevExpress.XtraEditors.Controls.RadioGroupItem(2, "Meaningful use (MU) stage 1 to MU stage 2"), New DevExpress.XtraEditors.Controls.RadioGroupItem(3, "Move from MU to patient centered medical home (PCMH)"), New DevExpress.XtraEditors.Controls.RadioGroupItem(4, "Upgrade or replace system (rip and replace)")})
        Me.RadioGroupPracticePriority.Size = New System.Drawing.Size(463, 96)
        Me.RadioGroupPracticePriority.TabIndex = 1
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl1.Location = New System.Drawing.Point(50, 231)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(634, 42)
        Me.LabelControl1.TabIndex = 2
        Me.LabelControl1.Text = "Are there specific priorities the practice is interested in achieving with respec" & _
            "t to your EHR implementation?"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl2.Location = New System.Drawing.Point(50, 383)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(335, 21)
        Me.LabelControl2.TabIndex = 4
        Me.LabelControl2.Text = "What is the timeframe for your implementation?"
        '
        'DateEditStart
        '
        Me.DateEditStart.EditValue = Nothing
        Me.DateEditStart.Location = New System.Drawing.Point(451, 384)
        Me.DateEditStart.Name = "DateEditStart"
        Me.DateEditStart.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateEditStart.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DateEditStart.Size = New System.Drawing.Size(100, 22)
        Me.DateEditStart.TabIndex = 6
        '
        'DateEditGoLive
        '
        Me.DateEditGoLive.EditValue = Nothing
        Me.DateEditGoLive.Location = New System.Drawing.Point(584, 384)
        Me.DateEditGoLive.Name = "DateEditGoLive"
        Me.DateEditGoLive.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateEditGoLive.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DateEditGoLive.Size = New System.Drawing.Size(100, 22)
        Me.DateEditGoLive.TabIndex = 8
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl3.Location = New System.Drawing.Point(50, 460)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(197, 21)
        Me.LabelControl3.TabIndex = 9
        Me.LabelControl3.Text = "Have you selected a vendor?"
        '
        'cmbVendorSelected
        '
        Me.cmbVendorSelected.Location = New System.Drawing.Point(264, 461)
        Me.cmbVendorSelected.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbVendorSelected.Name = "cmbVendorSelected"
        Me.cmbVendorSelected.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbVendorSelected.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Display", 5, "Display"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Value", "Value", 5, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default])})
        Me.cmbVendorSelected.Properties.DisplayMember = "Display"
        Me.cmbVendorSelected.Properties.DropDownRows = 2
        Me.cmbVendorSelected.Properties.NullText = ""
        Me.cmbVendorSelected.Properties.PopupFormMinSize = New System.Drawing.Size(68, 0)
        Me.cmbVendorSelected.Properties.PopupSizeable = False
        Me.cmbVendorSelected.Properties.PopupWidth = 68
        Me.cmbVendorSelected.Properties.ShowFooter = False
        Me.cmbVendorSelected.Properties.ShowHeader = False
        Me.cmbVendorSelected.Properties.ShowLines = False
        Me.cmbVendorSelected.Properties.ShowPopupShadow = False
        Me.cmbVendorSelected.Properties.ValueMember = "Value"
        Me.cmbVendorSelected.Size = New System.Drawing.Size(90, 22)
        Me.cmbVendorSelected.TabIndex = 10
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl4.Location = New System.Drawing.Point(451, 357)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(69, 21)
        Me.LabelControl4.TabIndex = 5
        Me.LabelControl4.Text = "Start Date"
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl5.Location = New System.Drawing.Point(584, 357)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(90, 21)
        Me.LabelControl5.TabIndex = 7
        Me.LabelControl5.Text = "Go-Live Date"
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Segoe UI", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl6.Appearance.ForeColor = System.Drawing.Color.LightSlateGray
        Me.LabelControl6.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Me.LabelControl6.LineLocation = DevExpress.XtraEditors.LineLocation.Bottom
        Me.LabelControl6.Location = New System.Drawing.Point(29, 347)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(109, 31)
        Me.LabelControl6.TabIndex = 126
        Me.LabelControl6.Text = "Timeframe"
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("Segoe UI", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl7.Appearance.ForeColor = System.Drawing.Color.LightSlateGray
        Me.LabelControl7.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Me.LabelControl7.LineLocation = DevExpress.XtraEditors.LineLocation.Bottom
        Me.LabelControl7.Location = New System.Drawing.Point(29, 55)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(73, 31)
        Me.LabelControl7.TabIndex = 127
        Me.LabelControl7.Text = "Priority"
        '
        'lblDuration
        '
        Me.lblDuration.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.lblDuration.Location = New System.Drawing.Point(451, 412)
        Me.lblDuration.Name = "lblDuration"
        Me.lblDuration.Size = New System.Drawing.Size(140, 21)
        Me.lblDuration.TabIndex = 128
        Me.lblDuration.Text = "Duration is xxx days."
        Me.lblDuration.Visible = False
        '
        'Appearance
        '
        Me.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.Name = "PracticeProfileStepPriorities"
        Me.Size = New System.Drawing.Size(782, 554)
        Me.ScrollableControl.ResumeLayout(False)
        Me.ScrollableControl.PerformLayout()
        CType(Me.txtPracticePriorityText.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtVendorName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadioGroupPracticePriority.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEditStart.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEditStart.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEditGoLive.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEditGoLive.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbVendorSelected.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txtPracticePriorityText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtVendorName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblPracticeName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblInstruction As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RadioGroupPracticePriority As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DateEditGoLive As DevExpress.XtraEditors.DateEdit
    Friend WithEvents DateEditStart As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbVendorSelected As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lblDuration As DevExpress.XtraEditors.LabelControl

End Class
