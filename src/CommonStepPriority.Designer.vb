<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CommonStepPriority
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
        Me.RadioGroupPracticePriority = New DevExpress.XtraEditors.RadioGroup()
        Me.lblPracticeName = New DevExpress.XtraEditors.LabelControl()
        Me.RadioGroupReplaceEHR = New DevExpress.XtraEditors.RadioGroup()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.txtPayForPerformanceOther = New DevExpress.XtraEditors.TextEdit()
        Me.ChkPCMH = New DevExpress.XtraEditors.CheckEdit()
        Me.ChkMedicareSharedSaving = New DevExpress.XtraEditors.CheckEdit()
        Me.ChkMedicaidMU2 = New DevExpress.XtraEditors.CheckEdit()
        Me.ChkMedicaidMU1 = New DevExpress.XtraEditors.CheckEdit()
        Me.ChkMedicareMU2 = New DevExpress.XtraEditors.CheckEdit()
        Me.ChkMedicareMU1 = New DevExpress.XtraEditors.CheckEdit()
        Me.ChkMedicarePrescribing = New DevExpress.XtraEditors.CheckEdit()
        Me.ChkOther = New DevExpress.XtraEditors.CheckEdit()
        Me.TxtOther = New DevExpress.XtraEditors.TextEdit()
        Me.ChkComprehensive = New DevExpress.XtraEditors.CheckEdit()
        Me.ChkPayforPerformance = New DevExpress.XtraEditors.CheckEdit()
        Me.ChkMedicareQualityReport = New DevExpress.XtraEditors.CheckEdit()
        Me.devLabelPageTitle = New DevExpress.XtraEditors.LabelControl()
        Me.lblInstruction = New DevExpress.XtraEditors.LabelControl()
        Me.ChkACO = New DevExpress.XtraEditors.CheckEdit()
        Me.ScrollableControl.SuspendLayout()
        CType(Me.RadioGroupPracticePriority.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadioGroupReplaceEHR.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPayForPerformanceOther.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkPCMH.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkMedicareSharedSaving.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkMedicaidMU2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkMedicaidMU1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkMedicareMU2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkMedicareMU1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkMedicarePrescribing.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkOther.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtOther.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkComprehensive.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkPayforPerformance.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkMedicareQualityReport.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkACO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ScrollableControl
        '
        Me.ScrollableControl.Appearance.BackColor = System.Drawing.Color.DarkGray
        Me.ScrollableControl.Appearance.Options.UseBackColor = True
        Me.ScrollableControl.Controls.Add(Me.ChkACO)
        Me.ScrollableControl.Controls.Add(Me.ChkMedicareMU2)
        Me.ScrollableControl.Controls.Add(Me.ChkMedicareSharedSaving)
        Me.ScrollableControl.Controls.Add(Me.devLabelPageTitle)
        Me.ScrollableControl.Controls.Add(Me.lblInstruction)
        Me.ScrollableControl.Controls.Add(Me.txtPayForPerformanceOther)
        Me.ScrollableControl.Controls.Add(Me.ChkPCMH)
        Me.ScrollableControl.Controls.Add(Me.ChkMedicaidMU2)
        Me.ScrollableControl.Controls.Add(Me.ChkMedicaidMU1)
        Me.ScrollableControl.Controls.Add(Me.ChkMedicareMU1)
        Me.ScrollableControl.Controls.Add(Me.ChkMedicarePrescribing)
        Me.ScrollableControl.Controls.Add(Me.ChkOther)
        Me.ScrollableControl.Controls.Add(Me.TxtOther)
        Me.ScrollableControl.Controls.Add(Me.ChkComprehensive)
        Me.ScrollableControl.Controls.Add(Me.ChkPayforPerformance)
        Me.ScrollableControl.Controls.Add(Me.ChkMedicareQualityReport)
        Me.ScrollableControl.Controls.Add(Me.LabelControl2)
        Me.ScrollableControl.Controls.Add(Me.LabelControl4)
        Me.ScrollableControl.Controls.Add(Me.RadioGroupReplaceEHR)
        Me.ScrollableControl.Controls.Add(Me.LabelControl1)
        Me.ScrollableControl.Controls.Add(Me.RadioGroupPracticePriority)
        Me.ScrollableControl.Controls.Add(Me.lblPracticeName)
        Me.ScrollableControl.FireScrollEventOnMouseWheel = True
        Me.ScrollableControl.Margin = New System.Windows.Forms.Padding(3)
        Me.ScrollableControl.Size = New System.Drawing.Size(782, 749)
        '
        'RadioGroupPracticePriority
        '
        Me.RadioGroupPracticePriority.Location = New System.Drawing.Point(38, 146)
        Me.RadioGroupPracticePriority.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.RadioGroupPracticePriority.Name = "RadioGroupPracticePriority"
        Me.RadioGroupPracticePriority.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.RadioGroupPracticePriority.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.RadioGroupPracticePriority.Properties.Appearance.Options.UseBackColor = True
        Me.RadioGroupPracticePriority.Properties.Appearance.Options.UseFont = True
        Me.RadioGroupPracticePriority.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.RadioGroupPracticePriority.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Paper"), New DevExpress.XtraEditors.Controls.RadioGroupItem(2, "EHR but prior to MU Stage 1"), New DevExpress.XtraEditors.Controls.RadioGroupItem(3, "EHR that has attested to MU Stage 1")})
        Me.RadioGroupPracticePriority.Size = New System.Drawing.Size(583, 85)
        Me.RadioGroupPracticePriority.TabIndex = 3
        '
        'lblPracticeName
        '
        Me.lblPracticeName.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.lblPracticeName.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblPracticeName.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.lblPracticeName.Location = New System.Drawing.Point(19, 121)
        Me.lblPracticeName.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.lblPracticeName.Name = "lblPracticeName"
        Me.lblPracticeName.Size = New System.Drawing.Size(441, 21)
        Me.lblPracticeName.TabIndex = 2
        Me.lblPracticeName.Text = "*Where are you currently in your EHR implementation lifecycle?"
        '
        'RadioGroupReplaceEHR
        '
        Me.RadioGroupReplaceEHR.AllowDrop = True
        Me.RadioGroupReplaceEHR.Location = New System.Drawing.Point(38, 276)
        Me.RadioGroupReplaceEHR.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.RadioGroupReplaceEHR.Name = "RadioGroupReplaceEHR"
        Me.RadioGroupReplaceEHR.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.RadioGroupReplaceEHR.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.RadioGroupReplaceEHR.Properties.Appearance.Options.UseBackColor = True
        Me.RadioGroupReplaceEHR.Properties.Appearance.Options.UseFont = True
        Me.RadioGroupReplaceEHR.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.RadioGroupReplaceEHR.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Yes"), New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "No")})
        Me.RadioGroupReplaceEHR.Size = New System.Drawing.Size(165, 27)
        Me.RadioGroupReplaceEHR.TabIndex = 5
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl1.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelControl1.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.LabelControl1.Location = New System.Drawing.Point(19, 251)
        Me.LabelControl1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(457, 21)
        Me.LabelControl1.TabIndex = 4
        Me.LabelControl1.Text = "*Are you currently planning on upgrading or replacing your EHR? "
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl4.Location = New System.Drawing.Point(19, 330)
        Me.LabelControl4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(470, 21)
        Me.LabelControl4.TabIndex = 6
        Me.LabelControl4.Text = "*Which incentive programs do you want to participate in the future?"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl2.Location = New System.Drawing.Point(39, 503)
        Me.LabelControl2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(0, 21)
        Me.LabelControl2.TabIndex = 132
        '
        'txtPayForPerformanceOther
        '
        Me.txtPayForPerformanceOther.Enabled = False
        Me.txtPayForPerformanceOther.EnterMoveNextControl = True
        Me.txtPayForPerformanceOther.Location = New System.Drawing.Point(316, 581)
        Me.txtPayForPerformanceOther.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtPayForPerformanceOther.Name = "txtPayForPerformanceOther"
        Me.txtPayForPerformanceOther.Properties.MaxLength = 20
        Me.txtPayForPerformanceOther.Size = New System.Drawing.Size(277, 22)
        Me.txtPayForPerformanceOther.TabIndex = 18
        '
        'ChkPCMH
        '
        Me.ChkPCMH.Location = New System.Drawing.Point(36, 531)
        Me.ChkPCMH.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ChkPCMH.Name = "ChkPCMH"
        Me.ChkPCMH.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.ChkPCMH.Properties.Appearance.Options.UseFont = True
        Me.ChkPCMH.Properties.Caption = "Patient Centered Medical Home - PCMH"
        Me.ChkPCMH.Size = New System.Drawing.Size(489, 25)
        Me.ChkPCMH.TabIndex = 15
        '
        'ChkMedicareSharedSaving
        '
        Me.ChkMedicareSharedSaving.Location = New System.Drawing.Point(36, 509)
        Me.ChkMedicareSharedSaving.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ChkMedicareSharedSaving.Name = "ChkMedicareSharedSaving"
        Me.ChkMedicareSharedSaving.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.ChkMedicareSharedSaving.Properties.Appearance.Options.UseFont = True
        Me.ChkMedicareSharedSaving.Properties.Caption = "Medicare Shared Savings Program - SSP"
        Me.ChkMedicareSharedSaving.Size = New System.Drawing.Size(431, 25)
        Me.ChkMedicareSharedSaving.TabIndex = 14
        '
        'ChkMedicaidMU2
        '
        Me.ChkMedicaidMU2.Location = New System.Drawing.Point(36, 377)
        Me.ChkMedicaidMU2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ChkMedicaidMU2.Name = "ChkMedicaidMU2"
        Me.ChkMedicaidMU2.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.ChkMedicaidMU2.Properties.Appearance.Options.UseFont = True
        Me.ChkMedicaidMU2.Properties.Caption = "Medicaid EHR Incentive Program - MU Stage 2"
        Me.ChkMedicaidMU2.Size = New System.Drawing.Size(431, 25)
        Me.ChkMedicaidMU2.TabIndex = 8
        '
        'ChkMedicaidMU1
        '
        Me.ChkMedicaidMU1.Location = New System.Drawing.Point(36, 355)
        Me.ChkMedicaidMU1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ChkMedicaidMU1.Name = "ChkMedicaidMU1"
        Me.ChkMedicaidMU1.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.ChkMedicaidMU1.Properties.Appearance.Options.UseFont = True
        Me.ChkMedicaidMU1.Properties.Caption = "Medicaid EHR Incentive Program - MU Stage 1"
        Me.ChkMedicaidMU1.Size = New System.Drawing.Size(457, 25)
        Me.ChkMedicaidMU1.TabIndex = 7
        '
        'ChkMedicareMU2
        '
        Me.ChkMedicareMU2.Location = New System.Drawing.Point(36, 421)
        Me.ChkMedicareMU2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ChkMedicareMU2.Name = "ChkMedicareMU2"
        Me.ChkMedicareMU2.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.ChkMedicareMU2.Properties.Appearance.Options.UseFont = True
        Me.ChkMedicareMU2.Properties.Caption = "Medicare EHR Incentive Program - MU Stage 2"
        Me.ChkMedicareMU2.Size = New System.Drawing.Size(431, 25)
        Me.ChkMedicareMU2.TabIndex = 10
        '
        'ChkMedicareMU1
        '
        Me.ChkMedicareMU1.Location = New System.Drawing.Point(36, 399)
        Me.ChkMedicareMU1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ChkMedicareMU1.Name = "ChkMedicareMU1"
        Me.ChkMedicareMU1.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.ChkMedicareMU1.Properties.Appearance.Options.UseFont = True
        Me.ChkMedicareMU1.Properties.Caption = "Medicare EHR Incentive Program - MU Stage 1"
        Me.ChkMedicareMU1.Size = New System.Drawing.Size(431, 25)
        Me.ChkMedicareMU1.TabIndex = 9
        '
        'ChkMedicarePrescribing
        '
        Me.ChkMedicarePrescribing.Location = New System.Drawing.Point(36, 465)
        Me.ChkMedicarePrescribing.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ChkMedicarePrescribing.Name = "ChkMedicarePrescribing"
        Me.ChkMedicarePrescribing.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.ChkMedicarePrescribing.Properties.Appearance.Options.UseFont = True
        Me.ChkMedicarePrescribing.Properties.Caption = "Medicare Electronic Prescribing Incentive Program - eRx"
        Me.ChkMedicarePrescribing.Size = New System.Drawing.Size(457, 25)
        Me.ChkMedicarePrescribing.TabIndex = 12
        '
        'ChkOther
        '
        Me.ChkOther.Location = New System.Drawing.Point(36, 603)
        Me.ChkOther.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ChkOther.Name = "ChkOther"
        Me.ChkOther.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.ChkOther.Properties.Appearance.Options.UseFont = True
        Me.ChkOther.Properties.Caption = "Other Private Programs, Specify"
        Me.ChkOther.Size = New System.Drawing.Size(274, 25)
        Me.ChkOther.TabIndex = 19
        '
        'TxtOther
        '
        Me.TxtOther.Enabled = False
        Me.TxtOther.EnterMoveNextControl = True
        Me.TxtOther.Location = New System.Drawing.Point(316, 606)
        Me.TxtOther.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtOther.Name = "TxtOther"
        Me.TxtOther.Properties.MaxLength = 20
        Me.TxtOther.Size = New System.Drawing.Size(277, 22)
        Me.TxtOther.TabIndex = 20
        '
        'ChkComprehensive
        '
        Me.ChkComprehensive.Location = New System.Drawing.Point(36, 443)
        Me.ChkComprehensive.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ChkComprehensive.Name = "ChkComprehensive"
        Me.ChkComprehensive.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.ChkComprehensive.Properties.Appearance.Options.UseFont = True
        Me.ChkComprehensive.Properties.Caption = "Comprehensive Primary Care Initiative - CPCI"
        Me.ChkComprehensive.Size = New System.Drawing.Size(431, 25)
        Me.ChkComprehensive.TabIndex = 11
        '
        'ChkPayforPerformance
        '
        Me.ChkPayforPerformance.Location = New System.Drawing.Point(36, 578)
        Me.ChkPayforPerformance.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ChkPayforPerformance.Name = "ChkPayforPerformance"
        Me.ChkPayforPerformance.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.ChkPayforPerformance.Properties.Appearance.Options.UseFont = True
        Me.ChkPayforPerformance.Properties.Caption = "Pay for Performance - P4P, Specify"
        Me.ChkPayforPerformance.Size = New System.Drawing.Size(297, 25)
        Me.ChkPayforPerformance.TabIndex = 17
        '
        'ChkMedicareQualityReport
        '
        Me.ChkMedicareQualityReport.Location = New System.Drawing.Point(36, 487)
        Me.ChkMedicareQualityReport.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ChkMedicareQualityReport.Name = "ChkMedicareQualityReport"
        Me.ChkMedicareQualityReport.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.ChkMedicareQualityReport.Properties.Appearance.Options.UseFont = True
        Me.ChkMedicareQualityReport.Properties.Caption = "Medicare Physician Quality Reporting System - PQRS"
        Me.ChkMedicareQualityReport.Size = New System.Drawing.Size(457, 25)
        Me.ChkMedicareQualityReport.TabIndex = 13
        '
        'devLabelPageTitle
        '
        Me.devLabelPageTitle.Appearance.Font = New System.Drawing.Font("Segoe UI", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.devLabelPageTitle.Appearance.ForeColor = System.Drawing.Color.LightSlateGray
        Me.devLabelPageTitle.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.devLabelPageTitle.LineLocation = DevExpress.XtraEditors.LineLocation.Bottom
        Me.devLabelPageTitle.Location = New System.Drawing.Point(19, 29)
        Me.devLabelPageTitle.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devLabelPageTitle.Name = "devLabelPageTitle"
        Me.devLabelPageTitle.Size = New System.Drawing.Size(101, 31)
        Me.devLabelPageTitle.TabIndex = 0
        Me.devLabelPageTitle.Tag = "AUTO_PAGETITLE"
        Me.devLabelPageTitle.Text = "Page Title"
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
        Me.lblInstruction.Location = New System.Drawing.Point(19, 65)
        Me.lblInstruction.MinimumSize = New System.Drawing.Size(600, 37)
        Me.lblInstruction.Name = "lblInstruction"
        Me.lblInstruction.Size = New System.Drawing.Size(733, 37)
        Me.lblInstruction.TabIndex = 1
        Me.lblInstruction.Tag = "AUTO_STEPINSTRUCTION"
        Me.lblInstruction.Text = "<Step instruction text read from db>"
        '
        'ChkACO
        '
        Me.ChkACO.Location = New System.Drawing.Point(36, 553)
        Me.ChkACO.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ChkACO.Name = "ChkACO"
        Me.ChkACO.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.ChkACO.Properties.Appearance.Options.UseFont = True
        Me.ChkACO.Properties.Caption = "Accountable Care Organization - ACO"
        Me.ChkACO.Size = New System.Drawing.Size(489, 25)
        Me.ChkACO.TabIndex = 16
        '
        'CommonStepPriority
        '
        Me.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Appearance.Options.UseBackColor = True
        Me.Margin = New System.Windows.Forms.Padding(3)
        Me.Name = "CommonStepPriority"
        Me.Size = New System.Drawing.Size(782, 749)
        Me.ScrollableControl.ResumeLayout(False)
        Me.ScrollableControl.PerformLayout()
        CType(Me.RadioGroupPracticePriority.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadioGroupReplaceEHR.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPayForPerformanceOther.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkPCMH.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkMedicareSharedSaving.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkMedicaidMU2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkMedicaidMU1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkMedicareMU2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkMedicareMU1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkMedicarePrescribing.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkOther.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtOther.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkComprehensive.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkPayforPerformance.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkMedicareQualityReport.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkACO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents RadioGroupPracticePriority As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents lblPracticeName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RadioGroupReplaceEHR As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtPayForPerformanceOther As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ChkPCMH As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ChkMedicareSharedSaving As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ChkMedicaidMU2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ChkMedicaidMU1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ChkMedicareMU2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ChkMedicareMU1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ChkMedicarePrescribing As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ChkOther As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents TxtOther As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ChkComprehensive As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ChkPayforPerformance As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ChkMedicareQualityReport As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents devLabelPageTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblInstruction As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ChkACO As DevExpress.XtraEditors.CheckEdit

End Class
