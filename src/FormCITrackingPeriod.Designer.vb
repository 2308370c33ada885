<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormCITrackingPeriod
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
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.devButtonSave = New DevExpress.XtraEditors.SimpleButton()
        Me.devButtonCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.RadioGroupTrackingPeriod = New DevExpress.XtraEditors.RadioGroup()
        Me.lblPracticeName = New DevExpress.XtraEditors.LabelControl()
        CType(Me.RadioGroupTrackingPeriod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2013"
        '
        'devButtonSave
        '
        Me.devButtonSave.Location = New System.Drawing.Point(145, 220)
        Me.devButtonSave.Name = "devButtonSave"
        Me.devButtonSave.Size = New System.Drawing.Size(117, 33)
        Me.devButtonSave.TabIndex = 4
        Me.devButtonSave.Text = "Save"
        '
        'devButtonCancel
        '
        Me.devButtonCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.devButtonCancel.Location = New System.Drawing.Point(268, 220)
        Me.devButtonCancel.Name = "devButtonCancel"
        Me.devButtonCancel.Size = New System.Drawing.Size(117, 33)
        Me.devButtonCancel.TabIndex = 5
        Me.devButtonCancel.Text = "Cancel"
        '
        'RadioGroupTrackingPeriod
        '
        Me.RadioGroupTrackingPeriod.Location = New System.Drawing.Point(102, 74)
        Me.RadioGroupTrackingPeriod.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.RadioGroupTrackingPeriod.Name = "RadioGroupTrackingPeriod"
        Me.RadioGroupTrackingPeriod.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.RadioGroupTrackingPeriod.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.RadioGroupTrackingPeriod.Properties.Appearance.Options.UseBackColor = True
        Me.RadioGroupTrackingPeriod.Properties.Appearance.Options.UseFont = True
        Me.RadioGroupTrackingPeriod.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.RadioGroupTrackingPeriod.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Monthly"), New DevExpress.XtraEditors.Controls.RadioGroupItem(2, "Quarterly"), New DevExpress.XtraEditors.Controls.RadioGroupItem(3, "Annually")})
        Me.RadioGroupTrackingPeriod.Size = New System.Drawing.Size(99, 85)
        Me.RadioGroupTrackingPeriod.TabIndex = 11
        '
        'lblPracticeName
        '
        Me.lblPracticeName.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.lblPracticeName.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblPracticeName.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.lblPracticeName.Location = New System.Drawing.Point(51, 36)
        Me.lblPracticeName.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.lblPracticeName.Name = "lblPracticeName"
        Me.lblPracticeName.Size = New System.Drawing.Size(428, 21)
        Me.lblPracticeName.TabIndex = 10
        Me.lblPracticeName.Text = "What time period would you like to use to track performance?"
        '
        'FormCITrackingPeriod
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.devButtonCancel
        Me.ClientSize = New System.Drawing.Size(531, 292)
        Me.Controls.Add(Me.RadioGroupTrackingPeriod)
        Me.Controls.Add(Me.lblPracticeName)
        Me.Controls.Add(Me.devButtonCancel)
        Me.Controls.Add(Me.devButtonSave)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormCIProviderDataEntry"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Tracking Period"
        CType(Me.RadioGroupTrackingPeriod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents devButtonSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents devButtonCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents RadioGroupTrackingPeriod As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents lblPracticeName As DevExpress.XtraEditors.LabelControl

End Class
