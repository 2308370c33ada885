<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TutorialStepGettingStarted
    Inherits RendaVia.ToolStepControl

    'Component overrides dispose to clean up the component list.
    'It is also used by the component designer.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the component designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the component designer
    'It can be modified using the component designer.  Do not modify it
    'using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.devLabelPageTitle = New DevExpress.XtraEditors.LabelControl()
        Me.RadioGroupEHR = New DevExpress.XtraEditors.RadioGroup()
        Me.lblPracticeName = New DevExpress.XtraEditors.LabelControl()
        Me.ScrollableControl.SuspendLayout()
        CType(Me.RadioGroupEHR.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ScrollableControl
        '
        Me.ScrollableControl.Appearance.BackColor = System.Drawing.Color.DarkGray
        Me.ScrollableControl.Appearance.Options.UseBackColor = True
        Me.ScrollableControl.Controls.Add(Me.devLabelPageTitle)
        Me.ScrollableControl.Controls.Add(Me.RadioGroupEHR)
        Me.ScrollableControl.Controls.Add(Me.lblPracticeName)
        Me.ScrollableControl.FireScrollEventOnMouseWheel = True
        '
        'devLabelPageTitle
        '
        Me.devLabelPageTitle.Appearance.Font = New System.Drawing.Font("Segoe UI", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.devLabelPageTitle.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(114, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.devLabelPageTitle.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.devLabelPageTitle.LineLocation = DevExpress.XtraEditors.LineLocation.Bottom
        Me.devLabelPageTitle.Location = New System.Drawing.Point(19, 37)
        Me.devLabelPageTitle.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devLabelPageTitle.Name = "devLabelPageTitle"
        Me.devLabelPageTitle.Size = New System.Drawing.Size(360, 31)
        Me.devLabelPageTitle.TabIndex = 4
        Me.devLabelPageTitle.Tag = ""
        Me.devLabelPageTitle.Text = "Practice Transformation Starts Here"
        '
        'RadioGroupEHR
        '
        Me.RadioGroupEHR.Location = New System.Drawing.Point(38, 148)
        Me.RadioGroupEHR.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.RadioGroupEHR.Name = "RadioGroupEHR"
        Me.RadioGroupEHR.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.RadioGroupEHR.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.RadioGroupEHR.Properties.Appearance.Options.UseBackColor = True
        Me.RadioGroupEHR.Properties.Appearance.Options.UseFont = True
        Me.RadioGroupEHR.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.RadioGroupEHR.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Have not selected an EHR yet"), New DevExpress.XtraEditors.Controls.RadioGroupItem(2, "Need to select/purchase another EHR"), New DevExpress.XtraEditors.Controls.RadioGroupItem(3, "Have already implemented an effective EHR and need to evaluate its performanc" & _
                        "e ")})
        Me.RadioGroupEHR.Size = New System.Drawing.Size(624, 85)
        Me.RadioGroupEHR.TabIndex = 7
        '
        'lblPracticeName
        '
        Me.lblPracticeName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblPracticeName.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.lblPracticeName.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblPracticeName.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblPracticeName.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.lblPracticeName.Location = New System.Drawing.Point(19, 92)
        Me.lblPracticeName.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.lblPracticeName.Name = "lblPracticeName"
        Me.lblPracticeName.Size = New System.Drawing.Size(747, 42)
        Me.lblPracticeName.TabIndex = 6
        Me.lblPracticeName.Text = "To begin, please indicate where your practice is at in its EHR implementation by c" & _
            "licking on one of the choices below."
        '
        'TutorialStepGettingStarted
        '
        Me.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Appearance.Options.UseBackColor = True
        Me.Name = "TutorialStepGettingStarted"
        Me.ScrollableControl.ResumeLayout(False)
        Me.ScrollableControl.PerformLayout()
        CType(Me.RadioGroupEHR.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents devLabelPageTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RadioGroupEHR As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents lblPracticeName As DevExpress.XtraEditors.LabelControl

End Class
