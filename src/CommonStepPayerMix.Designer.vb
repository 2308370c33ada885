Imports DevExpress.XtraEditors

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CommonStepPayerMix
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
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.SpinEditOther = New DevExpress.XtraEditors.SpinEdit()
        Me.SpinEditUninsured = New DevExpress.XtraEditors.SpinEdit()
        Me.SpinEditMedicaid = New DevExpress.XtraEditors.SpinEdit()
        Me.SpinEditMedicare = New DevExpress.XtraEditors.SpinEdit()
        Me.SpinEditHMO = New DevExpress.XtraEditors.SpinEdit()
        Me.SpinEditPPO = New DevExpress.XtraEditors.SpinEdit()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.lblPayerTotal = New DevExpress.XtraEditors.LabelControl()
        Me.SpinEditIndemnity = New DevExpress.XtraEditors.SpinEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelPayerMix = New DevExpress.XtraEditors.PanelControl()
        Me.PanelIncentivePrograms = New DevExpress.XtraEditors.PanelControl()
        Me.ChkMedicareQualityReport = New DevExpress.XtraEditors.CheckEdit()
        Me.ChkMedicarePrescribing = New DevExpress.XtraEditors.CheckEdit()
        Me.ChkACO = New DevExpress.XtraEditors.CheckEdit()
        Me.ChkMedicareMU2 = New DevExpress.XtraEditors.CheckEdit()
        Me.ChkMedicareSharedSaving = New DevExpress.XtraEditors.CheckEdit()
        Me.ChkMedicaidMU1 = New DevExpress.XtraEditors.CheckEdit()
        Me.txtPayForPerformanceOther = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me.ChkPCMH = New DevExpress.XtraEditors.CheckEdit()
        Me.ChkMedicaidMU2 = New DevExpress.XtraEditors.CheckEdit()
        Me.ChkPayforPerformance = New DevExpress.XtraEditors.CheckEdit()
        Me.ChkComprehensive = New DevExpress.XtraEditors.CheckEdit()
        Me.ChkMedicareMU1 = New DevExpress.XtraEditors.CheckEdit()
        Me.TxtOther = New DevExpress.XtraEditors.TextEdit()
        Me.ChkOther = New DevExpress.XtraEditors.CheckEdit()
        Me.devLabelPageTitle = New DevExpress.XtraEditors.LabelControl()
        Me.lblInstruction = New DevExpress.XtraEditors.LabelControl()
        Me.ScrollableControl.SuspendLayout
        CType(Me.SpinEditOther.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.SpinEditUninsured.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.SpinEditMedicaid.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.SpinEditMedicare.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.SpinEditHMO.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.SpinEditPPO.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.SpinEditIndemnity.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.PanelPayerMix,System.ComponentModel.ISupportInitialize).BeginInit
        Me.PanelPayerMix.SuspendLayout
        CType(Me.PanelIncentivePrograms,System.ComponentModel.ISupportInitialize).BeginInit
        Me.PanelIncentivePrograms.SuspendLayout
        CType(Me.ChkMedicareQualityReport.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.ChkMedicarePrescribing.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.ChkACO.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.ChkMedicareMU2.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.ChkMedicareSharedSaving.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.ChkMedicaidMU1.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtPayForPerformanceOther.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.ChkPCMH.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.ChkMedicaidMU2.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.ChkPayforPerformance.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.ChkComprehensive.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.ChkMedicareMU1.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.TxtOther.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.ChkOther.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        Me.SuspendLayout
        '
        'ScrollableControl
        '
        Me.ScrollableControl.Appearance.BackColor = System.Drawing.Color.DarkGray
        Me.ScrollableControl.Appearance.Options.UseBackColor = true
        Me.ScrollableControl.Controls.Add(Me.devLabelPageTitle)
        Me.ScrollableControl.Controls.Add(Me.lblInstruction)
        Me.ScrollableControl.Controls.Add(Me.PanelIncentivePrograms)
        Me.ScrollableControl.Controls.Add(Me.PanelPayerMix)
        Me.ScrollableControl.Controls.Add(Me.LabelControl9)
        Me.ScrollableControl.Controls.Add(Me.LabelControl10)
        Me.ScrollableControl.FireScrollEventOnMouseWheel = true
        Me.ScrollableControl.Margin = New System.Windows.Forms.Padding(3)
        Me.ScrollableControl.Size = New System.Drawing.Size(782, 1052)
        '
        'LabelControl14
        '
        Me.LabelControl14.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl14.Location = New System.Drawing.Point(22, 44)
        Me.LabelControl14.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(522, 17)
        Me.LabelControl14.TabIndex = 1
        Me.LabelControl14.Text = "*Please indicate your payer mix by percent. The total of all the payers should eq"& _
    "ual 100%."
        '
        'SpinEditOther
        '
        Me.SpinEditOther.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.SpinEditOther.Location = New System.Drawing.Point(334, 226)
        Me.SpinEditOther.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.SpinEditOther.Name = "SpinEditOther"
        Me.SpinEditOther.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.SpinEditOther.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.SpinEditOther.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.SpinEditOther.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Default
        Me.SpinEditOther.Properties.IsFloatValue = false
        Me.SpinEditOther.Properties.Mask.AutoComplete = DevExpress.XtraEditors.Mask.AutoCompleteType.None
        Me.SpinEditOther.Properties.Mask.EditMask = "n0"
        Me.SpinEditOther.Properties.MaxLength = 6
        Me.SpinEditOther.Properties.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.SpinEditOther.Size = New System.Drawing.Size(86, 20)
        Me.SpinEditOther.TabIndex = 15
        '
        'SpinEditUninsured
        '
        Me.SpinEditUninsured.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.SpinEditUninsured.Location = New System.Drawing.Point(334, 202)
        Me.SpinEditUninsured.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.SpinEditUninsured.Name = "SpinEditUninsured"
        Me.SpinEditUninsured.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.SpinEditUninsured.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.SpinEditUninsured.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.SpinEditUninsured.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Default
        Me.SpinEditUninsured.Properties.IsFloatValue = false
        Me.SpinEditUninsured.Properties.Mask.AutoComplete = DevExpress.XtraEditors.Mask.AutoCompleteType.None
        Me.SpinEditUninsured.Properties.Mask.EditMask = "n0"
        Me.SpinEditUninsured.Properties.MaxLength = 6
        Me.SpinEditUninsured.Properties.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.SpinEditUninsured.Size = New System.Drawing.Size(86, 20)
        Me.SpinEditUninsured.TabIndex = 13
        '
        'SpinEditMedicaid
        '
        Me.SpinEditMedicaid.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.SpinEditMedicaid.Location = New System.Drawing.Point(334, 178)
        Me.SpinEditMedicaid.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.SpinEditMedicaid.Name = "SpinEditMedicaid"
        Me.SpinEditMedicaid.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.SpinEditMedicaid.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.SpinEditMedicaid.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.SpinEditMedicaid.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Default
        Me.SpinEditMedicaid.Properties.IsFloatValue = false
        Me.SpinEditMedicaid.Properties.Mask.AutoComplete = DevExpress.XtraEditors.Mask.AutoCompleteType.None
        Me.SpinEditMedicaid.Properties.Mask.EditMask = "n0"
        Me.SpinEditMedicaid.Properties.MaxLength = 6
        Me.SpinEditMedicaid.Properties.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.SpinEditMedicaid.Size = New System.Drawing.Size(86, 20)
        Me.SpinEditMedicaid.TabIndex = 11
        '
        'SpinEditMedicare
        '
        Me.SpinEditMedicare.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.SpinEditMedicare.Location = New System.Drawing.Point(334, 154)
        Me.SpinEditMedicare.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.SpinEditMedicare.Name = "SpinEditMedicare"
        Me.SpinEditMedicare.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.SpinEditMedicare.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.SpinEditMedicare.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.SpinEditMedicare.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Default
        Me.SpinEditMedicare.Properties.IsFloatValue = false
        Me.SpinEditMedicare.Properties.Mask.AutoComplete = DevExpress.XtraEditors.Mask.AutoCompleteType.None
        Me.SpinEditMedicare.Properties.Mask.EditMask = "n0"
        Me.SpinEditMedicare.Properties.MaxLength = 6
        Me.SpinEditMedicare.Properties.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.SpinEditMedicare.Size = New System.Drawing.Size(86, 20)
        Me.SpinEditMedicare.TabIndex = 9
        '
        'SpinEditHMO
        '
        Me.SpinEditHMO.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.SpinEditHMO.Location = New System.Drawing.Point(334, 130)
        Me.SpinEditHMO.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.SpinEditHMO.Name = "SpinEditHMO"
        Me.SpinEditHMO.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.SpinEditHMO.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.SpinEditHMO.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.SpinEditHMO.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Default
        Me.SpinEditHMO.Properties.IsFloatValue = false
        Me.SpinEditHMO.Properties.Mask.AutoComplete = DevExpress.XtraEditors.Mask.AutoCompleteType.None
        Me.SpinEditHMO.Properties.Mask.EditMask = "n0"
        Me.SpinEditHMO.Properties.MaxLength = 6
        Me.SpinEditHMO.Properties.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.SpinEditHMO.Size = New System.Drawing.Size(86, 20)
        Me.SpinEditHMO.TabIndex = 7
        '
        'SpinEditPPO
        '
        Me.SpinEditPPO.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.SpinEditPPO.Location = New System.Drawing.Point(334, 105)
        Me.SpinEditPPO.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.SpinEditPPO.Name = "SpinEditPPO"
        Me.SpinEditPPO.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.SpinEditPPO.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.SpinEditPPO.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.SpinEditPPO.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Default
        Me.SpinEditPPO.Properties.IsFloatValue = false
        Me.SpinEditPPO.Properties.Mask.AutoComplete = DevExpress.XtraEditors.Mask.AutoCompleteType.None
        Me.SpinEditPPO.Properties.Mask.EditMask = "n0"
        Me.SpinEditPPO.Properties.MaxLength = 6
        Me.SpinEditPPO.Properties.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.SpinEditPPO.Size = New System.Drawing.Size(86, 20)
        Me.SpinEditPPO.TabIndex = 5
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl8.Location = New System.Drawing.Point(277, 225)
        Me.LabelControl8.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(33, 17)
        Me.LabelControl8.TabIndex = 14
        Me.LabelControl8.Text = "Other"
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl7.Location = New System.Drawing.Point(245, 201)
        Me.LabelControl7.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(59, 17)
        Me.LabelControl7.TabIndex = 12
        Me.LabelControl7.Text = "Uninsured"
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl6.Location = New System.Drawing.Point(254, 177)
        Me.LabelControl6.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(54, 17)
        Me.LabelControl6.TabIndex = 10
        Me.LabelControl6.Text = "Medicaid"
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl5.Location = New System.Drawing.Point(253, 153)
        Me.LabelControl5.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(55, 17)
        Me.LabelControl5.TabIndex = 8
        Me.LabelControl5.Text = "Medicare"
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl3.Location = New System.Drawing.Point(280, 129)
        Me.LabelControl3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(31, 17)
        Me.LabelControl3.TabIndex = 6
        Me.LabelControl3.Text = "HMO"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl1.Location = New System.Drawing.Point(287, 104)
        Me.LabelControl1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(24, 17)
        Me.LabelControl1.TabIndex = 4
        Me.LabelControl1.Text = "PPO"
        '
        'lblPayerTotal
        '
        Me.lblPayerTotal.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.lblPayerTotal.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblPayerTotal.Location = New System.Drawing.Point(347, 277)
        Me.lblPayerTotal.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.lblPayerTotal.MinimumSize = New System.Drawing.Size(73, 18)
        Me.lblPayerTotal.Name = "lblPayerTotal"
        Me.lblPayerTotal.Size = New System.Drawing.Size(73, 18)
        Me.lblPayerTotal.TabIndex = 17
        Me.lblPayerTotal.Text = "0"
        '
        'SpinEditIndemnity
        '
        Me.SpinEditIndemnity.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.SpinEditIndemnity.Location = New System.Drawing.Point(334, 81)
        Me.SpinEditIndemnity.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.SpinEditIndemnity.Name = "SpinEditIndemnity"
        Me.SpinEditIndemnity.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.SpinEditIndemnity.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.SpinEditIndemnity.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.SpinEditIndemnity.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Default
        Me.SpinEditIndemnity.Properties.IsFloatValue = false
        Me.SpinEditIndemnity.Properties.Mask.AutoComplete = DevExpress.XtraEditors.Mask.AutoCompleteType.None
        Me.SpinEditIndemnity.Properties.Mask.EditMask = "n0"
        Me.SpinEditIndemnity.Properties.MaxLength = 6
        Me.SpinEditIndemnity.Properties.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.SpinEditIndemnity.Size = New System.Drawing.Size(86, 20)
        Me.SpinEditIndemnity.TabIndex = 3
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl4.LineVisible = true
        Me.LabelControl4.Location = New System.Drawing.Point(291, 252)
        Me.LabelControl4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl4.MinimumSize = New System.Drawing.Size(129, 0)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(129, 17)
        Me.LabelControl4.TabIndex = 16
        Me.LabelControl4.Text = "Total"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl2.Location = New System.Drawing.Point(247, 80)
        Me.LabelControl2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(56, 17)
        Me.LabelControl2.TabIndex = 2
        Me.LabelControl2.Text = "Indemnity"
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl10.Location = New System.Drawing.Point(86, 723)
        Me.LabelControl10.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(0, 17)
        Me.LabelControl10.TabIndex = 34
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.Font = New System.Drawing.Font("Segoe UI", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.LabelControl11.Appearance.ForeColor = System.Drawing.Color.LightSlateGray
        Me.LabelControl11.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl11.LineLocation = DevExpress.XtraEditors.LineLocation.Bottom
        Me.LabelControl11.Location = New System.Drawing.Point(3, 9)
        Me.LabelControl11.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(76, 25)
        Me.LabelControl11.TabIndex = 0
        Me.LabelControl11.Tag = "AUTO_GROUPTITLE"
        Me.LabelControl11.Text = "Payer Mix"
        '
        'LabelControl12
        '
        Me.LabelControl12.Appearance.Font = New System.Drawing.Font("Segoe UI", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.LabelControl12.Appearance.ForeColor = System.Drawing.Color.LightSlateGray
        Me.LabelControl12.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl12.LineLocation = DevExpress.XtraEditors.LineLocation.Bottom
        Me.LabelControl12.Location = New System.Drawing.Point(3, 13)
        Me.LabelControl12.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(152, 25)
        Me.LabelControl12.TabIndex = 0
        Me.LabelControl12.Tag = "AUTO_GROUPTITLE"
        Me.LabelControl12.Text = "Incentive Programs"
        '
        'LabelControl13
        '
        Me.LabelControl13.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl13.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl13.Location = New System.Drawing.Point(22, 49)
        Me.LabelControl13.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(568, 17)
        Me.LabelControl13.TabIndex = 1
        Me.LabelControl13.Text = "Which incentive programs do you currently participate in (select all that apply)?"& _
    " "
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl9.Location = New System.Drawing.Point(94, 755)
        Me.LabelControl9.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(0, 17)
        Me.LabelControl9.TabIndex = 35
        '
        'PanelPayerMix
        '
        Me.PanelPayerMix.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelPayerMix.Controls.Add(Me.LabelControl14)
        Me.PanelPayerMix.Controls.Add(Me.LabelControl2)
        Me.PanelPayerMix.Controls.Add(Me.LabelControl4)
        Me.PanelPayerMix.Controls.Add(Me.SpinEditIndemnity)
        Me.PanelPayerMix.Controls.Add(Me.lblPayerTotal)
        Me.PanelPayerMix.Controls.Add(Me.LabelControl1)
        Me.PanelPayerMix.Controls.Add(Me.LabelControl3)
        Me.PanelPayerMix.Controls.Add(Me.LabelControl5)
        Me.PanelPayerMix.Controls.Add(Me.LabelControl6)
        Me.PanelPayerMix.Controls.Add(Me.LabelControl7)
        Me.PanelPayerMix.Controls.Add(Me.LabelControl8)
        Me.PanelPayerMix.Controls.Add(Me.SpinEditPPO)
        Me.PanelPayerMix.Controls.Add(Me.SpinEditHMO)
        Me.PanelPayerMix.Controls.Add(Me.SpinEditMedicare)
        Me.PanelPayerMix.Controls.Add(Me.SpinEditMedicaid)
        Me.PanelPayerMix.Controls.Add(Me.SpinEditUninsured)
        Me.PanelPayerMix.Controls.Add(Me.SpinEditOther)
        Me.PanelPayerMix.Controls.Add(Me.LabelControl11)
        Me.PanelPayerMix.Location = New System.Drawing.Point(25, 131)
        Me.PanelPayerMix.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PanelPayerMix.Name = "PanelPayerMix"
        Me.PanelPayerMix.Size = New System.Drawing.Size(712, 318)
        Me.PanelPayerMix.TabIndex = 36
        '
        'PanelIncentivePrograms
        '
        Me.PanelIncentivePrograms.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelIncentivePrograms.Controls.Add(Me.ChkMedicareQualityReport)
        Me.PanelIncentivePrograms.Controls.Add(Me.ChkMedicarePrescribing)
        Me.PanelIncentivePrograms.Controls.Add(Me.ChkACO)
        Me.PanelIncentivePrograms.Controls.Add(Me.LabelControl12)
        Me.PanelIncentivePrograms.Controls.Add(Me.ChkMedicareMU2)
        Me.PanelIncentivePrograms.Controls.Add(Me.LabelControl13)
        Me.PanelIncentivePrograms.Controls.Add(Me.ChkMedicareSharedSaving)
        Me.PanelIncentivePrograms.Controls.Add(Me.ChkMedicaidMU1)
        Me.PanelIncentivePrograms.Controls.Add(Me.txtPayForPerformanceOther)
        Me.PanelIncentivePrograms.Controls.Add(Me.LabelControl15)
        Me.PanelIncentivePrograms.Controls.Add(Me.ChkPCMH)
        Me.PanelIncentivePrograms.Controls.Add(Me.ChkMedicaidMU2)
        Me.PanelIncentivePrograms.Controls.Add(Me.ChkPayforPerformance)
        Me.PanelIncentivePrograms.Controls.Add(Me.ChkComprehensive)
        Me.PanelIncentivePrograms.Controls.Add(Me.ChkMedicareMU1)
        Me.PanelIncentivePrograms.Controls.Add(Me.TxtOther)
        Me.PanelIncentivePrograms.Controls.Add(Me.ChkOther)
        Me.PanelIncentivePrograms.Location = New System.Drawing.Point(25, 470)
        Me.PanelIncentivePrograms.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PanelIncentivePrograms.Name = "PanelIncentivePrograms"
        Me.PanelIncentivePrograms.Size = New System.Drawing.Size(712, 449)
        Me.PanelIncentivePrograms.TabIndex = 37
        '
        'ChkMedicareQualityReport
        '
        Me.ChkMedicareQualityReport.Location = New System.Drawing.Point(37, 211)
        Me.ChkMedicareQualityReport.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ChkMedicareQualityReport.Name = "ChkMedicareQualityReport"
        Me.ChkMedicareQualityReport.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.ChkMedicareQualityReport.Properties.Appearance.Options.UseFont = true
        Me.ChkMedicareQualityReport.Properties.Caption = "Medicare Physician Quality Reporting System - PQRS"
        Me.ChkMedicareQualityReport.Size = New System.Drawing.Size(457, 21)
        Me.ChkMedicareQualityReport.TabIndex = 8
        '
        'ChkMedicarePrescribing
        '
        Me.ChkMedicarePrescribing.Location = New System.Drawing.Point(37, 189)
        Me.ChkMedicarePrescribing.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ChkMedicarePrescribing.Name = "ChkMedicarePrescribing"
        Me.ChkMedicarePrescribing.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.ChkMedicarePrescribing.Properties.Appearance.Options.UseFont = true
        Me.ChkMedicarePrescribing.Properties.Caption = "Medicare Electronic Prescribing Incentive Program - eRx"
        Me.ChkMedicarePrescribing.Size = New System.Drawing.Size(457, 21)
        Me.ChkMedicarePrescribing.TabIndex = 7
        '
        'ChkACO
        '
        Me.ChkACO.Location = New System.Drawing.Point(37, 277)
        Me.ChkACO.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ChkACO.Name = "ChkACO"
        Me.ChkACO.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.ChkACO.Properties.Appearance.Options.UseFont = true
        Me.ChkACO.Properties.Caption = "Accountable Care Organization - ACO"
        Me.ChkACO.Size = New System.Drawing.Size(489, 21)
        Me.ChkACO.TabIndex = 11
        '
        'ChkMedicareMU2
        '
        Me.ChkMedicareMU2.Location = New System.Drawing.Point(37, 145)
        Me.ChkMedicareMU2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ChkMedicareMU2.Name = "ChkMedicareMU2"
        Me.ChkMedicareMU2.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.ChkMedicareMU2.Properties.Appearance.Options.UseFont = true
        Me.ChkMedicareMU2.Properties.Caption = "Medicare EHR Incentive Program - MU Stage 2"
        Me.ChkMedicareMU2.Size = New System.Drawing.Size(431, 21)
        Me.ChkMedicareMU2.TabIndex = 5
        '
        'ChkMedicareSharedSaving
        '
        Me.ChkMedicareSharedSaving.Location = New System.Drawing.Point(37, 233)
        Me.ChkMedicareSharedSaving.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ChkMedicareSharedSaving.Name = "ChkMedicareSharedSaving"
        Me.ChkMedicareSharedSaving.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.ChkMedicareSharedSaving.Properties.Appearance.Options.UseFont = true
        Me.ChkMedicareSharedSaving.Properties.Caption = "Medicare Shared Savings Program - SSP"
        Me.ChkMedicareSharedSaving.Size = New System.Drawing.Size(431, 21)
        Me.ChkMedicareSharedSaving.TabIndex = 9
        '
        'ChkMedicaidMU1
        '
        Me.ChkMedicaidMU1.Location = New System.Drawing.Point(37, 79)
        Me.ChkMedicaidMU1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ChkMedicaidMU1.Name = "ChkMedicaidMU1"
        Me.ChkMedicaidMU1.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.ChkMedicaidMU1.Properties.Appearance.Options.UseFont = true
        Me.ChkMedicaidMU1.Properties.Caption = "Medicaid EHR Incentive Program - MU Stage 1"
        Me.ChkMedicaidMU1.Size = New System.Drawing.Size(457, 21)
        Me.ChkMedicaidMU1.TabIndex = 2
        '
        'txtPayForPerformanceOther
        '
        Me.txtPayForPerformanceOther.Enabled = false
        Me.txtPayForPerformanceOther.EnterMoveNextControl = true
        Me.txtPayForPerformanceOther.Location = New System.Drawing.Point(317, 305)
        Me.txtPayForPerformanceOther.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtPayForPerformanceOther.Name = "txtPayForPerformanceOther"
        Me.txtPayForPerformanceOther.Properties.MaxLength = 20
        Me.txtPayForPerformanceOther.Size = New System.Drawing.Size(277, 20)
        Me.txtPayForPerformanceOther.TabIndex = 13
        '
        'LabelControl15
        '
        Me.LabelControl15.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl15.Location = New System.Drawing.Point(40, 227)
        Me.LabelControl15.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(0, 17)
        Me.LabelControl15.TabIndex = 147
        '
        'ChkPCMH
        '
        Me.ChkPCMH.Location = New System.Drawing.Point(37, 255)
        Me.ChkPCMH.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ChkPCMH.Name = "ChkPCMH"
        Me.ChkPCMH.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.ChkPCMH.Properties.Appearance.Options.UseFont = true
        Me.ChkPCMH.Properties.Caption = "Patient Centered Medical Home - PCMH"
        Me.ChkPCMH.Size = New System.Drawing.Size(489, 21)
        Me.ChkPCMH.TabIndex = 10
        '
        'ChkMedicaidMU2
        '
        Me.ChkMedicaidMU2.Location = New System.Drawing.Point(37, 101)
        Me.ChkMedicaidMU2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ChkMedicaidMU2.Name = "ChkMedicaidMU2"
        Me.ChkMedicaidMU2.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.ChkMedicaidMU2.Properties.Appearance.Options.UseFont = true
        Me.ChkMedicaidMU2.Properties.Caption = "Medicaid EHR Incentive Program - MU Stage 2"
        Me.ChkMedicaidMU2.Size = New System.Drawing.Size(431, 21)
        Me.ChkMedicaidMU2.TabIndex = 3
        '
        'ChkPayforPerformance
        '
        Me.ChkPayforPerformance.Location = New System.Drawing.Point(37, 302)
        Me.ChkPayforPerformance.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ChkPayforPerformance.Name = "ChkPayforPerformance"
        Me.ChkPayforPerformance.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.ChkPayforPerformance.Properties.Appearance.Options.UseFont = true
        Me.ChkPayforPerformance.Properties.Caption = "Pay for Performance - P4P, Specify"
        Me.ChkPayforPerformance.Size = New System.Drawing.Size(297, 21)
        Me.ChkPayforPerformance.TabIndex = 12
        '
        'ChkComprehensive
        '
        Me.ChkComprehensive.Location = New System.Drawing.Point(37, 167)
        Me.ChkComprehensive.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ChkComprehensive.Name = "ChkComprehensive"
        Me.ChkComprehensive.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.ChkComprehensive.Properties.Appearance.Options.UseFont = true
        Me.ChkComprehensive.Properties.Caption = "Comprehensive Primary Care Initiative - CPCI"
        Me.ChkComprehensive.Size = New System.Drawing.Size(431, 21)
        Me.ChkComprehensive.TabIndex = 6
        '
        'ChkMedicareMU1
        '
        Me.ChkMedicareMU1.Location = New System.Drawing.Point(37, 123)
        Me.ChkMedicareMU1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ChkMedicareMU1.Name = "ChkMedicareMU1"
        Me.ChkMedicareMU1.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.ChkMedicareMU1.Properties.Appearance.Options.UseFont = true
        Me.ChkMedicareMU1.Properties.Caption = "Medicare EHR Incentive Program - MU Stage 1"
        Me.ChkMedicareMU1.Size = New System.Drawing.Size(431, 21)
        Me.ChkMedicareMU1.TabIndex = 4
        '
        'TxtOther
        '
        Me.TxtOther.Enabled = false
        Me.TxtOther.EnterMoveNextControl = true
        Me.TxtOther.Location = New System.Drawing.Point(317, 330)
        Me.TxtOther.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtOther.Name = "TxtOther"
        Me.TxtOther.Properties.MaxLength = 20
        Me.TxtOther.Size = New System.Drawing.Size(277, 20)
        Me.TxtOther.TabIndex = 15
        '
        'ChkOther
        '
        Me.ChkOther.Location = New System.Drawing.Point(37, 327)
        Me.ChkOther.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ChkOther.Name = "ChkOther"
        Me.ChkOther.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.ChkOther.Properties.Appearance.Options.UseFont = true
        Me.ChkOther.Properties.Caption = "Other Private Programs, Specify"
        Me.ChkOther.Size = New System.Drawing.Size(274, 21)
        Me.ChkOther.TabIndex = 14
        '
        'devLabelPageTitle
        '
        Me.devLabelPageTitle.Appearance.Font = New System.Drawing.Font("Segoe UI", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.devLabelPageTitle.Appearance.ForeColor = System.Drawing.Color.LightSlateGray
        Me.devLabelPageTitle.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.devLabelPageTitle.LineLocation = DevExpress.XtraEditors.LineLocation.Bottom
        Me.devLabelPageTitle.Location = New System.Drawing.Point(25, 26)
        Me.devLabelPageTitle.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devLabelPageTitle.Name = "devLabelPageTitle"
        Me.devLabelPageTitle.Size = New System.Drawing.Size(76, 25)
        Me.devLabelPageTitle.TabIndex = 0
        Me.devLabelPageTitle.Tag = "AUTO_PAGETITLE"
        Me.devLabelPageTitle.Text = "Page Title"
        '
        'lblInstruction
        '
        Me.lblInstruction.AllowHtmlString = true
        Me.lblInstruction.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left)  _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.lblInstruction.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lblInstruction.Appearance.ForeColor = System.Drawing.Color.Black
        Me.lblInstruction.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblInstruction.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblInstruction.Location = New System.Drawing.Point(25, 62)
        Me.lblInstruction.MinimumSize = New System.Drawing.Size(600, 37)
        Me.lblInstruction.Name = "lblInstruction"
        Me.lblInstruction.Size = New System.Drawing.Size(733, 37)
        Me.lblInstruction.TabIndex = 1
        Me.lblInstruction.Tag = "AUTO_STEPINSTRUCTION"
        Me.lblInstruction.Text = "<Step instruction text read from db>"
        '
        'Appearance
        '
        Me.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Appearance.Options.UseBackColor = true
        Me.Margin = New System.Windows.Forms.Padding(3)
        Me.Name = "CommonStepPayerMix"
        Me.Size = New System.Drawing.Size(782, 1052)
        Me.ScrollableControl.ResumeLayout(false)
        Me.ScrollableControl.PerformLayout
        CType(Me.SpinEditOther.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.SpinEditUninsured.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.SpinEditMedicaid.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.SpinEditMedicare.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.SpinEditHMO.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.SpinEditPPO.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.SpinEditIndemnity.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.PanelPayerMix,System.ComponentModel.ISupportInitialize).EndInit
        Me.PanelPayerMix.ResumeLayout(false)
        Me.PanelPayerMix.PerformLayout
        CType(Me.PanelIncentivePrograms,System.ComponentModel.ISupportInitialize).EndInit
        Me.PanelIncentivePrograms.ResumeLayout(false)
        Me.PanelIncentivePrograms.PerformLayout
        CType(Me.ChkMedicareQualityReport.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.ChkMedicarePrescribing.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.ChkACO.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.ChkMedicareMU2.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.ChkMedicareSharedSaving.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.ChkMedicaidMU1.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.txtPayForPerformanceOther.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.ChkPCMH.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.ChkMedicaidMU2.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.ChkPayforPerformance.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.ChkComprehensive.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.ChkMedicareMU1.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TxtOther.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.ChkOther.Properties,System.ComponentModel.ISupportInitialize).EndInit
        Me.ResumeLayout(false)

End Sub
    Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SpinEditOther As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents SpinEditUninsured As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents SpinEditMedicaid As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents SpinEditMedicare As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents SpinEditHMO As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents SpinEditPPO As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblPayerTotal As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SpinEditIndemnity As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelIncentivePrograms As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelPayerMix As DevExpress.XtraEditors.PanelControl
    Friend WithEvents devLabelPageTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblInstruction As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ChkACO As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ChkMedicareMU2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ChkMedicareSharedSaving As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ChkMedicaidMU1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txtPayForPerformanceOther As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl15 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ChkPCMH As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ChkMedicareQualityReport As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ChkMedicaidMU2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ChkPayforPerformance As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ChkComprehensive As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ChkMedicareMU1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents TxtOther As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ChkMedicarePrescribing As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ChkOther As DevExpress.XtraEditors.CheckEdit
End Class
