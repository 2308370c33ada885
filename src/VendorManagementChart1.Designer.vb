<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class VendorManagementChart1
  Inherits ToolStepControl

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
    Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
    Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
    Me.ScrollableControl.SuspendLayout()
    Me.SuspendLayout()
    '
    'ScrollableControl
    '
    Me.ScrollableControl.Appearance.BackColor = System.Drawing.Color.DarkGray
    Me.ScrollableControl.Appearance.Options.UseBackColor = True
    Me.ScrollableControl.Controls.Add(Me.LabelControl2)
    Me.ScrollableControl.Controls.Add(Me.LabelControl1)
    Me.ScrollableControl.FireScrollEventOnMouseWheel = True
    '
    'LabelControl1
    '
    Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Segoe UI", 13.8!)
    Me.LabelControl1.Appearance.ForeColor = System.Drawing.Color.LightSlateGray
    Me.LabelControl1.Location = New System.Drawing.Point(3, 19)
    Me.LabelControl1.Name = "LabelControl1"
    Me.LabelControl1.Size = New System.Drawing.Size(96, 25)
    Me.LabelControl1.TabIndex = 1
    Me.LabelControl1.Text = "Instructions:"
    '
    'LabelControl2
    '
    Me.LabelControl2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Bold)
    Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
    Me.LabelControl2.Location = New System.Drawing.Point(16, 76)
    Me.LabelControl2.Name = "LabelControl2"
    Me.LabelControl2.Size = New System.Drawing.Size(555, 17)
    Me.LabelControl2.TabIndex = 3
    Me.LabelControl2.Text = "You may skip the Scanning and Preload Worksheet and go to the next step."
    '
    'Appearance
    '
    Me.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
    Me.Appearance.Options.UseBackColor = True
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.Name = "VendorManagementChart1"
    Me.ScrollableControl.ResumeLayout(False)
    Me.ScrollableControl.PerformLayout()
    Me.ResumeLayout(False)

  End Sub
  Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
  Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl

End Class
