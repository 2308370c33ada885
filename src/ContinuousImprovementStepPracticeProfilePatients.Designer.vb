<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ContinuousImprovementStepPracticeProfilePatients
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
        Me.lblPatientTotal = New DevExpress.XtraEditors.LabelControl()
        Me.SpinEditBirthTo9 = New DevExpress.XtraEditors.SpinEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.lblInstruction = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.SpinEdit10To19 = New DevExpress.XtraEditors.SpinEdit()
        Me.SpinEdit20to29 = New DevExpress.XtraEditors.SpinEdit()
        Me.SpinEdit30To39 = New DevExpress.XtraEditors.SpinEdit()
        Me.SpinEdit40To49 = New DevExpress.XtraEditors.SpinEdit()
        Me.SpinEdit50To64 = New DevExpress.XtraEditors.SpinEdit()
        Me.SpinEdit65AndOlder = New DevExpress.XtraEditors.SpinEdit()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit2 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit1 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit3 = New DevExpress.XtraEditors.TextEdit()
        Me.ScrollableControl.SuspendLayout
        CType(Me.SpinEditBirthTo9.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.SpinEdit10To19.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.SpinEdit20to29.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.SpinEdit30To39.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.SpinEdit40To49.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.SpinEdit50To64.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.SpinEdit65AndOlder.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.TextEdit2.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.TextEdit1.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.TextEdit3.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        Me.SuspendLayout
        '
        'ScrollableControl
        '
        Me.ScrollableControl.Appearance.BackColor = System.Drawing.Color.DarkGray
        Me.ScrollableControl.Appearance.Options.UseBackColor = true
        Me.ScrollableControl.Controls.Add(Me.TextEdit3)
        Me.ScrollableControl.Controls.Add(Me.TextEdit1)
        Me.ScrollableControl.Controls.Add(Me.TextEdit2)
        Me.ScrollableControl.Controls.Add(Me.LabelControl9)
        Me.ScrollableControl.Controls.Add(Me.SpinEdit65AndOlder)
        Me.ScrollableControl.Controls.Add(Me.SpinEdit50To64)
        Me.ScrollableControl.Controls.Add(Me.SpinEdit40To49)
        Me.ScrollableControl.Controls.Add(Me.SpinEdit30To39)
        Me.ScrollableControl.Controls.Add(Me.SpinEdit20to29)
        Me.ScrollableControl.Controls.Add(Me.SpinEdit10To19)
        Me.ScrollableControl.Controls.Add(Me.LabelControl8)
        Me.ScrollableControl.Controls.Add(Me.LabelControl7)
        Me.ScrollableControl.Controls.Add(Me.LabelControl6)
        Me.ScrollableControl.Controls.Add(Me.LabelControl5)
        Me.ScrollableControl.Controls.Add(Me.LabelControl3)
        Me.ScrollableControl.Controls.Add(Me.LabelControl1)
        Me.ScrollableControl.Controls.Add(Me.lblPatientTotal)
        Me.ScrollableControl.Controls.Add(Me.SpinEditBirthTo9)
        Me.ScrollableControl.Controls.Add(Me.LabelControl4)
        Me.ScrollableControl.Controls.Add(Me.LabelControl2)
        Me.ScrollableControl.Controls.Add(Me.lblInstruction)
        Me.ScrollableControl.FireScrollEventOnMouseWheel = true
        '
        'lblPatientTotal
        '
        Me.lblPatientTotal.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.lblPatientTotal.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblPatientTotal.Location = New System.Drawing.Point(363, 321)
        Me.lblPatientTotal.MinimumSize = New System.Drawing.Size(85, 22)
        Me.lblPatientTotal.Name = "lblPatientTotal"
        Me.lblPatientTotal.Size = New System.Drawing.Size(85, 22)
        Me.lblPatientTotal.TabIndex = 15
        Me.lblPatientTotal.Text = "0"
        '
        'SpinEditBirthTo9
        '
        Me.SpinEditBirthTo9.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.SpinEditBirthTo9.Location = New System.Drawing.Point(363, 84)
        Me.SpinEditBirthTo9.Name = "SpinEditBirthTo9"
        Me.SpinEditBirthTo9.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.SpinEditBirthTo9.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.SpinEditBirthTo9.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.SpinEditBirthTo9.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Default
        Me.SpinEditBirthTo9.Properties.IsFloatValue = false
        Me.SpinEditBirthTo9.Properties.Mask.AutoComplete = DevExpress.XtraEditors.Mask.AutoCompleteType.None
        Me.SpinEditBirthTo9.Properties.Mask.EditMask = "n0"
        Me.SpinEditBirthTo9.Properties.MaxLength = 6
        Me.SpinEditBirthTo9.Properties.MaxValue = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.SpinEditBirthTo9.Size = New System.Drawing.Size(100, 22)
        Me.SpinEditBirthTo9.TabIndex = 1
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl4.LineVisible = true
        Me.LabelControl4.Location = New System.Drawing.Point(325, 294)
        Me.LabelControl4.MinimumSize = New System.Drawing.Size(150, 0)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(150, 21)
        Me.LabelControl4.TabIndex = 14
        Me.LabelControl4.Text = "Total"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl2.Location = New System.Drawing.Point(293, 83)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(64, 21)
        Me.LabelControl2.TabIndex = 0
        Me.LabelControl2.Text = "Birth to 9"
        '
        'lblInstruction
        '
        Me.lblInstruction.AllowHtmlString = true
        Me.lblInstruction.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.lblInstruction.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lblInstruction.Appearance.ForeColor = System.Drawing.Color.Black
        Me.lblInstruction.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblInstruction.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblInstruction.Location = New System.Drawing.Point(3, 15)
        Me.lblInstruction.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblInstruction.MinimumSize = New System.Drawing.Size(700, 45)
        Me.lblInstruction.Name = "lblInstruction"
        Me.lblInstruction.Size = New System.Drawing.Size(762, 45)
        Me.lblInstruction.TabIndex = 22
        Me.lblInstruction.Text = "<Step instruction text read from db>"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl1.Location = New System.Drawing.Point(299, 111)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(58, 21)
        Me.LabelControl1.TabIndex = 2
        Me.LabelControl1.Text = "10 to 19"
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl3.Location = New System.Drawing.Point(299, 139)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(58, 21)
        Me.LabelControl3.TabIndex = 4
        Me.LabelControl3.Text = "20 to 29"
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl5.Location = New System.Drawing.Point(299, 167)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(58, 21)
        Me.LabelControl5.TabIndex = 6
        Me.LabelControl5.Text = "30 to 39"
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl6.Location = New System.Drawing.Point(299, 195)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(58, 21)
        Me.LabelControl6.TabIndex = 8
        Me.LabelControl6.Text = "40 to 49"
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl7.Location = New System.Drawing.Point(300, 223)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(58, 21)
        Me.LabelControl7.TabIndex = 10
        Me.LabelControl7.Text = "50 to 64"
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl8.Location = New System.Drawing.Point(270, 251)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(88, 21)
        Me.LabelControl8.TabIndex = 12
        Me.LabelControl8.Text = "65 and older"
        '
        'SpinEdit10To19
        '
        Me.SpinEdit10To19.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.SpinEdit10To19.Location = New System.Drawing.Point(363, 112)
        Me.SpinEdit10To19.Name = "SpinEdit10To19"
        Me.SpinEdit10To19.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.SpinEdit10To19.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.SpinEdit10To19.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.SpinEdit10To19.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Default
        Me.SpinEdit10To19.Properties.IsFloatValue = false
        Me.SpinEdit10To19.Properties.Mask.AutoComplete = DevExpress.XtraEditors.Mask.AutoCompleteType.None
        Me.SpinEdit10To19.Properties.Mask.EditMask = "n0"
        Me.SpinEdit10To19.Properties.MaxLength = 6
        Me.SpinEdit10To19.Properties.MaxValue = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.SpinEdit10To19.Size = New System.Drawing.Size(100, 22)
        Me.SpinEdit10To19.TabIndex = 3
        '
        'SpinEdit20to29
        '
        Me.SpinEdit20to29.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.SpinEdit20to29.Location = New System.Drawing.Point(363, 140)
        Me.SpinEdit20to29.Name = "SpinEdit20to29"
        Me.SpinEdit20to29.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.SpinEdit20to29.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.SpinEdit20to29.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.SpinEdit20to29.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Default
        Me.SpinEdit20to29.Properties.IsFloatValue = false
        Me.SpinEdit20to29.Properties.Mask.AutoComplete = DevExpress.XtraEditors.Mask.AutoCompleteType.None
        Me.SpinEdit20to29.Properties.Mask.EditMask = "n0"
        Me.SpinEdit20to29.Properties.MaxLength = 6
        Me.SpinEdit20to29.Properties.MaxValue = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.SpinEdit20to29.Size = New System.Drawing.Size(100, 22)
        Me.SpinEdit20to29.TabIndex = 5
        '
        'SpinEdit30To39
        '
        Me.SpinEdit30To39.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.SpinEdit30To39.Location = New System.Drawing.Point(363, 168)
        Me.SpinEdit30To39.Name = "SpinEdit30To39"
        Me.SpinEdit30To39.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.SpinEdit30To39.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.SpinEdit30To39.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.SpinEdit30To39.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Default
        Me.SpinEdit30To39.Properties.IsFloatValue = false
        Me.SpinEdit30To39.Properties.Mask.AutoComplete = DevExpress.XtraEditors.Mask.AutoCompleteType.None
        Me.SpinEdit30To39.Properties.Mask.EditMask = "n0"
        Me.SpinEdit30To39.Properties.MaxLength = 6
        Me.SpinEdit30To39.Properties.MaxValue = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.SpinEdit30To39.Size = New System.Drawing.Size(100, 22)
        Me.SpinEdit30To39.TabIndex = 7
        '
        'SpinEdit40To49
        '
        Me.SpinEdit40To49.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.SpinEdit40To49.Location = New System.Drawing.Point(363, 196)
        Me.SpinEdit40To49.Name = "SpinEdit40To49"
        Me.SpinEdit40To49.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.SpinEdit40To49.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.SpinEdit40To49.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.SpinEdit40To49.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Default
        Me.SpinEdit40To49.Properties.IsFloatValue = false
        Me.SpinEdit40To49.Properties.Mask.AutoComplete = DevExpress.XtraEditors.Mask.AutoCompleteType.None
        Me.SpinEdit40To49.Properties.Mask.EditMask = "n0"
        Me.SpinEdit40To49.Properties.MaxLength = 6
        Me.SpinEdit40To49.Properties.MaxValue = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.SpinEdit40To49.Size = New System.Drawing.Size(100, 22)
        Me.SpinEdit40To49.TabIndex = 9
        '
        'SpinEdit50To64
        '
        Me.SpinEdit50To64.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.SpinEdit50To64.Location = New System.Drawing.Point(363, 224)
        Me.SpinEdit50To64.Name = "SpinEdit50To64"
        Me.SpinEdit50To64.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.SpinEdit50To64.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.SpinEdit50To64.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.SpinEdit50To64.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Default
        Me.SpinEdit50To64.Properties.IsFloatValue = false
        Me.SpinEdit50To64.Properties.Mask.AutoComplete = DevExpress.XtraEditors.Mask.AutoCompleteType.None
        Me.SpinEdit50To64.Properties.Mask.EditMask = "n0"
        Me.SpinEdit50To64.Properties.MaxLength = 6
        Me.SpinEdit50To64.Properties.MaxValue = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.SpinEdit50To64.Size = New System.Drawing.Size(100, 22)
        Me.SpinEdit50To64.TabIndex = 11
        '
        'SpinEdit65AndOlder
        '
        Me.SpinEdit65AndOlder.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.SpinEdit65AndOlder.Location = New System.Drawing.Point(363, 252)
        Me.SpinEdit65AndOlder.Name = "SpinEdit65AndOlder"
        Me.SpinEdit65AndOlder.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.SpinEdit65AndOlder.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.SpinEdit65AndOlder.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.SpinEdit65AndOlder.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Default
        Me.SpinEdit65AndOlder.Properties.IsFloatValue = false
        Me.SpinEdit65AndOlder.Properties.Mask.AutoComplete = DevExpress.XtraEditors.Mask.AutoCompleteType.None
        Me.SpinEdit65AndOlder.Properties.Mask.EditMask = "n0"
        Me.SpinEdit65AndOlder.Properties.MaxLength = 6
        Me.SpinEdit65AndOlder.Properties.MaxValue = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.SpinEdit65AndOlder.Size = New System.Drawing.Size(100, 22)
        Me.SpinEdit65AndOlder.TabIndex = 13
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.Font = New System.Drawing.Font("Segoe UI", 8!)
        Me.LabelControl9.Location = New System.Drawing.Point(43, 371)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(548, 17)
        Me.LabelControl9.TabIndex = 28
        Me.LabelControl9.Text = "List the 3 most frequently occurring diseases/conditions seen by your practice in" & _
    " the past year"
        '
        'TextEdit2
        '
        Me.TextEdit2.Location = New System.Drawing.Point(75, 409)
        Me.TextEdit2.Name = "TextEdit2"
        Me.TextEdit2.Size = New System.Drawing.Size(345, 22)
        Me.TextEdit2.TabIndex = 31
        '
        'TextEdit1
        '
        Me.TextEdit1.Location = New System.Drawing.Point(75, 465)
        Me.TextEdit1.Name = "TextEdit1"
        Me.TextEdit1.Size = New System.Drawing.Size(345, 22)
        Me.TextEdit1.TabIndex = 32
        '
        'TextEdit3
        '
        Me.TextEdit3.Location = New System.Drawing.Point(75, 437)
        Me.TextEdit3.Name = "TextEdit3"
        Me.TextEdit3.Size = New System.Drawing.Size(345, 22)
        Me.TextEdit3.TabIndex = 33
        '
        'ContinuousImprovementStepPracticeProfilePatients
        '
        Me.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Appearance.Options.UseBackColor = true
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7!, 16!)
        Me.Name = "ContinuousImprovementStepPracticeProfilePatients"
        Me.ScrollableControl.ResumeLayout(false)
        Me.ScrollableControl.PerformLayout
        CType(Me.SpinEditBirthTo9.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.SpinEdit10To19.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.SpinEdit20to29.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.SpinEdit30To39.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.SpinEdit40To49.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.SpinEdit50To64.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.SpinEdit65AndOlder.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextEdit2.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextEdit1.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextEdit3.Properties,System.ComponentModel.ISupportInitialize).EndInit
        Me.ResumeLayout(false)

End Sub
    Friend WithEvents lblPatientTotal As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SpinEditBirthTo9 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblInstruction As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SpinEdit65AndOlder As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents SpinEdit50To64 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents SpinEdit40To49 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents SpinEdit30To39 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents SpinEdit20to29 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents SpinEdit10To19 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEdit3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEdit1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEdit2 As DevExpress.XtraEditors.TextEdit

End Class
