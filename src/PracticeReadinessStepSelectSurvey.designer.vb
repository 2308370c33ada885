<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PracticeReadinessStepSelectSurvey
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

    ' NOTE: The following procedure is required by the Control Designer
    ' It can be modified using the Control Designer.  
    ' Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.devLinkStaff = New DevExpress.XtraEditors.HyperLinkEdit()
        Me.devLabelStaffDescription = New DevExpress.XtraEditors.LabelControl()
        Me.devLinkLeadership = New DevExpress.XtraEditors.HyperLinkEdit()
        Me.devLabelLeadership = New DevExpress.XtraEditors.LabelControl()
        Me.devLinkResults = New DevExpress.XtraEditors.HyperLinkEdit()
        Me.devLabelResultsDescription = New DevExpress.XtraEditors.LabelControl()
        Me.devPanelResults = New DevExpress.XtraEditors.PanelControl()
        Me.devPictureResults = New DevExpress.XtraEditors.PictureEdit()
        Me.devPanelLeadership = New DevExpress.XtraEditors.PanelControl()
        Me.devPictureLeadership = New DevExpress.XtraEditors.PictureEdit()
        Me.devPanelStaff = New DevExpress.XtraEditors.PanelControl()
        Me.devPictureStaff = New DevExpress.XtraEditors.PictureEdit()
        Me.lblInstruction = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.ScrollableControl.SuspendLayout
        CType(Me.devLinkStaff.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.devLinkLeadership.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.devLinkResults.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.devPanelResults,System.ComponentModel.ISupportInitialize).BeginInit
        Me.devPanelResults.SuspendLayout
        CType(Me.devPictureResults.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.devPanelLeadership,System.ComponentModel.ISupportInitialize).BeginInit
        Me.devPanelLeadership.SuspendLayout
        CType(Me.devPictureLeadership.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.devPanelStaff,System.ComponentModel.ISupportInitialize).BeginInit
        Me.devPanelStaff.SuspendLayout
        CType(Me.devPictureStaff.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        Me.SuspendLayout
        '
        'ScrollableControl
        '
        Me.ScrollableControl.Appearance.BackColor = System.Drawing.Color.DarkGray
        Me.ScrollableControl.Appearance.Options.UseBackColor = true
        Me.ScrollableControl.Controls.Add(Me.lblInstruction)
        Me.ScrollableControl.Controls.Add(Me.LabelControl3)
        Me.ScrollableControl.Controls.Add(Me.devPanelStaff)
        Me.ScrollableControl.Controls.Add(Me.devPanelLeadership)
        Me.ScrollableControl.Controls.Add(Me.devPanelResults)
        Me.ScrollableControl.FireScrollEventOnMouseWheel = true
        '
        'devLinkStaff
        '
        Me.devLinkStaff.EditValue = "Take the staff survey"
        Me.devLinkStaff.Location = New System.Drawing.Point(115, 13)
        Me.devLinkStaff.Name = "devLinkStaff"
        Me.devLinkStaff.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.devLinkStaff.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.devLinkStaff.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.devLinkStaff.Properties.Appearance.Options.UseBackColor = true
        Me.devLinkStaff.Properties.Appearance.Options.UseFont = true
        Me.devLinkStaff.Properties.Appearance.Options.UseForeColor = true
        Me.devLinkStaff.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.devLinkStaff.Size = New System.Drawing.Size(251, 36)
        Me.devLinkStaff.TabIndex = 8
        Me.devLinkStaff.Tag = ""
        '
        'devLabelStaffDescription
        '
        Me.devLabelStaffDescription.Appearance.Font = New System.Drawing.Font("Segoe UI", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.devLabelStaffDescription.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.devLabelStaffDescription.Location = New System.Drawing.Point(118, 43)
        Me.devLabelStaffDescription.Name = "devLabelStaffDescription"
        Me.devLabelStaffDescription.Size = New System.Drawing.Size(480, 20)
        Me.devLabelStaffDescription.TabIndex = 7
        Me.devLabelStaffDescription.Text = "Each staff member should complete this survey."&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)
        '
        'devLinkLeadership
        '
        Me.devLinkLeadership.EditValue = "Take the leadership survey"
        Me.devLinkLeadership.Location = New System.Drawing.Point(115, 15)
        Me.devLinkLeadership.Name = "devLinkLeadership"
        Me.devLinkLeadership.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.devLinkLeadership.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.devLinkLeadership.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.devLinkLeadership.Properties.Appearance.Options.UseBackColor = true
        Me.devLinkLeadership.Properties.Appearance.Options.UseFont = true
        Me.devLinkLeadership.Properties.Appearance.Options.UseForeColor = true
        Me.devLinkLeadership.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.devLinkLeadership.Size = New System.Drawing.Size(353, 36)
        Me.devLinkLeadership.TabIndex = 11
        Me.devLinkLeadership.Tag = ""
        '
        'devLabelLeadership
        '
        Me.devLabelLeadership.Appearance.Font = New System.Drawing.Font("Segoe UI", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.devLabelLeadership.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.devLabelLeadership.Location = New System.Drawing.Point(117, 45)
        Me.devLabelLeadership.Name = "devLabelLeadership"
        Me.devLabelLeadership.Size = New System.Drawing.Size(480, 60)
        Me.devLabelLeadership.TabIndex = 10
        Me.devLabelLeadership.Text = "A leadership representative who is responsible for key practice activities like pu"& _ 
    "rchasing the EHR, setting up chart migrations, and planning the Go-Live should t"& _ 
    "ake this survey."
        '
        'devLinkResults
        '
        Me.devLinkResults.EditValue = "See your practice results"
        Me.devLinkResults.Location = New System.Drawing.Point(113, 14)
        Me.devLinkResults.Name = "devLinkResults"
        Me.devLinkResults.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.devLinkResults.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.devLinkResults.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.devLinkResults.Properties.Appearance.Options.UseBackColor = true
        Me.devLinkResults.Properties.Appearance.Options.UseFont = true
        Me.devLinkResults.Properties.Appearance.Options.UseForeColor = true
        Me.devLinkResults.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.LightGray
        Me.devLinkResults.Properties.AppearanceDisabled.Options.UseForeColor = true
        Me.devLinkResults.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.devLinkResults.Size = New System.Drawing.Size(282, 36)
        Me.devLinkResults.TabIndex = 14
        Me.devLinkResults.Tag = ""
        '
        'devLabelResultsDescription
        '
        Me.devLabelResultsDescription.Appearance.Font = New System.Drawing.Font("Segoe UI", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.devLabelResultsDescription.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.devLabelResultsDescription.Location = New System.Drawing.Point(115, 47)
        Me.devLabelResultsDescription.Name = "devLabelResultsDescription"
        Me.devLabelResultsDescription.Size = New System.Drawing.Size(480, 20)
        Me.devLabelResultsDescription.TabIndex = 13
        Me.devLabelResultsDescription.Text = "Aggregate the survey responses and produce practice readiness scores."
        '
        'devPanelResults
        '
        Me.devPanelResults.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.devPanelResults.Appearance.Options.UseBackColor = true
        Me.devPanelResults.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.devPanelResults.Controls.Add(Me.devLinkResults)
        Me.devPanelResults.Controls.Add(Me.devPictureResults)
        Me.devPanelResults.Controls.Add(Me.devLabelResultsDescription)
        Me.devPanelResults.Location = New System.Drawing.Point(70, 377)
        Me.devPanelResults.Name = "devPanelResults"
        Me.devPanelResults.Size = New System.Drawing.Size(636, 114)
        Me.devPanelResults.TabIndex = 15
        '
        'devPictureResults
        '
        Me.devPictureResults.EditValue = My.Resources.Resources.combo_64
        Me.devPictureResults.Location = New System.Drawing.Point(17, 16)
        Me.devPictureResults.Name = "devPictureResults"
        Me.devPictureResults.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.devPictureResults.Properties.Appearance.Options.UseBackColor = true
        Me.devPictureResults.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.devPictureResults.Size = New System.Drawing.Size(90, 83)
        Me.devPictureResults.TabIndex = 12
        '
        'devPanelLeadership
        '
        Me.devPanelLeadership.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.devPanelLeadership.Controls.Add(Me.devLabelLeadership)
        Me.devPanelLeadership.Controls.Add(Me.devLinkLeadership)
        Me.devPanelLeadership.Controls.Add(Me.devPictureLeadership)
        Me.devPanelLeadership.Location = New System.Drawing.Point(70, 257)
        Me.devPanelLeadership.Name = "devPanelLeadership"
        Me.devPanelLeadership.Size = New System.Drawing.Size(636, 114)
        Me.devPanelLeadership.TabIndex = 16
        '
        'devPictureLeadership
        '
        Me.devPictureLeadership.EditValue = My.Resources.Resources.guest_64
        Me.devPictureLeadership.Location = New System.Drawing.Point(14, 17)
        Me.devPictureLeadership.Name = "devPictureLeadership"
        Me.devPictureLeadership.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.devPictureLeadership.Properties.Appearance.Options.UseBackColor = true
        Me.devPictureLeadership.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.devPictureLeadership.Size = New System.Drawing.Size(90, 83)
        Me.devPictureLeadership.TabIndex = 9
        '
        'devPanelStaff
        '
        Me.devPanelStaff.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.devPanelStaff.Controls.Add(Me.devLabelStaffDescription)
        Me.devPanelStaff.Controls.Add(Me.devLinkStaff)
        Me.devPanelStaff.Controls.Add(Me.devPictureStaff)
        Me.devPanelStaff.Location = New System.Drawing.Point(70, 137)
        Me.devPanelStaff.Name = "devPanelStaff"
        Me.devPanelStaff.Size = New System.Drawing.Size(636, 114)
        Me.devPanelStaff.TabIndex = 16
        '
        'devPictureStaff
        '
        Me.devPictureStaff.EditValue = My.Resources.Resources.conference_64
        Me.devPictureStaff.Location = New System.Drawing.Point(16, 15)
        Me.devPictureStaff.Name = "devPictureStaff"
        Me.devPictureStaff.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.devPictureStaff.Properties.Appearance.Options.UseBackColor = true
        Me.devPictureStaff.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.devPictureStaff.Size = New System.Drawing.Size(90, 83)
        Me.devPictureStaff.TabIndex = 6
        '
        'lblInstruction
        '
        Me.lblInstruction.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left)  _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.lblInstruction.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lblInstruction.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblInstruction.Location = New System.Drawing.Point(16, 46)
        Me.lblInstruction.Name = "lblInstruction"
        Me.lblInstruction.Size = New System.Drawing.Size(745, 20)
        Me.lblInstruction.TabIndex = 90
        Me.lblInstruction.Tag = "AUTO_STEPINSTRUCTION"
        Me.lblInstruction.Text = "Select a option below to begin."
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Segoe UI", 13.8!)
        Me.LabelControl3.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(114,Byte),Integer), CType(CType(198,Byte),Integer))
        Me.LabelControl3.Location = New System.Drawing.Point(16, 16)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(119, 31)
        Me.LabelControl3.TabIndex = 89
        Me.LabelControl3.Tag = "AUTO_PAGETITLE"
        Me.LabelControl3.Text = "Instructions"
        '
        'PracticeReadinessStepSelectSurvey
        '
        Me.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Appearance.Options.UseBackColor = true
        Me.Name = "PracticeReadinessStepSelectSurvey"
        Me.ScrollableControl.ResumeLayout(false)
        Me.ScrollableControl.PerformLayout
        CType(Me.devLinkStaff.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.devLinkLeadership.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.devLinkResults.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.devPanelResults,System.ComponentModel.ISupportInitialize).EndInit
        Me.devPanelResults.ResumeLayout(false)
        CType(Me.devPictureResults.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.devPanelLeadership,System.ComponentModel.ISupportInitialize).EndInit
        Me.devPanelLeadership.ResumeLayout(false)
        CType(Me.devPictureLeadership.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.devPanelStaff,System.ComponentModel.ISupportInitialize).EndInit
        Me.devPanelStaff.ResumeLayout(false)
        CType(Me.devPictureStaff.Properties,System.ComponentModel.ISupportInitialize).EndInit
        Me.ResumeLayout(false)

End Sub
    Friend WithEvents devLabelStaffDescription As DevExpress.XtraEditors.LabelControl
    Friend WithEvents devLabelLeadership As DevExpress.XtraEditors.LabelControl
    Friend WithEvents devLinkResults As DevExpress.XtraEditors.HyperLinkEdit
    Friend WithEvents devLabelResultsDescription As DevExpress.XtraEditors.LabelControl
    Friend WithEvents devPictureResults As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents devLinkLeadership As DevExpress.XtraEditors.HyperLinkEdit
    Friend WithEvents devPictureLeadership As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents devLinkStaff As DevExpress.XtraEditors.HyperLinkEdit
    Friend WithEvents devPictureStaff As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents devPanelResults As DevExpress.XtraEditors.PanelControl
    Friend WithEvents devPanelLeadership As DevExpress.XtraEditors.PanelControl
    Friend WithEvents devPanelStaff As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblInstruction As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl

End Class
