<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CommonStepStaffOLD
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
        Me.lblInstruction = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.devSpinNurseEmployees = New DevExpress.XtraEditors.SpinEdit()
        Me.devSpinMedicalAssistantEmployees = New DevExpress.XtraEditors.SpinEdit()
        Me.devSpinOfficeStaffEmployees = New DevExpress.XtraEditors.SpinEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.lblEmployeeTotal = New DevExpress.XtraEditors.LabelControl()
        Me.lblFTETotal = New DevExpress.XtraEditors.LabelControl()
        Me.LblNurses = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.devSpinBillingStaffEmployees = New DevExpress.XtraEditors.SpinEdit()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.devTextBillingStaffFTE = New DevExpress.XtraEditors.TextEdit()
        Me.devTextOfficeStaffFTE = New DevExpress.XtraEditors.TextEdit()
        Me.devTextMedicalAssistantFTE = New DevExpress.XtraEditors.TextEdit()
        Me.devTextNurseFTE = New DevExpress.XtraEditors.TextEdit()
        Me.LblProvider = New DevExpress.XtraEditors.LabelControl()
        Me.devTextPractitionerFTE = New DevExpress.XtraEditors.TextEdit()
        Me.devSpinPractitionerEmployees = New DevExpress.XtraEditors.SpinEdit()
        Me.devTextPhysicianAssistantFTE = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.SpinEditPhysicianAssistant = New DevExpress.XtraEditors.SpinEdit()
        Me.devTextCareCoordinatorFTE = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.devSpinCareCoordinatorEmployees = New DevExpress.XtraEditors.SpinEdit()
        Me.devTextNursePractitionerFTE = New DevExpress.XtraEditors.TextEdit()
        Me.devSpinNursePractitioner = New DevExpress.XtraEditors.SpinEdit()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.devSpinEditFrontdeskstaff = New DevExpress.XtraEditors.SpinEdit()
        Me.devTextfrontdeskstaffFTE = New DevExpress.XtraEditors.TextEdit()
        Me.devTextPracticeManagerFTE = New DevExpress.XtraEditors.TextEdit()
        Me.devSpinEditPracticeManager = New DevExpress.XtraEditors.SpinEdit()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.ScrollableControl.SuspendLayout()
        CType(Me.devSpinNurseEmployees.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devSpinMedicalAssistantEmployees.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devSpinOfficeStaffEmployees.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devSpinBillingStaffEmployees.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devTextBillingStaffFTE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devTextOfficeStaffFTE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devTextMedicalAssistantFTE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devTextNurseFTE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devTextPractitionerFTE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devSpinPractitionerEmployees.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devTextPhysicianAssistantFTE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpinEditPhysicianAssistant.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devTextCareCoordinatorFTE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devSpinCareCoordinatorEmployees.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devTextNursePractitionerFTE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devSpinNursePractitioner.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devSpinEditFrontdeskstaff.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devTextfrontdeskstaffFTE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devTextPracticeManagerFTE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devSpinEditPracticeManager.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ScrollableControl
        '
        Me.ScrollableControl.Appearance.BackColor = System.Drawing.Color.DarkGray
        Me.ScrollableControl.Appearance.Options.UseBackColor = True
        Me.ScrollableControl.Controls.Add(Me.devTextPracticeManagerFTE)
        Me.ScrollableControl.Controls.Add(Me.devSpinEditPracticeManager)
        Me.ScrollableControl.Controls.Add(Me.LabelControl11)
        Me.ScrollableControl.Controls.Add(Me.LabelControl10)
        Me.ScrollableControl.Controls.Add(Me.devSpinEditFrontdeskstaff)
        Me.ScrollableControl.Controls.Add(Me.devTextfrontdeskstaffFTE)
        Me.ScrollableControl.Controls.Add(Me.devTextNursePractitionerFTE)
        Me.ScrollableControl.Controls.Add(Me.devSpinNursePractitioner)
        Me.ScrollableControl.Controls.Add(Me.LabelControl8)
        Me.ScrollableControl.Controls.Add(Me.devTextCareCoordinatorFTE)
        Me.ScrollableControl.Controls.Add(Me.LabelControl1)
        Me.ScrollableControl.Controls.Add(Me.devSpinCareCoordinatorEmployees)
        Me.ScrollableControl.Controls.Add(Me.devTextPhysicianAssistantFTE)
        Me.ScrollableControl.Controls.Add(Me.LabelControl9)
        Me.ScrollableControl.Controls.Add(Me.SpinEditPhysicianAssistant)
        Me.ScrollableControl.Controls.Add(Me.devTextPractitionerFTE)
        Me.ScrollableControl.Controls.Add(Me.devSpinPractitionerEmployees)
        Me.ScrollableControl.Controls.Add(Me.LblProvider)
        Me.ScrollableControl.Controls.Add(Me.devTextNurseFTE)
        Me.ScrollableControl.Controls.Add(Me.devTextMedicalAssistantFTE)
        Me.ScrollableControl.Controls.Add(Me.devTextOfficeStaffFTE)
        Me.ScrollableControl.Controls.Add(Me.LabelControl7)
        Me.ScrollableControl.Controls.Add(Me.devSpinBillingStaffEmployees)
        Me.ScrollableControl.Controls.Add(Me.LabelControl2)
        Me.ScrollableControl.Controls.Add(Me.LblNurses)
        Me.ScrollableControl.Controls.Add(Me.lblFTETotal)
        Me.ScrollableControl.Controls.Add(Me.lblEmployeeTotal)
        Me.ScrollableControl.Controls.Add(Me.LabelControl6)
        Me.ScrollableControl.Controls.Add(Me.LabelControl5)
        Me.ScrollableControl.Controls.Add(Me.devSpinOfficeStaffEmployees)
        Me.ScrollableControl.Controls.Add(Me.devSpinMedicalAssistantEmployees)
        Me.ScrollableControl.Controls.Add(Me.devSpinNurseEmployees)
        Me.ScrollableControl.Controls.Add(Me.LabelControl4)
        Me.ScrollableControl.Controls.Add(Me.LabelControl3)
        Me.ScrollableControl.Controls.Add(Me.lblInstruction)
        Me.ScrollableControl.Controls.Add(Me.devTextBillingStaffFTE)
        Me.ScrollableControl.FireScrollEventOnMouseWheel = True
        '
        'lblInstruction
        '
        Me.lblInstruction.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblInstruction.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInstruction.Appearance.ForeColor = System.Drawing.Color.Black
        Me.lblInstruction.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblInstruction.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblInstruction.Location = New System.Drawing.Point(15, 15)
        Me.lblInstruction.MinimumSize = New System.Drawing.Size(600, 37)
        Me.lblInstruction.Name = "lblInstruction"
        Me.lblInstruction.Size = New System.Drawing.Size(752, 37)
        Me.lblInstruction.TabIndex = 0
        Me.lblInstruction.Text = "<Step instruction text read from db>"
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl3.Location = New System.Drawing.Point(233, 335)
        Me.LabelControl3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(107, 21)
        Me.LabelControl3.TabIndex = 18
        Me.LabelControl3.Text = "Office Manager"
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl4.LineVisible = True
        Me.LabelControl4.Location = New System.Drawing.Point(307, 408)
        Me.LabelControl4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl4.MinimumSize = New System.Drawing.Size(257, 0)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(257, 21)
        Me.LabelControl4.TabIndex = 24
        Me.LabelControl4.Text = "Total"
        '
        'devSpinNurseEmployees
        '
        Me.devSpinNurseEmployees.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.devSpinNurseEmployees.Location = New System.Drawing.Point(358, 237)
        Me.devSpinNurseEmployees.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devSpinNurseEmployees.Name = "devSpinNurseEmployees"
        Me.devSpinNurseEmployees.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.devSpinNurseEmployees.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Default
        Me.devSpinNurseEmployees.Properties.IsFloatValue = False
        Me.devSpinNurseEmployees.Properties.Mask.EditMask = "N00"
        Me.devSpinNurseEmployees.Properties.MaxLength = 4
        Me.devSpinNurseEmployees.Properties.MaxValue = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.devSpinNurseEmployees.Size = New System.Drawing.Size(86, 22)
        Me.devSpinNurseEmployees.TabIndex = 10
        '
        'devSpinMedicalAssistantEmployees
        '
        Me.devSpinMedicalAssistantEmployees.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.devSpinMedicalAssistantEmployees.Location = New System.Drawing.Point(358, 286)
        Me.devSpinMedicalAssistantEmployees.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devSpinMedicalAssistantEmployees.Name = "devSpinMedicalAssistantEmployees"
        Me.devSpinMedicalAssistantEmployees.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.devSpinMedicalAssistantEmployees.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Default
        Me.devSpinMedicalAssistantEmployees.Properties.IsFloatValue = False
        Me.devSpinMedicalAssistantEmployees.Properties.Mask.EditMask = "N00"
        Me.devSpinMedicalAssistantEmployees.Properties.MaxLength = 4
        Me.devSpinMedicalAssistantEmployees.Properties.MaxValue = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.devSpinMedicalAssistantEmployees.Size = New System.Drawing.Size(86, 22)
        Me.devSpinMedicalAssistantEmployees.TabIndex = 16
        '
        'devSpinOfficeStaffEmployees
        '
        Me.devSpinOfficeStaffEmployees.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.devSpinOfficeStaffEmployees.Location = New System.Drawing.Point(358, 336)
        Me.devSpinOfficeStaffEmployees.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devSpinOfficeStaffEmployees.Name = "devSpinOfficeStaffEmployees"
        Me.devSpinOfficeStaffEmployees.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.devSpinOfficeStaffEmployees.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Default
        Me.devSpinOfficeStaffEmployees.Properties.IsFloatValue = False
        Me.devSpinOfficeStaffEmployees.Properties.Mask.EditMask = "N00"
        Me.devSpinOfficeStaffEmployees.Properties.MaxLength = 4
        Me.devSpinOfficeStaffEmployees.Properties.MaxValue = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.devSpinOfficeStaffEmployees.Size = New System.Drawing.Size(86, 22)
        Me.devSpinOfficeStaffEmployees.TabIndex = 20
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl5.Location = New System.Drawing.Point(358, 132)
        Me.LabelControl5.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(75, 21)
        Me.LabelControl5.TabIndex = 1
        Me.LabelControl5.Text = "Employees"
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl6.Location = New System.Drawing.Point(467, 132)
        Me.LabelControl6.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(62, 21)
        Me.LabelControl6.TabIndex = 2
        Me.LabelControl6.Text = "Total FTE"
        '
        'lblEmployeeTotal
        '
        Me.lblEmployeeTotal.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.lblEmployeeTotal.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblEmployeeTotal.Location = New System.Drawing.Point(356, 424)
        Me.lblEmployeeTotal.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.lblEmployeeTotal.MinimumSize = New System.Drawing.Size(73, 18)
        Me.lblEmployeeTotal.Name = "lblEmployeeTotal"
        Me.lblEmployeeTotal.Size = New System.Drawing.Size(73, 21)
        Me.lblEmployeeTotal.TabIndex = 25
        Me.lblEmployeeTotal.Text = "0"
        '
        'lblFTETotal
        '
        Me.lblFTETotal.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.lblFTETotal.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblFTETotal.Location = New System.Drawing.Point(476, 424)
        Me.lblFTETotal.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.lblFTETotal.MinimumSize = New System.Drawing.Size(73, 18)
        Me.lblFTETotal.Name = "lblFTETotal"
        Me.lblFTETotal.Size = New System.Drawing.Size(73, 21)
        Me.lblFTETotal.TabIndex = 26
        Me.lblFTETotal.Text = "0"
        '
        'LblNurses
        '
        Me.LblNurses.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LblNurses.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.LblNurses.Location = New System.Drawing.Point(291, 236)
        Me.LblNurses.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblNurses.Name = "LblNurses"
        Me.LblNurses.Size = New System.Drawing.Size(49, 21)
        Me.LblNurses.TabIndex = 6
        Me.LblNurses.Text = "Nurses"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl2.Location = New System.Drawing.Point(213, 285)
        Me.LabelControl2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(127, 21)
        Me.LabelControl2.TabIndex = 15
        Me.LabelControl2.Text = "Medical Assistants"
        '
        'devSpinBillingStaffEmployees
        '
        Me.devSpinBillingStaffEmployees.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.devSpinBillingStaffEmployees.Location = New System.Drawing.Point(358, 360)
        Me.devSpinBillingStaffEmployees.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devSpinBillingStaffEmployees.Name = "devSpinBillingStaffEmployees"
        Me.devSpinBillingStaffEmployees.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.devSpinBillingStaffEmployees.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Default
        Me.devSpinBillingStaffEmployees.Properties.IsFloatValue = False
        Me.devSpinBillingStaffEmployees.Properties.Mask.EditMask = "N00"
        Me.devSpinBillingStaffEmployees.Properties.MaxLength = 4
        Me.devSpinBillingStaffEmployees.Properties.MaxValue = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.devSpinBillingStaffEmployees.Size = New System.Drawing.Size(86, 22)
        Me.devSpinBillingStaffEmployees.TabIndex = 22
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl7.Location = New System.Drawing.Point(202, 359)
        Me.LabelControl7.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(136, 21)
        Me.LabelControl7.TabIndex = 21
        Me.LabelControl7.Text = "Billing/Coding Staff"
        '
        'devTextBillingStaffFTE
        '
        Me.devTextBillingStaffFTE.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.devTextBillingStaffFTE.Location = New System.Drawing.Point(467, 360)
        Me.devTextBillingStaffFTE.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devTextBillingStaffFTE.Name = "devTextBillingStaffFTE"
        Me.devTextBillingStaffFTE.Properties.Appearance.Options.UseTextOptions = True
        Me.devTextBillingStaffFTE.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.devTextBillingStaffFTE.Properties.Mask.EditMask = "####.##"
        Me.devTextBillingStaffFTE.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.devTextBillingStaffFTE.Properties.MaxLength = 7
        Me.devTextBillingStaffFTE.Size = New System.Drawing.Size(86, 22)
        Me.devTextBillingStaffFTE.TabIndex = 23
        '
        'devTextOfficeStaffFTE
        '
        Me.devTextOfficeStaffFTE.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.devTextOfficeStaffFTE.Location = New System.Drawing.Point(467, 336)
        Me.devTextOfficeStaffFTE.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devTextOfficeStaffFTE.Name = "devTextOfficeStaffFTE"
        Me.devTextOfficeStaffFTE.Properties.Appearance.Options.UseTextOptions = True
        Me.devTextOfficeStaffFTE.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.devTextOfficeStaffFTE.Properties.Mask.EditMask = "####.##"
        Me.devTextOfficeStaffFTE.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.devTextOfficeStaffFTE.Properties.MaxLength = 7
        Me.devTextOfficeStaffFTE.Size = New System.Drawing.Size(86, 22)
        Me.devTextOfficeStaffFTE.TabIndex = 21
        '
        'devTextMedicalAssistantFTE
        '
        Me.devTextMedicalAssistantFTE.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.devTextMedicalAssistantFTE.Location = New System.Drawing.Point(467, 286)
        Me.devTextMedicalAssistantFTE.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devTextMedicalAssistantFTE.Name = "devTextMedicalAssistantFTE"
        Me.devTextMedicalAssistantFTE.Properties.Appearance.Options.UseTextOptions = True
        Me.devTextMedicalAssistantFTE.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.devTextMedicalAssistantFTE.Properties.Mask.EditMask = "####.##"
        Me.devTextMedicalAssistantFTE.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.devTextMedicalAssistantFTE.Properties.MaxLength = 7
        Me.devTextMedicalAssistantFTE.Size = New System.Drawing.Size(86, 22)
        Me.devTextMedicalAssistantFTE.TabIndex = 17
        '
        'devTextNurseFTE
        '
        Me.devTextNurseFTE.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.devTextNurseFTE.Location = New System.Drawing.Point(467, 237)
        Me.devTextNurseFTE.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devTextNurseFTE.Name = "devTextNurseFTE"
        Me.devTextNurseFTE.Properties.Appearance.Options.UseTextOptions = True
        Me.devTextNurseFTE.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.devTextNurseFTE.Properties.Mask.EditMask = "####.##"
        Me.devTextNurseFTE.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.devTextNurseFTE.Properties.MaxLength = 7
        Me.devTextNurseFTE.Size = New System.Drawing.Size(86, 22)
        Me.devTextNurseFTE.TabIndex = 11
        '
        'LblProvider
        '
        Me.LblProvider.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LblProvider.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.LblProvider.Location = New System.Drawing.Point(268, 161)
        Me.LblProvider.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblProvider.Name = "LblProvider"
        Me.LblProvider.Size = New System.Drawing.Size(72, 21)
        Me.LblProvider.TabIndex = 3
        Me.LblProvider.Text = "Physicians"
        '
        'devTextPractitionerFTE
        '
        Me.devTextPractitionerFTE.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.devTextPractitionerFTE.Location = New System.Drawing.Point(467, 162)
        Me.devTextPractitionerFTE.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devTextPractitionerFTE.Name = "devTextPractitionerFTE"
        Me.devTextPractitionerFTE.Properties.Appearance.Options.UseTextOptions = True
        Me.devTextPractitionerFTE.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.devTextPractitionerFTE.Properties.Mask.EditMask = "####.##"
        Me.devTextPractitionerFTE.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.devTextPractitionerFTE.Properties.MaxLength = 7
        Me.devTextPractitionerFTE.Size = New System.Drawing.Size(86, 22)
        Me.devTextPractitionerFTE.TabIndex = 5
        '
        'devSpinPractitionerEmployees
        '
        Me.devSpinPractitionerEmployees.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.devSpinPractitionerEmployees.Location = New System.Drawing.Point(358, 162)
        Me.devSpinPractitionerEmployees.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devSpinPractitionerEmployees.Name = "devSpinPractitionerEmployees"
        Me.devSpinPractitionerEmployees.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.devSpinPractitionerEmployees.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Default
        Me.devSpinPractitionerEmployees.Properties.IsFloatValue = False
        Me.devSpinPractitionerEmployees.Properties.Mask.EditMask = "N00"
        Me.devSpinPractitionerEmployees.Properties.MaxLength = 4
        Me.devSpinPractitionerEmployees.Properties.MaxValue = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.devSpinPractitionerEmployees.Size = New System.Drawing.Size(86, 22)
        Me.devSpinPractitionerEmployees.TabIndex = 4
        '
        'devTextPhysicianAssistantFTE
        '
        Me.devTextPhysicianAssistantFTE.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.devTextPhysicianAssistantFTE.Location = New System.Drawing.Point(467, 213)
        Me.devTextPhysicianAssistantFTE.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devTextPhysicianAssistantFTE.Name = "devTextPhysicianAssistantFTE"
        Me.devTextPhysicianAssistantFTE.Properties.Appearance.Options.UseTextOptions = True
        Me.devTextPhysicianAssistantFTE.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.devTextPhysicianAssistantFTE.Properties.Mask.EditMask = "####.##"
        Me.devTextPhysicianAssistantFTE.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.devTextPhysicianAssistantFTE.Properties.MaxLength = 7
        Me.devTextPhysicianAssistantFTE.Size = New System.Drawing.Size(86, 22)
        Me.devTextPhysicianAssistantFTE.TabIndex = 9
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl9.Location = New System.Drawing.Point(202, 212)
        Me.LabelControl9.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(138, 21)
        Me.LabelControl9.TabIndex = 9
        Me.LabelControl9.Text = "Physician Assistants"
        '
        'SpinEditPhysicianAssistant
        '
        Me.SpinEditPhysicianAssistant.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.SpinEditPhysicianAssistant.Location = New System.Drawing.Point(358, 213)
        Me.SpinEditPhysicianAssistant.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.SpinEditPhysicianAssistant.Name = "SpinEditPhysicianAssistant"
        Me.SpinEditPhysicianAssistant.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.SpinEditPhysicianAssistant.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Default
        Me.SpinEditPhysicianAssistant.Properties.IsFloatValue = False
        Me.SpinEditPhysicianAssistant.Properties.Mask.EditMask = "N00"
        Me.SpinEditPhysicianAssistant.Properties.MaxLength = 4
        Me.SpinEditPhysicianAssistant.Properties.MaxValue = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.SpinEditPhysicianAssistant.Size = New System.Drawing.Size(86, 22)
        Me.SpinEditPhysicianAssistant.TabIndex = 8
        '
        'devTextCareCoordinatorFTE
        '
        Me.devTextCareCoordinatorFTE.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.devTextCareCoordinatorFTE.Location = New System.Drawing.Point(467, 261)
        Me.devTextCareCoordinatorFTE.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devTextCareCoordinatorFTE.Name = "devTextCareCoordinatorFTE"
        Me.devTextCareCoordinatorFTE.Properties.Appearance.Options.UseTextOptions = True
        Me.devTextCareCoordinatorFTE.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.devTextCareCoordinatorFTE.Properties.Mask.EditMask = "####.##"
        Me.devTextCareCoordinatorFTE.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.devTextCareCoordinatorFTE.Properties.MaxLength = 7
        Me.devTextCareCoordinatorFTE.Size = New System.Drawing.Size(86, 22)
        Me.devTextCareCoordinatorFTE.TabIndex = 14
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl1.Location = New System.Drawing.Point(101, 260)
        Me.LabelControl1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(239, 21)
        Me.LabelControl1.TabIndex = 12
        Me.LabelControl1.Text = "Case Managers/Care Coordinators"
        '
        'devSpinCareCoordinatorEmployees
        '
        Me.devSpinCareCoordinatorEmployees.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.devSpinCareCoordinatorEmployees.Location = New System.Drawing.Point(358, 261)
        Me.devSpinCareCoordinatorEmployees.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devSpinCareCoordinatorEmployees.Name = "devSpinCareCoordinatorEmployees"
        Me.devSpinCareCoordinatorEmployees.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.devSpinCareCoordinatorEmployees.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Default
        Me.devSpinCareCoordinatorEmployees.Properties.IsFloatValue = False
        Me.devSpinCareCoordinatorEmployees.Properties.Mask.EditMask = "N00"
        Me.devSpinCareCoordinatorEmployees.Properties.MaxLength = 4
        Me.devSpinCareCoordinatorEmployees.Properties.MaxValue = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.devSpinCareCoordinatorEmployees.Size = New System.Drawing.Size(86, 22)
        Me.devSpinCareCoordinatorEmployees.TabIndex = 13
        '
        'devTextNursePractitionerFTE
        '
        Me.devTextNursePractitionerFTE.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.devTextNursePractitionerFTE.Location = New System.Drawing.Point(467, 189)
        Me.devTextNursePractitionerFTE.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devTextNursePractitionerFTE.Name = "devTextNursePractitionerFTE"
        Me.devTextNursePractitionerFTE.Properties.Appearance.Options.UseTextOptions = True
        Me.devTextNursePractitionerFTE.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.devTextNursePractitionerFTE.Properties.Mask.EditMask = "####.##"
        Me.devTextNursePractitionerFTE.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.devTextNursePractitionerFTE.Properties.MaxLength = 7
        Me.devTextNursePractitionerFTE.Size = New System.Drawing.Size(86, 22)
        Me.devTextNursePractitionerFTE.TabIndex = 7
        '
        'devSpinNursePractitioner
        '
        Me.devSpinNursePractitioner.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.devSpinNursePractitioner.Location = New System.Drawing.Point(358, 189)
        Me.devSpinNursePractitioner.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devSpinNursePractitioner.Name = "devSpinNursePractitioner"
        Me.devSpinNursePractitioner.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.devSpinNursePractitioner.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Default
        Me.devSpinNursePractitioner.Properties.IsFloatValue = False
        Me.devSpinNursePractitioner.Properties.Mask.EditMask = "N00"
        Me.devSpinNursePractitioner.Properties.MaxLength = 4
        Me.devSpinNursePractitioner.Properties.MaxValue = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.devSpinNursePractitioner.Size = New System.Drawing.Size(86, 22)
        Me.devSpinNursePractitioner.TabIndex = 6
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl8.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.LabelControl8.Location = New System.Drawing.Point(207, 188)
        Me.LabelControl8.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(133, 21)
        Me.LabelControl8.TabIndex = 27
        Me.LabelControl8.Text = "Nurse Practitioners"
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl10.Location = New System.Drawing.Point(226, 383)
        Me.LabelControl10.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(112, 21)
        Me.LabelControl10.TabIndex = 30
        Me.LabelControl10.Text = "Front Desk Staff"
        '
        'devSpinEditFrontdeskstaff
        '
        Me.devSpinEditFrontdeskstaff.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.devSpinEditFrontdeskstaff.Location = New System.Drawing.Point(358, 384)
        Me.devSpinEditFrontdeskstaff.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devSpinEditFrontdeskstaff.Name = "devSpinEditFrontdeskstaff"
        Me.devSpinEditFrontdeskstaff.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.devSpinEditFrontdeskstaff.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Default
        Me.devSpinEditFrontdeskstaff.Properties.IsFloatValue = False
        Me.devSpinEditFrontdeskstaff.Properties.Mask.EditMask = "N00"
        Me.devSpinEditFrontdeskstaff.Properties.MaxLength = 4
        Me.devSpinEditFrontdeskstaff.Properties.MaxValue = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.devSpinEditFrontdeskstaff.Size = New System.Drawing.Size(86, 22)
        Me.devSpinEditFrontdeskstaff.TabIndex = 31
        '
        'devTextfrontdeskstaffFTE
        '
        Me.devTextfrontdeskstaffFTE.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.devTextfrontdeskstaffFTE.Location = New System.Drawing.Point(467, 384)
        Me.devTextfrontdeskstaffFTE.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devTextfrontdeskstaffFTE.Name = "devTextfrontdeskstaffFTE"
        Me.devTextfrontdeskstaffFTE.Properties.Appearance.Options.UseTextOptions = True
        Me.devTextfrontdeskstaffFTE.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.devTextfrontdeskstaffFTE.Properties.Mask.EditMask = "####.##"
        Me.devTextfrontdeskstaffFTE.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.devTextfrontdeskstaffFTE.Properties.MaxLength = 7
        Me.devTextfrontdeskstaffFTE.Size = New System.Drawing.Size(86, 22)
        Me.devTextfrontdeskstaffFTE.TabIndex = 32
        '
        'devTextPracticeManagerFTE
        '
        Me.devTextPracticeManagerFTE.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.devTextPracticeManagerFTE.Location = New System.Drawing.Point(467, 312)
        Me.devTextPracticeManagerFTE.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devTextPracticeManagerFTE.Name = "devTextPracticeManagerFTE"
        Me.devTextPracticeManagerFTE.Properties.Appearance.Options.UseTextOptions = True
        Me.devTextPracticeManagerFTE.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.devTextPracticeManagerFTE.Properties.Mask.EditMask = "####.##"
        Me.devTextPracticeManagerFTE.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.devTextPracticeManagerFTE.Properties.MaxLength = 7
        Me.devTextPracticeManagerFTE.Size = New System.Drawing.Size(86, 22)
        Me.devTextPracticeManagerFTE.TabIndex = 19
        '
        'devSpinEditPracticeManager
        '
        Me.devSpinEditPracticeManager.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.devSpinEditPracticeManager.Location = New System.Drawing.Point(358, 312)
        Me.devSpinEditPracticeManager.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devSpinEditPracticeManager.Name = "devSpinEditPracticeManager"
        Me.devSpinEditPracticeManager.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.devSpinEditPracticeManager.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Default
        Me.devSpinEditPracticeManager.Properties.IsFloatValue = False
        Me.devSpinEditPracticeManager.Properties.Mask.EditMask = "N00"
        Me.devSpinEditPracticeManager.Properties.MaxLength = 4
        Me.devSpinEditPracticeManager.Properties.MaxValue = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.devSpinEditPracticeManager.Size = New System.Drawing.Size(86, 22)
        Me.devSpinEditPracticeManager.TabIndex = 18
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl11.Location = New System.Drawing.Point(118, 311)
        Me.LabelControl11.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(222, 21)
        Me.LabelControl11.TabIndex = 33
        Me.LabelControl11.Text = "Practice Manager/Administrator"
        '
        'StepStaff
        '
        Me.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Appearance.Options.UseBackColor = True
        Me.Margin = New System.Windows.Forms.Padding(3)
        Me.Name = "CommonStepStaff"
        Me.ScrollableControl.ResumeLayout(False)
        Me.ScrollableControl.PerformLayout()
        CType(Me.devSpinNurseEmployees.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devSpinMedicalAssistantEmployees.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devSpinOfficeStaffEmployees.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devSpinBillingStaffEmployees.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devTextBillingStaffFTE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devTextOfficeStaffFTE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devTextMedicalAssistantFTE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devTextNurseFTE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devTextPractitionerFTE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devSpinPractitionerEmployees.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devTextPhysicianAssistantFTE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpinEditPhysicianAssistant.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devTextCareCoordinatorFTE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devSpinCareCoordinatorEmployees.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devTextNursePractitionerFTE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devSpinNursePractitioner.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devSpinEditFrontdeskstaff.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devTextfrontdeskstaffFTE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devTextPracticeManagerFTE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devSpinEditPracticeManager.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblFTETotal As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblEmployeeTotal As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents devSpinOfficeStaffEmployees As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents devSpinMedicalAssistantEmployees As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents devSpinNurseEmployees As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblInstruction As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents devSpinBillingStaffEmployees As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblNurses As DevExpress.XtraEditors.LabelControl
    Friend WithEvents devTextBillingStaffFTE As DevExpress.XtraEditors.TextEdit
    Friend WithEvents devTextNurseFTE As DevExpress.XtraEditors.TextEdit
    Friend WithEvents devTextMedicalAssistantFTE As DevExpress.XtraEditors.TextEdit
    Friend WithEvents devTextOfficeStaffFTE As DevExpress.XtraEditors.TextEdit
    Friend WithEvents devTextPractitionerFTE As DevExpress.XtraEditors.TextEdit
    Friend WithEvents devSpinPractitionerEmployees As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LblProvider As DevExpress.XtraEditors.LabelControl
    Friend WithEvents devTextPhysicianAssistantFTE As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SpinEditPhysicianAssistant As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents devTextCareCoordinatorFTE As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents devSpinCareCoordinatorEmployees As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents devTextNursePractitionerFTE As DevExpress.XtraEditors.TextEdit
    Friend WithEvents devSpinNursePractitioner As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents devSpinEditFrontdeskstaff As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents devTextfrontdeskstaffFTE As DevExpress.XtraEditors.TextEdit
    Friend WithEvents devTextPracticeManagerFTE As DevExpress.XtraEditors.TextEdit
    Friend WithEvents devSpinEditPracticeManager As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl

End Class
