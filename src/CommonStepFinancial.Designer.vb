<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CommonStepFinancial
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
        Me.lblInstruction = New DevExpress.XtraEditors.LabelControl()
        Me.RadioGroupTrackingPeriod = New DevExpress.XtraEditors.RadioGroup()
        Me.lblPracticeName = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.devLookupFiscalStartMonth = New DevExpress.XtraEditors.LookUpEdit()
        Me.lblHelpLink = New DevExpress.XtraEditors.LabelControl()
        Me.ScrollableControl.SuspendLayout()
        CType(Me.RadioGroupTrackingPeriod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devLookupFiscalStartMonth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ScrollableControl
        '
        Me.ScrollableControl.Appearance.BackColor = System.Drawing.Color.DarkGray
        Me.ScrollableControl.Appearance.Options.UseBackColor = True
        Me.ScrollableControl.Controls.Add(Me.lblHelpLink)
        Me.ScrollableControl.Controls.Add(Me.devLookupFiscalStartMonth)
        Me.ScrollableControl.Controls.Add(Me.LabelControl1)
        Me.ScrollableControl.Controls.Add(Me.RadioGroupTrackingPeriod)
        Me.ScrollableControl.Controls.Add(Me.lblPracticeName)
        Me.ScrollableControl.Controls.Add(Me.lblInstruction)
        Me.ScrollableControl.FireScrollEventOnMouseWheel = True
        Me.ScrollableControl.Margin = New System.Windows.Forms.Padding(3)
        Me.ScrollableControl.Size = New System.Drawing.Size(782, 659)
        '
        'lblInstruction
        '
        Me.lblInstruction.AllowHtmlString = True
        Me.lblInstruction.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblInstruction.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInstruction.Appearance.ForeColor = System.Drawing.Color.Black
        Me.lblInstruction.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblInstruction.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblInstruction.Location = New System.Drawing.Point(19, 30)
        Me.lblInstruction.Margin = New System.Windows.Forms.Padding(0)
        Me.lblInstruction.Name = "lblInstruction"
        Me.lblInstruction.Size = New System.Drawing.Size(745, 21)
        Me.lblInstruction.TabIndex = 7
        Me.lblInstruction.Tag = "AUTO_STEPINSTRUCTION"
        Me.lblInstruction.Text = "<Step instruction text read from db>"
        '
        'RadioGroupTrackingPeriod
        '
        Me.RadioGroupTrackingPeriod.Location = New System.Drawing.Point(63, 119)
        Me.RadioGroupTrackingPeriod.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.RadioGroupTrackingPeriod.Name = "RadioGroupTrackingPeriod"
        Me.RadioGroupTrackingPeriod.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.RadioGroupTrackingPeriod.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.RadioGroupTrackingPeriod.Properties.Appearance.Options.UseBackColor = True
        Me.RadioGroupTrackingPeriod.Properties.Appearance.Options.UseFont = True
        Me.RadioGroupTrackingPeriod.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.RadioGroupTrackingPeriod.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Monthly"), New DevExpress.XtraEditors.Controls.RadioGroupItem(2, "Quarterly"), New DevExpress.XtraEditors.Controls.RadioGroupItem(3, "Annually")})
        Me.RadioGroupTrackingPeriod.Size = New System.Drawing.Size(187, 85)
        Me.RadioGroupTrackingPeriod.TabIndex = 9
        '
        'lblPracticeName
        '
        Me.lblPracticeName.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.lblPracticeName.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblPracticeName.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.lblPracticeName.Location = New System.Drawing.Point(51, 94)
        Me.lblPracticeName.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.lblPracticeName.Name = "lblPracticeName"
        Me.lblPracticeName.Size = New System.Drawing.Size(435, 21)
        Me.lblPracticeName.TabIndex = 8
        Me.lblPracticeName.Text = "*What time period would you like to use to track performance?"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl1.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelControl1.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.LabelControl1.Location = New System.Drawing.Point(51, 249)
        Me.LabelControl1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(311, 21)
        Me.LabelControl1.TabIndex = 10
        Me.LabelControl1.Text = "*In which month does your fiscal year begin?"
        '
        'devLookupFiscalStartMonth
        '
        Me.devLookupFiscalStartMonth.Location = New System.Drawing.Point(63, 289)
        Me.devLookupFiscalStartMonth.Name = "devLookupFiscalStartMonth"
        Me.devLookupFiscalStartMonth.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(59, Byte), Integer))
        Me.devLookupFiscalStartMonth.Properties.Appearance.Options.UseForeColor = True
        Me.devLookupFiscalStartMonth.Properties.Appearance.Options.UseTextOptions = True
        Me.devLookupFiscalStartMonth.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.devLookupFiscalStartMonth.Properties.AppearanceDropDown.Options.UseTextOptions = True
        Me.devLookupFiscalStartMonth.Properties.AppearanceDropDown.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.devLookupFiscalStartMonth.Properties.AppearanceDropDownHeader.Options.UseTextOptions = True
        Me.devLookupFiscalStartMonth.Properties.AppearanceDropDownHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.devLookupFiscalStartMonth.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.devLookupFiscalStartMonth.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Display", "Month", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.devLookupFiscalStartMonth.Properties.DisplayMember = "Display"
        Me.devLookupFiscalStartMonth.Properties.DropDownRows = 12
        Me.devLookupFiscalStartMonth.Properties.NullText = ""
        Me.devLookupFiscalStartMonth.Properties.ShowFooter = False
        Me.devLookupFiscalStartMonth.Properties.ShowHeader = False
        Me.devLookupFiscalStartMonth.Properties.ShowLines = False
        Me.devLookupFiscalStartMonth.Properties.ShowPopupShadow = False
        Me.devLookupFiscalStartMonth.Properties.ValueMember = "Value"
        Me.devLookupFiscalStartMonth.Size = New System.Drawing.Size(221, 22)
        Me.devLookupFiscalStartMonth.TabIndex = 26
        '
        'lblHelpLink
        '
        Me.lblHelpLink.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblHelpLink.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Underline)
        Me.lblHelpLink.Appearance.Image = Global.RendaVia.My.Resources.Resources.infoIcon
        Me.lblHelpLink.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblHelpLink.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.lblHelpLink.Location = New System.Drawing.Point(552, 67)
        Me.lblHelpLink.Margin = New System.Windows.Forms.Padding(0)
        Me.lblHelpLink.MaximumSize = New System.Drawing.Size(350, 46)
        Me.lblHelpLink.Name = "lblHelpLink"
        Me.lblHelpLink.Size = New System.Drawing.Size(57, 24)
        Me.lblHelpLink.TabIndex = 32
        Me.lblHelpLink.Tag = "AUTO_STEPHELP"
        Me.lblHelpLink.Text = "&Help"
        '
        'CommonStepFinancial
        '
        Me.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Appearance.Options.UseBackColor = True
        Me.Margin = New System.Windows.Forms.Padding(3)
        Me.Name = "CommonStepFinancial"
        Me.Size = New System.Drawing.Size(782, 659)
        Me.ScrollableControl.ResumeLayout(False)
        Me.ScrollableControl.PerformLayout()
        CType(Me.RadioGroupTrackingPeriod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devLookupFiscalStartMonth.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblInstruction As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RadioGroupTrackingPeriod As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents lblPracticeName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents devLookupFiscalStartMonth As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lblHelpLink As DevExpress.XtraEditors.LabelControl

End Class
