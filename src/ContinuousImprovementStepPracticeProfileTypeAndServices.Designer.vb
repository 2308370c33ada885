<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ContinuousImprovementStepPracticeProfileTypeAndServices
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
        Me.txtSpecialityOther = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.lblInstruction = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbOrganizationType = New DevExpress.XtraEditors.LookUpEdit()
        Me.txtOtherOrganization = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.chkSpecialityInternalMedicine = New DevExpress.XtraEditors.CheckEdit()
        Me.chkSpecialityFamilyPractice = New DevExpress.XtraEditors.CheckEdit()
        Me.chkSpecialityOBGYN = New DevExpress.XtraEditors.CheckEdit()
        Me.chkPediatrics = New DevExpress.XtraEditors.CheckEdit()
        Me.chkSpecialityOther = New DevExpress.XtraEditors.CheckEdit()
        Me.chkServiceOther = New DevExpress.XtraEditors.CheckEdit()
        Me.chkServicePhysicalTherapy = New DevExpress.XtraEditors.CheckEdit()
        Me.chkServicePharmacy = New DevExpress.XtraEditors.CheckEdit()
        Me.chkServiceRadiology = New DevExpress.XtraEditors.CheckEdit()
        Me.chkServiceLaboratory = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.txtServiceOther = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.chkServiceProcedures = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.ScrollableControl.SuspendLayout()
        CType(Me.txtSpecialityOther.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbOrganizationType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOtherOrganization.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSpecialityInternalMedicine.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSpecialityFamilyPractice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSpecialityOBGYN.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPediatrics.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSpecialityOther.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkServiceOther.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkServicePhysicalTherapy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkServicePharmacy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkServiceRadiology.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkServiceLaboratory.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtServiceOther.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkServiceProcedures.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ScrollableControl
        '
        Me.ScrollableControl.Appearance.BackColor = System.Drawing.Color.DarkGray
        Me.ScrollableControl.Appearance.Options.UseBackColor = True
        Me.ScrollableControl.Controls.Add(Me.LabelControl9)
        Me.ScrollableControl.Controls.Add(Me.chkServiceProcedures)
        Me.ScrollableControl.Controls.Add(Me.chkServiceOther)
        Me.ScrollableControl.Controls.Add(Me.chkServicePhysicalTherapy)
        Me.ScrollableControl.Controls.Add(Me.chkServicePharmacy)
        Me.ScrollableControl.Controls.Add(Me.chkServiceRadiology)
        Me.ScrollableControl.Controls.Add(Me.chkServiceLaboratory)
        Me.ScrollableControl.Controls.Add(Me.LabelControl5)
        Me.ScrollableControl.Controls.Add(Me.LabelControl7)
        Me.ScrollableControl.Controls.Add(Me.txtServiceOther)
        Me.ScrollableControl.Controls.Add(Me.LabelControl8)
        Me.ScrollableControl.Controls.Add(Me.chkSpecialityOther)
        Me.ScrollableControl.Controls.Add(Me.chkPediatrics)
        Me.ScrollableControl.Controls.Add(Me.chkSpecialityOBGYN)
        Me.ScrollableControl.Controls.Add(Me.chkSpecialityFamilyPractice)
        Me.ScrollableControl.Controls.Add(Me.chkSpecialityInternalMedicine)
        Me.ScrollableControl.Controls.Add(Me.LabelControl4)
        Me.ScrollableControl.Controls.Add(Me.LabelControl3)
        Me.ScrollableControl.Controls.Add(Me.LabelControl6)
        Me.ScrollableControl.Controls.Add(Me.txtOtherOrganization)
        Me.ScrollableControl.Controls.Add(Me.LabelControl2)
        Me.ScrollableControl.Controls.Add(Me.cmbOrganizationType)
        Me.ScrollableControl.Controls.Add(Me.LabelControl1)
        Me.ScrollableControl.Controls.Add(Me.txtSpecialityOther)
        Me.ScrollableControl.Controls.Add(Me.LabelControl10)
        Me.ScrollableControl.Controls.Add(Me.lblInstruction)
        Me.ScrollableControl.FireScrollEventOnMouseWheel = True
        Me.ScrollableControl.Size = New System.Drawing.Size(782, 753)
        '
        'txtSpecialityOther
        '
        Me.txtSpecialityOther.Enabled = False
        Me.txtSpecialityOther.EnterMoveNextControl = True
        Me.txtSpecialityOther.Location = New System.Drawing.Point(243, 391)
        Me.txtSpecialityOther.Name = "txtSpecialityOther"
        Me.txtSpecialityOther.Properties.MaxLength = 20
        Me.txtSpecialityOther.Size = New System.Drawing.Size(323, 22)
        Me.txtSpecialityOther.TabIndex = 14
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl10.Location = New System.Drawing.Point(129, 390)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(108, 21)
        Me.LabelControl10.TabIndex = 13
        Me.LabelControl10.Text = "If Other, specify"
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
        Me.lblInstruction.Location = New System.Drawing.Point(10, 15)
        Me.lblInstruction.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblInstruction.MinimumSize = New System.Drawing.Size(700, 45)
        Me.lblInstruction.Name = "lblInstruction"
        Me.lblInstruction.Size = New System.Drawing.Size(762, 45)
        Me.lblInstruction.TabIndex = 0
        Me.lblInstruction.Text = "<Step instruction text read from db>"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl1.Location = New System.Drawing.Point(66, 104)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(325, 21)
        Me.LabelControl1.TabIndex = 2
        Me.LabelControl1.Text = "What best describes your type of organization?"
        '
        'cmbOrganizationType
        '
        Me.cmbOrganizationType.Location = New System.Drawing.Point(397, 105)
        Me.cmbOrganizationType.Name = "cmbOrganizationType"
        Me.cmbOrganizationType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbOrganizationType.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("OrgType", 60, "OrgType"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("OrgValue", "OrgValue", 20, DevExpress.Utils.FormatType.Numeric, "", False, DevExpress.Utils.HorzAlignment.Default)})
        Me.cmbOrganizationType.Properties.DisplayMember = "OrgType"
        Me.cmbOrganizationType.Properties.NullText = ""
        Me.cmbOrganizationType.Properties.PopupSizeable = False
        Me.cmbOrganizationType.Properties.ShowFooter = False
        Me.cmbOrganizationType.Properties.ShowHeader = False
        Me.cmbOrganizationType.Properties.ShowPopupShadow = False
        Me.cmbOrganizationType.Properties.ValueMember = "OrgValue"
        Me.cmbOrganizationType.Size = New System.Drawing.Size(292, 22)
        Me.cmbOrganizationType.TabIndex = 3
        '
        'txtOtherOrganization
        '
        Me.txtOtherOrganization.Enabled = False
        Me.txtOtherOrganization.EnterMoveNextControl = True
        Me.txtOtherOrganization.Location = New System.Drawing.Point(397, 133)
        Me.txtOtherOrganization.Name = "txtOtherOrganization"
        Me.txtOtherOrganization.Properties.MaxLength = 20
        Me.txtOtherOrganization.Size = New System.Drawing.Size(292, 22)
        Me.txtOtherOrganization.TabIndex = 5
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl2.Location = New System.Drawing.Point(283, 132)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(108, 21)
        Me.LabelControl2.TabIndex = 4
        Me.LabelControl2.Text = "If Other, specify"
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Segoe UI", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl6.Appearance.ForeColor = System.Drawing.Color.LightSlateGray
        Me.LabelControl6.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl6.LineLocation = DevExpress.XtraEditors.LineLocation.Far
        Me.LabelControl6.Location = New System.Drawing.Point(43, 187)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(115, 31)
        Me.LabelControl6.TabIndex = 6
        Me.LabelControl6.Text = "Specialities"
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Segoe UI", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Appearance.ForeColor = System.Drawing.Color.LightSlateGray
        Me.LabelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl3.LineLocation = DevExpress.XtraEditors.LineLocation.Far
        Me.LabelControl3.Location = New System.Drawing.Point(43, 62)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(49, 31)
        Me.LabelControl3.TabIndex = 1
        Me.LabelControl3.Text = "Type"
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl4.Location = New System.Drawing.Point(66, 224)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(523, 21)
        Me.LabelControl4.TabIndex = 7
        Me.LabelControl4.Text = "What specialities are offered within your organization (select all that apply)?"
        '
        'chkSpecialityInternalMedicine
        '
        Me.chkSpecialityInternalMedicine.Location = New System.Drawing.Point(105, 251)
        Me.chkSpecialityInternalMedicine.Name = "chkSpecialityInternalMedicine"
        Me.chkSpecialityInternalMedicine.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.chkSpecialityInternalMedicine.Properties.Appearance.Options.UseFont = True
        Me.chkSpecialityInternalMedicine.Properties.Caption = "Internal medicine"
        Me.chkSpecialityInternalMedicine.Size = New System.Drawing.Size(198, 26)
        Me.chkSpecialityInternalMedicine.TabIndex = 8
        '
        'chkSpecialityFamilyPractice
        '
        Me.chkSpecialityFamilyPractice.Location = New System.Drawing.Point(105, 278)
        Me.chkSpecialityFamilyPractice.Name = "chkSpecialityFamilyPractice"
        Me.chkSpecialityFamilyPractice.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.chkSpecialityFamilyPractice.Properties.Appearance.Options.UseFont = True
        Me.chkSpecialityFamilyPractice.Properties.Caption = "Family practice"
        Me.chkSpecialityFamilyPractice.Size = New System.Drawing.Size(198, 26)
        Me.chkSpecialityFamilyPractice.TabIndex = 9
        '
        'chkSpecialityOBGYN
        '
        Me.chkSpecialityOBGYN.Location = New System.Drawing.Point(105, 305)
        Me.chkSpecialityOBGYN.Name = "chkSpecialityOBGYN"
        Me.chkSpecialityOBGYN.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.chkSpecialityOBGYN.Properties.Appearance.Options.UseFont = True
        Me.chkSpecialityOBGYN.Properties.Caption = "OB/GYN"
        Me.chkSpecialityOBGYN.Size = New System.Drawing.Size(198, 26)
        Me.chkSpecialityOBGYN.TabIndex = 10
        '
        'chkPediatrics
        '
        Me.chkPediatrics.Location = New System.Drawing.Point(105, 332)
        Me.chkPediatrics.Name = "chkPediatrics"
        Me.chkPediatrics.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.chkPediatrics.Properties.Appearance.Options.UseFont = True
        Me.chkPediatrics.Properties.Caption = "Pediatrics"
        Me.chkPediatrics.Size = New System.Drawing.Size(198, 26)
        Me.chkPediatrics.TabIndex = 11
        '
        'chkSpecialityOther
        '
        Me.chkSpecialityOther.Location = New System.Drawing.Point(105, 359)
        Me.chkSpecialityOther.Name = "chkSpecialityOther"
        Me.chkSpecialityOther.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.chkSpecialityOther.Properties.Appearance.Options.UseFont = True
        Me.chkSpecialityOther.Properties.Caption = "Other"
        Me.chkSpecialityOther.Size = New System.Drawing.Size(150, 26)
        Me.chkSpecialityOther.TabIndex = 12
        '
        'chkServiceOther
        '
        Me.chkServiceOther.Location = New System.Drawing.Point(105, 640)
        Me.chkServiceOther.Name = "chkServiceOther"
        Me.chkServiceOther.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.chkServiceOther.Properties.Appearance.Options.UseFont = True
        Me.chkServiceOther.Properties.Caption = "Other"
        Me.chkServiceOther.Size = New System.Drawing.Size(150, 26)
        Me.chkServiceOther.TabIndex = 22
        '
        'chkServicePhysicalTherapy
        '
        Me.chkServicePhysicalTherapy.Location = New System.Drawing.Point(105, 588)
        Me.chkServicePhysicalTherapy.Name = "chkServicePhysicalTherapy"
        Me.chkServicePhysicalTherapy.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.chkServicePhysicalTherapy.Properties.Appearance.Options.UseFont = True
        Me.chkServicePhysicalTherapy.Properties.Caption = "Physical Therapy"
        Me.chkServicePhysicalTherapy.Size = New System.Drawing.Size(198, 26)
        Me.chkServicePhysicalTherapy.TabIndex = 20
        '
        'chkServicePharmacy
        '
        Me.chkServicePharmacy.Location = New System.Drawing.Point(105, 561)
        Me.chkServicePharmacy.Name = "chkServicePharmacy"
        Me.chkServicePharmacy.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.chkServicePharmacy.Properties.Appearance.Options.UseFont = True
        Me.chkServicePharmacy.Properties.Caption = "Pharmacy"
        Me.chkServicePharmacy.Size = New System.Drawing.Size(198, 26)
        Me.chkServicePharmacy.TabIndex = 19
        '
        'chkServiceRadiology
        '
        Me.chkServiceRadiology.Location = New System.Drawing.Point(105, 534)
        Me.chkServiceRadiology.Name = "chkServiceRadiology"
        Me.chkServiceRadiology.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.chkServiceRadiology.Properties.Appearance.Options.UseFont = True
        Me.chkServiceRadiology.Properties.Caption = "Radiology"
        Me.chkServiceRadiology.Size = New System.Drawing.Size(198, 26)
        Me.chkServiceRadiology.TabIndex = 18
        '
        'chkServiceLaboratory
        '
        Me.chkServiceLaboratory.Location = New System.Drawing.Point(105, 507)
        Me.chkServiceLaboratory.Name = "chkServiceLaboratory"
        Me.chkServiceLaboratory.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.chkServiceLaboratory.Properties.Appearance.Options.UseFont = True
        Me.chkServiceLaboratory.Properties.Caption = "Laboratory"
        Me.chkServiceLaboratory.Size = New System.Drawing.Size(198, 26)
        Me.chkServiceLaboratory.TabIndex = 17
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl5.Location = New System.Drawing.Point(66, 480)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(503, 21)
        Me.LabelControl5.TabIndex = 16
        Me.LabelControl5.Text = "What services are offered within your organization (select all that apply)?"
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("Segoe UI", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl7.Appearance.ForeColor = System.Drawing.Color.LightSlateGray
        Me.LabelControl7.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl7.LineLocation = DevExpress.XtraEditors.LineLocation.Far
        Me.LabelControl7.Location = New System.Drawing.Point(43, 443)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(82, 31)
        Me.LabelControl7.TabIndex = 15
        Me.LabelControl7.Text = "Services"
        '
        'txtServiceOther
        '
        Me.txtServiceOther.Enabled = False
        Me.txtServiceOther.EnterMoveNextControl = True
        Me.txtServiceOther.Location = New System.Drawing.Point(243, 672)
        Me.txtServiceOther.Name = "txtServiceOther"
        Me.txtServiceOther.Properties.MaxLength = 20
        Me.txtServiceOther.Size = New System.Drawing.Size(323, 22)
        Me.txtServiceOther.TabIndex = 24
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl8.Location = New System.Drawing.Point(129, 671)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(108, 21)
        Me.LabelControl8.TabIndex = 23
        Me.LabelControl8.Text = "If Other, specify"
        '
        'chkServiceProcedures
        '
        Me.chkServiceProcedures.Location = New System.Drawing.Point(105, 614)
        Me.chkServiceProcedures.Name = "chkServiceProcedures"
        Me.chkServiceProcedures.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.chkServiceProcedures.Properties.Appearance.Options.UseFont = True
        Me.chkServiceProcedures.Properties.Caption = "Procedures - Colonoscopy, Sigmoidoscopy, or Proctoscopy"
        Me.chkServiceProcedures.Size = New System.Drawing.Size(461, 26)
        Me.chkServiceProcedures.TabIndex = 21
        '
        'LabelControl9
        '
        Me.LabelControl9.Location = New System.Drawing.Point(107, 715)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(0, 16)
        Me.LabelControl9.TabIndex = 25
        '
        'ContinuousImprovementStepPracticeProfileTypeAndServices
        '
        Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.Name = "ContinuousImprovementStepPracticeProfileTypeAndServices"
        Me.Size = New System.Drawing.Size(782, 753)
        Me.ScrollableControl.ResumeLayout(False)
        Me.ScrollableControl.PerformLayout()
        CType(Me.txtSpecialityOther.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbOrganizationType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOtherOrganization.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSpecialityInternalMedicine.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSpecialityFamilyPractice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSpecialityOBGYN.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPediatrics.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSpecialityOther.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkServiceOther.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkServicePhysicalTherapy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkServicePharmacy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkServiceRadiology.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkServiceLaboratory.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtServiceOther.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkServiceProcedures.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txtSpecialityOther As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblInstruction As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbOrganizationType As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents txtOtherOrganization As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chkSpecialityInternalMedicine As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chkSpecialityOther As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkPediatrics As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkSpecialityOBGYN As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkSpecialityFamilyPractice As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkServiceProcedures As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkServiceOther As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkServicePhysicalTherapy As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkServicePharmacy As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkServiceRadiology As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkServiceLaboratory As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtServiceOther As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl

End Class
