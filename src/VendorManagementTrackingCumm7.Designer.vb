<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class VendorManagementTrackingCumm7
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
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl
        Me.devMemoStrength = New DevExpress.XtraEditors.MemoEdit
        Me.devMemoWeakness = New DevExpress.XtraEditors.MemoEdit
        Me.devMemoGoal = New DevExpress.XtraEditors.MemoEdit
        Me.devMemoNextStep = New DevExpress.XtraEditors.MemoEdit
        Me.ScrollableControl.SuspendLayout()
        CType(Me.devMemoStrength.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devMemoWeakness.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devMemoGoal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devMemoNextStep.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ScrollableControl
        '
        Me.ScrollableControl.Appearance.BackColor = System.Drawing.Color.DarkGray
        Me.ScrollableControl.Appearance.Options.UseBackColor = True
        Me.ScrollableControl.Controls.Add(Me.devMemoNextStep)
        Me.ScrollableControl.Controls.Add(Me.devMemoGoal)
        Me.ScrollableControl.Controls.Add(Me.devMemoWeakness)
        Me.ScrollableControl.Controls.Add(Me.devMemoStrength)
        Me.ScrollableControl.Controls.Add(Me.LabelControl5)
        Me.ScrollableControl.Controls.Add(Me.LabelControl4)
        Me.ScrollableControl.Controls.Add(Me.LabelControl3)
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
        Me.LabelControl1.Size = New System.Drawing.Size(257, 25)
        Me.LabelControl1.TabIndex = 1
        Me.LabelControl1.Text = "Post-Live Evaluation Assessment"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Segoe UI", 13.8!)
        Me.LabelControl2.Appearance.ForeColor = System.Drawing.Color.LightSlateGray
        Me.LabelControl2.Location = New System.Drawing.Point(25, 63)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(80, 25)
        Me.LabelControl2.TabIndex = 2
        Me.LabelControl2.Text = "Strengths:"
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Segoe UI", 13.8!)
        Me.LabelControl3.Appearance.ForeColor = System.Drawing.Color.LightSlateGray
        Me.LabelControl3.Location = New System.Drawing.Point(25, 151)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(165, 25)
        Me.LabelControl3.TabIndex = 3
        Me.LabelControl3.Text = "Weaknesses/Barriers:"
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Segoe UI", 13.8!)
        Me.LabelControl4.Appearance.ForeColor = System.Drawing.Color.LightSlateGray
        Me.LabelControl4.Location = New System.Drawing.Point(25, 247)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(48, 25)
        Me.LabelControl4.TabIndex = 4
        Me.LabelControl4.Text = "Goals:"
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Segoe UI", 13.8!)
        Me.LabelControl5.Appearance.ForeColor = System.Drawing.Color.LightSlateGray
        Me.LabelControl5.Location = New System.Drawing.Point(25, 337)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(89, 25)
        Me.LabelControl5.TabIndex = 5
        Me.LabelControl5.Text = "Next Steps:"
        '
        'devMemoStrength
        '
        Me.devMemoStrength.Location = New System.Drawing.Point(25, 94)
        Me.devMemoStrength.Name = "devMemoStrength"
        Me.devMemoStrength.Size = New System.Drawing.Size(573, 51)
        Me.devMemoStrength.TabIndex = 6
        '
        'devMemoWeakness
        '
        Me.devMemoWeakness.Location = New System.Drawing.Point(25, 182)
        Me.devMemoWeakness.Name = "devMemoWeakness"
        Me.devMemoWeakness.Size = New System.Drawing.Size(573, 59)
        Me.devMemoWeakness.TabIndex = 7
        '
        'devMemoGoal
        '
        Me.devMemoGoal.Location = New System.Drawing.Point(25, 279)
        Me.devMemoGoal.Name = "devMemoGoal"
        Me.devMemoGoal.Size = New System.Drawing.Size(573, 52)
        Me.devMemoGoal.TabIndex = 8
        '
        'devMemoNextStep
        '
        Me.devMemoNextStep.Location = New System.Drawing.Point(25, 368)
        Me.devMemoNextStep.Name = "devMemoNextStep"
        Me.devMemoNextStep.Size = New System.Drawing.Size(573, 55)
        Me.devMemoNextStep.TabIndex = 9
        '
        'VendorManagementTrackingCumm7
        '
        Me.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.Name = "VendorManagementTrackingCumm7"
        Me.ScrollableControl.ResumeLayout(False)
        Me.ScrollableControl.PerformLayout()
        CType(Me.devMemoStrength.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devMemoWeakness.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devMemoGoal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devMemoNextStep.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents devMemoNextStep As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents devMemoGoal As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents devMemoWeakness As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents devMemoStrength As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
End Class
