<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class VendorSelectionStepEHRPlan1
    Inherits RendaVia.ToolStepControl

    'Form overrides dispose to clean up the component list.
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(VendorSelectionStepEHRPlan1))
        Me.lblOrganizationSpeciality = New DevExpress.XtraEditors.LabelControl()
        Me.lblPatientPopulation = New DevExpress.XtraEditors.LabelControl()
        Me.lblPayerMix = New DevExpress.XtraEditors.LabelControl()
        Me.lblGeographicLocation = New DevExpress.XtraEditors.LabelControl()
        Me.lblReferralNetwork = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.lblStaffingMix = New DevExpress.XtraEditors.LabelControl()
        Me.devMemoStaffMix = New DevExpress.XtraEditors.MemoEdit()
        Me.devMemoOrg = New DevExpress.XtraEditors.MemoEdit()
        Me.devMemoPopulation = New DevExpress.XtraEditors.MemoEdit()
        Me.devMemoPayerMix = New DevExpress.XtraEditors.MemoEdit()
        Me.devMemoLocation = New DevExpress.XtraEditors.MemoEdit()
        Me.devMemoNetwork = New DevExpress.XtraEditors.MemoEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.ToolTipController1 = New DevExpress.Utils.ToolTipController(Me.components)
        Me.devLinkInsertOrganizationOrSpecialty = New DevExpress.XtraEditors.HyperLinkEdit()
        Me.devLinkInsertPatientPopulation = New DevExpress.XtraEditors.HyperLinkEdit()
        Me.devLinkInsertPayerMix = New DevExpress.XtraEditors.HyperLinkEdit()
        Me.devLinkInsertLocation = New DevExpress.XtraEditors.HyperLinkEdit()
        Me.devLinkInsertStaffingMix = New DevExpress.XtraEditors.HyperLinkEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.ScrollableControl.SuspendLayout()
        CType(Me.devMemoStaffMix.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devMemoOrg.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devMemoPopulation.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devMemoPayerMix.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devMemoLocation.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devMemoNetwork.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devLinkInsertOrganizationOrSpecialty.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devLinkInsertPatientPopulation.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devLinkInsertPayerMix.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devLinkInsertLocation.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devLinkInsertStaffingMix.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ScrollableControl
        '
        Me.ScrollableControl.Appearance.BackColor = System.Drawing.Color.DarkGray
        Me.ScrollableControl.Appearance.Options.UseBackColor = True
        Me.ScrollableControl.Controls.Add(Me.LabelControl1)
        Me.ScrollableControl.Controls.Add(Me.devLinkInsertStaffingMix)
        Me.ScrollableControl.Controls.Add(Me.devLinkInsertLocation)
        Me.ScrollableControl.Controls.Add(Me.devLinkInsertPayerMix)
        Me.ScrollableControl.Controls.Add(Me.devLinkInsertPatientPopulation)
        Me.ScrollableControl.Controls.Add(Me.devLinkInsertOrganizationOrSpecialty)
        Me.ScrollableControl.Controls.Add(Me.LabelControl2)
        Me.ScrollableControl.Controls.Add(Me.LabelControl3)
        Me.ScrollableControl.Controls.Add(Me.devMemoNetwork)
        Me.ScrollableControl.Controls.Add(Me.devMemoLocation)
        Me.ScrollableControl.Controls.Add(Me.devMemoPayerMix)
        Me.ScrollableControl.Controls.Add(Me.devMemoPopulation)
        Me.ScrollableControl.Controls.Add(Me.devMemoOrg)
        Me.ScrollableControl.Controls.Add(Me.devMemoStaffMix)
        Me.ScrollableControl.Controls.Add(Me.lblStaffingMix)
        Me.ScrollableControl.Controls.Add(Me.LabelControl11)
        Me.ScrollableControl.Controls.Add(Me.lblReferralNetwork)
        Me.ScrollableControl.Controls.Add(Me.lblGeographicLocation)
        Me.ScrollableControl.Controls.Add(Me.lblPayerMix)
        Me.ScrollableControl.Controls.Add(Me.lblPatientPopulation)
        Me.ScrollableControl.Controls.Add(Me.lblOrganizationSpeciality)
        Me.ScrollableControl.Dock = System.Windows.Forms.DockStyle.None
        Me.ScrollableControl.FireScrollEventOnMouseWheel = True
        Me.ScrollableControl.Size = New System.Drawing.Size(782, 1116)
        Me.ScrollableControl.Tag = "AUTO_DATAENTRY"
        '
        'lblOrganizationSpeciality
        '
        Me.lblOrganizationSpeciality.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.lblOrganizationSpeciality.Appearance.Image = My.Resources.Resources.info20_blue
        Me.lblOrganizationSpeciality.Appearance.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblOrganizationSpeciality.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.lblOrganizationSpeciality.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblOrganizationSpeciality.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftTop
        Me.lblOrganizationSpeciality.Location = New System.Drawing.Point(81, 137)
        Me.lblOrganizationSpeciality.Name = "lblOrganizationSpeciality"
        Me.lblOrganizationSpeciality.Size = New System.Drawing.Size(119, 42)
        Me.lblOrganizationSpeciality.TabIndex = 3
        Me.lblOrganizationSpeciality.Text = "Organization or specialty"
        '
        'lblPatientPopulation
        '
        Me.lblPatientPopulation.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.lblPatientPopulation.Appearance.Image = CType(resources.GetObject("lblPatientPopulation.Appearance.Image"), System.Drawing.Image)
        Me.lblPatientPopulation.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblPatientPopulation.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftTop
        Me.lblPatientPopulation.Location = New System.Drawing.Point(81, 295)
        Me.lblPatientPopulation.Name = "lblPatientPopulation"
        Me.lblPatientPopulation.Size = New System.Drawing.Size(119, 42)
        Me.lblPatientPopulation.TabIndex = 6
        Me.lblPatientPopulation.Text = "Patient population"
        '
        'lblPayerMix
        '
        Me.lblPayerMix.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.lblPayerMix.Appearance.Image = CType(resources.GetObject("lblPayerMix.Appearance.Image"), System.Drawing.Image)
        Me.lblPayerMix.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblPayerMix.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.lblPayerMix.Location = New System.Drawing.Point(81, 456)
        Me.lblPayerMix.Name = "lblPayerMix"
        Me.lblPayerMix.Size = New System.Drawing.Size(119, 24)
        Me.lblPayerMix.TabIndex = 9
        Me.lblPayerMix.Text = "Payer mix"
        '
        'lblGeographicLocation
        '
        Me.lblGeographicLocation.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.lblGeographicLocation.Appearance.Image = CType(resources.GetObject("lblGeographicLocation.Appearance.Image"), System.Drawing.Image)
        Me.lblGeographicLocation.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblGeographicLocation.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftTop
        Me.lblGeographicLocation.Location = New System.Drawing.Point(81, 599)
        Me.lblGeographicLocation.Name = "lblGeographicLocation"
        Me.lblGeographicLocation.Size = New System.Drawing.Size(119, 42)
        Me.lblGeographicLocation.TabIndex = 12
        Me.lblGeographicLocation.Text = "Geographic location"
        '
        'lblReferralNetwork
        '
        Me.lblReferralNetwork.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.lblReferralNetwork.Appearance.Image = CType(resources.GetObject("lblReferralNetwork.Appearance.Image"), System.Drawing.Image)
        Me.lblReferralNetwork.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblReferralNetwork.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftTop
        Me.lblReferralNetwork.Location = New System.Drawing.Point(81, 775)
        Me.lblReferralNetwork.Name = "lblReferralNetwork"
        Me.lblReferralNetwork.Size = New System.Drawing.Size(119, 42)
        Me.lblReferralNetwork.TabIndex = 14
        Me.lblReferralNetwork.Text = "Referral network"
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Italic)
        Me.LabelControl11.Appearance.Image = My.Resources.Resources.infoIcon
        Me.LabelControl11.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl11.Location = New System.Drawing.Point(486, 211)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(236, 0)
        Me.LabelControl11.TabIndex = 15
        '
        'lblStaffingMix
        '
        Me.lblStaffingMix.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.lblStaffingMix.Appearance.Image = CType(resources.GetObject("lblStaffingMix.Appearance.Image"), System.Drawing.Image)
        Me.lblStaffingMix.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblStaffingMix.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.lblStaffingMix.Location = New System.Drawing.Point(81, 923)
        Me.lblStaffingMix.Name = "lblStaffingMix"
        Me.lblStaffingMix.Size = New System.Drawing.Size(119, 24)
        Me.lblStaffingMix.TabIndex = 17
        Me.lblStaffingMix.Text = "Staffing mix"
        '
        'devMemoStaffMix
        '
        Me.devMemoStaffMix.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.devMemoStaffMix.Location = New System.Drawing.Point(218, 908)
        Me.devMemoStaffMix.Name = "devMemoStaffMix"
        Me.devMemoStaffMix.Properties.AcceptsTab = True
        Me.devMemoStaffMix.Size = New System.Drawing.Size(535, 104)
        Me.devMemoStaffMix.TabIndex = 18
        Me.devMemoStaffMix.Tag = "AUTO_DATAENTRY"
        Me.devMemoStaffMix.UseOptimizedRendering = True
        '
        'devMemoOrg
        '
        Me.devMemoOrg.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.devMemoOrg.Location = New System.Drawing.Point(218, 125)
        Me.devMemoOrg.Name = "devMemoOrg"
        Me.devMemoOrg.Properties.AcceptsTab = True
        Me.devMemoOrg.Size = New System.Drawing.Size(535, 104)
        Me.devMemoOrg.TabIndex = 4
        Me.devMemoOrg.Tag = "AUTO_DATAENTRY"
        Me.devMemoOrg.UseOptimizedRendering = True
        '
        'devMemoPopulation
        '
        Me.devMemoPopulation.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.devMemoPopulation.Location = New System.Drawing.Point(218, 279)
        Me.devMemoPopulation.Name = "devMemoPopulation"
        Me.devMemoPopulation.Properties.AcceptsTab = True
        Me.devMemoPopulation.Size = New System.Drawing.Size(535, 104)
        Me.devMemoPopulation.TabIndex = 7
        Me.devMemoPopulation.Tag = "AUTO_DATAENTRY"
        Me.devMemoPopulation.UseOptimizedRendering = True
        '
        'devMemoPayerMix
        '
        Me.devMemoPayerMix.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.devMemoPayerMix.Location = New System.Drawing.Point(218, 433)
        Me.devMemoPayerMix.Name = "devMemoPayerMix"
        Me.devMemoPayerMix.Properties.AcceptsTab = True
        Me.devMemoPayerMix.Size = New System.Drawing.Size(535, 104)
        Me.devMemoPayerMix.TabIndex = 10
        Me.devMemoPayerMix.Tag = "AUTO_DATAENTRY"
        Me.devMemoPayerMix.UseOptimizedRendering = True
        '
        'devMemoLocation
        '
        Me.devMemoLocation.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.devMemoLocation.Location = New System.Drawing.Point(218, 586)
        Me.devMemoLocation.Name = "devMemoLocation"
        Me.devMemoLocation.Properties.AcceptsTab = True
        Me.devMemoLocation.Size = New System.Drawing.Size(535, 104)
        Me.devMemoLocation.TabIndex = 13
        Me.devMemoLocation.Tag = "AUTO_DATAENTRY"
        Me.devMemoLocation.UseOptimizedRendering = True
        '
        'devMemoNetwork
        '
        Me.devMemoNetwork.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.devMemoNetwork.Location = New System.Drawing.Point(218, 757)
        Me.devMemoNetwork.Name = "devMemoNetwork"
        Me.devMemoNetwork.Properties.AcceptsTab = True
        Me.devMemoNetwork.Size = New System.Drawing.Size(535, 104)
        Me.devMemoNetwork.TabIndex = 15
        Me.devMemoNetwork.Tag = "AUTO_DATAENTRY"
        Me.devMemoNetwork.UseOptimizedRendering = True
        '
        'LabelControl2
        '
        Me.LabelControl2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl2.Location = New System.Drawing.Point(19, 54)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(745, 40)
        Me.LabelControl2.TabIndex = 24
        Me.LabelControl2.Tag = "AUTO_STEPINSTRUCTION"
        Me.LabelControl2.Text = "Customize the following sections to develop your EHR Plan. Use the Insert Practic" & _
            "e Profile data link to insert data from practice profile."
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Segoe UI", 13.8!)
        Me.LabelControl3.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(114, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.LabelControl3.Location = New System.Drawing.Point(19, 20)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(119, 31)
        Me.LabelControl3.TabIndex = 1
        Me.LabelControl3.Tag = "AUTO_PAGETITLE"
        Me.LabelControl3.Text = "Instructions"
        '
        'devLinkInsertOrganizationOrSpecialty
        '
        Me.devLinkInsertOrganizationOrSpecialty.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.devLinkInsertOrganizationOrSpecialty.EditValue = "Insert Practice Profile data"
        Me.devLinkInsertOrganizationOrSpecialty.Location = New System.Drawing.Point(574, 96)
        Me.devLinkInsertOrganizationOrSpecialty.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devLinkInsertOrganizationOrSpecialty.Name = "devLinkInsertOrganizationOrSpecialty"
        Me.devLinkInsertOrganizationOrSpecialty.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.devLinkInsertOrganizationOrSpecialty.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.devLinkInsertOrganizationOrSpecialty.Properties.Appearance.Options.UseBackColor = True
        Me.devLinkInsertOrganizationOrSpecialty.Properties.Appearance.Options.UseFont = True
        Me.devLinkInsertOrganizationOrSpecialty.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.devLinkInsertOrganizationOrSpecialty.Size = New System.Drawing.Size(179, 24)
        Me.devLinkInsertOrganizationOrSpecialty.TabIndex = 2
        '
        'devLinkInsertPatientPopulation
        '
        Me.devLinkInsertPatientPopulation.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.devLinkInsertPatientPopulation.EditValue = "Insert Practice Profile data"
        Me.devLinkInsertPatientPopulation.Location = New System.Drawing.Point(574, 250)
        Me.devLinkInsertPatientPopulation.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devLinkInsertPatientPopulation.Name = "devLinkInsertPatientPopulation"
        Me.devLinkInsertPatientPopulation.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.devLinkInsertPatientPopulation.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.devLinkInsertPatientPopulation.Properties.Appearance.Options.UseBackColor = True
        Me.devLinkInsertPatientPopulation.Properties.Appearance.Options.UseFont = True
        Me.devLinkInsertPatientPopulation.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.devLinkInsertPatientPopulation.Size = New System.Drawing.Size(179, 24)
        Me.devLinkInsertPatientPopulation.TabIndex = 5
        '
        'devLinkInsertPayerMix
        '
        Me.devLinkInsertPayerMix.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.devLinkInsertPayerMix.EditValue = "Insert Practice Profile data"
        Me.devLinkInsertPayerMix.Location = New System.Drawing.Point(574, 404)
        Me.devLinkInsertPayerMix.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devLinkInsertPayerMix.Name = "devLinkInsertPayerMix"
        Me.devLinkInsertPayerMix.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.devLinkInsertPayerMix.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.devLinkInsertPayerMix.Properties.Appearance.Options.UseBackColor = True
        Me.devLinkInsertPayerMix.Properties.Appearance.Options.UseFont = True
        Me.devLinkInsertPayerMix.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.devLinkInsertPayerMix.Size = New System.Drawing.Size(179, 24)
        Me.devLinkInsertPayerMix.TabIndex = 8
        '
        'devLinkInsertLocation
        '
        Me.devLinkInsertLocation.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.devLinkInsertLocation.EditValue = "Insert Practice Profile data"
        Me.devLinkInsertLocation.Location = New System.Drawing.Point(574, 557)
        Me.devLinkInsertLocation.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devLinkInsertLocation.Name = "devLinkInsertLocation"
        Me.devLinkInsertLocation.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.devLinkInsertLocation.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.devLinkInsertLocation.Properties.Appearance.Options.UseBackColor = True
        Me.devLinkInsertLocation.Properties.Appearance.Options.UseFont = True
        Me.devLinkInsertLocation.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.devLinkInsertLocation.Size = New System.Drawing.Size(179, 24)
        Me.devLinkInsertLocation.TabIndex = 11
        '
        'devLinkInsertStaffingMix
        '
        Me.devLinkInsertStaffingMix.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.devLinkInsertStaffingMix.EditValue = "Insert Practice Profile data"
        Me.devLinkInsertStaffingMix.Location = New System.Drawing.Point(574, 879)
        Me.devLinkInsertStaffingMix.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devLinkInsertStaffingMix.Name = "devLinkInsertStaffingMix"
        Me.devLinkInsertStaffingMix.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.devLinkInsertStaffingMix.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.devLinkInsertStaffingMix.Properties.Appearance.Options.UseBackColor = True
        Me.devLinkInsertStaffingMix.Properties.Appearance.Options.UseFont = True
        Me.devLinkInsertStaffingMix.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.devLinkInsertStaffingMix.Size = New System.Drawing.Size(179, 24)
        Me.devLinkInsertStaffingMix.TabIndex = 16
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(19, 1050)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(4, 16)
        Me.LabelControl1.TabIndex = 30
        Me.LabelControl1.Text = " "
        '
        'VendorSelectionStepEHRPlan1
        '
        Me.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Appearance.Options.UseBackColor = True
        Me.Name = "VendorSelectionStepEHRPlan1"
        Me.Size = New System.Drawing.Size(782, 1083)
        Me.ScrollableControl.ResumeLayout(False)
        Me.ScrollableControl.PerformLayout()
        CType(Me.devMemoStaffMix.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devMemoOrg.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devMemoPopulation.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devMemoPayerMix.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devMemoLocation.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devMemoNetwork.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devLinkInsertOrganizationOrSpecialty.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devLinkInsertPatientPopulation.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devLinkInsertPayerMix.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devLinkInsertLocation.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devLinkInsertStaffingMix.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblReferralNetwork As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblGeographicLocation As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblPayerMix As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblPatientPopulation As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblOrganizationSpeciality As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents devMemoStaffMix As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents lblStaffingMix As DevExpress.XtraEditors.LabelControl
    Friend WithEvents devMemoNetwork As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents devMemoLocation As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents devMemoPayerMix As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents devMemoPopulation As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents devMemoOrg As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ToolTipController1 As DevExpress.Utils.ToolTipController
    Friend WithEvents devLinkInsertPayerMix As DevExpress.XtraEditors.HyperLinkEdit
    Friend WithEvents devLinkInsertPatientPopulation As DevExpress.XtraEditors.HyperLinkEdit
    Friend WithEvents devLinkInsertOrganizationOrSpecialty As DevExpress.XtraEditors.HyperLinkEdit
    Friend WithEvents devLinkInsertStaffingMix As DevExpress.XtraEditors.HyperLinkEdit
    Friend WithEvents devLinkInsertLocation As DevExpress.XtraEditors.HyperLinkEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl

End Class
