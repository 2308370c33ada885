<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CommonStepPatients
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
        Me.lblPatientTotal = New DevExpress.XtraEditors.LabelControl()
        Me.SpinEditBirthTo9 = New DevExpress.XtraEditors.SpinEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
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
        Me.SpinEdit50To59 = New DevExpress.XtraEditors.SpinEdit()
        Me.SpinEdit65AndOlder = New DevExpress.XtraEditors.SpinEdit()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.devLookupDisease1 = New DevExpress.XtraEditors.LookUpEdit()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.LblPatientmix = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl()
        Me.txtSpecialityOther = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.TxtSpecifyOther1 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.devLookupDisease2 = New DevExpress.XtraEditors.LookUpEdit()
        Me.LabelControl20 = New DevExpress.XtraEditors.LabelControl()
        Me.TxtSpecifyOther2 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl21 = New DevExpress.XtraEditors.LabelControl()
        Me.devLookupDisease3 = New DevExpress.XtraEditors.LookUpEdit()
        Me.SpinEdit60To64 = New DevExpress.XtraEditors.SpinEdit()
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl()
        Me.devSpinEditPVisits = New DevExpress.XtraEditors.SpinEdit()
        Me.LblPatientVisits = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.devLookUpEditYear = New DevExpress.XtraEditors.LookUpEdit()
        Me.LblProvider = New DevExpress.XtraEditors.LabelControl()
        Me.devLabelPageTitle = New DevExpress.XtraEditors.LabelControl()
        Me.lblInstruction = New DevExpress.XtraEditors.LabelControl()
        Me.lblHelpLink = New DevExpress.XtraEditors.LabelControl()
        Me.ScrollableControl.SuspendLayout()
        CType(Me.SpinEditBirthTo9.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpinEdit10To19.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpinEdit20to29.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpinEdit30To39.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpinEdit40To49.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpinEdit50To59.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpinEdit65AndOlder.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devLookupDisease1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSpecialityOther.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtSpecifyOther1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devLookupDisease2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtSpecifyOther2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devLookupDisease3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpinEdit60To64.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devSpinEditPVisits.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.devLookUpEditYear.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ScrollableControl
        '
        Me.ScrollableControl.Appearance.BackColor = System.Drawing.Color.DarkGray
        Me.ScrollableControl.Appearance.Options.UseBackColor = True
        Me.ScrollableControl.Controls.Add(Me.lblHelpLink)
        Me.ScrollableControl.Controls.Add(Me.devLabelPageTitle)
        Me.ScrollableControl.Controls.Add(Me.lblInstruction)
        Me.ScrollableControl.Controls.Add(Me.devLookUpEditYear)
        Me.ScrollableControl.Controls.Add(Me.LblProvider)
        Me.ScrollableControl.Controls.Add(Me.PanelControl1)
        Me.ScrollableControl.Controls.Add(Me.devSpinEditPVisits)
        Me.ScrollableControl.Controls.Add(Me.LblPatientVisits)
        Me.ScrollableControl.Controls.Add(Me.SpinEdit60To64)
        Me.ScrollableControl.Controls.Add(Me.LabelControl18)
        Me.ScrollableControl.Controls.Add(Me.LblPatientmix)
        Me.ScrollableControl.Controls.Add(Me.LabelControl15)
        Me.ScrollableControl.Controls.Add(Me.SpinEdit65AndOlder)
        Me.ScrollableControl.Controls.Add(Me.SpinEdit50To59)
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
        Me.ScrollableControl.FireScrollEventOnMouseWheel = True
        Me.ScrollableControl.Margin = New System.Windows.Forms.Padding(3)
        Me.ScrollableControl.Size = New System.Drawing.Size(782, 791)
        '
        'lblPatientTotal
        '
        Me.lblPatientTotal.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.lblPatientTotal.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblPatientTotal.Location = New System.Drawing.Point(340, 429)
        Me.lblPatientTotal.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.lblPatientTotal.MinimumSize = New System.Drawing.Size(73, 18)
        Me.lblPatientTotal.Name = "lblPatientTotal"
        Me.lblPatientTotal.Size = New System.Drawing.Size(73, 21)
        Me.lblPatientTotal.TabIndex = 15
        Me.lblPatientTotal.Text = "0"
        '
        'SpinEditBirthTo9
        '
        Me.SpinEditBirthTo9.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.SpinEditBirthTo9.Location = New System.Drawing.Point(345, 203)
        Me.SpinEditBirthTo9.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.SpinEditBirthTo9.Name = "SpinEditBirthTo9"
        Me.SpinEditBirthTo9.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.SpinEditBirthTo9.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.SpinEditBirthTo9.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.SpinEditBirthTo9.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Default
        Me.SpinEditBirthTo9.Properties.IsFloatValue = False
        Me.SpinEditBirthTo9.Properties.Mask.AutoComplete = DevExpress.XtraEditors.Mask.AutoCompleteType.None
        Me.SpinEditBirthTo9.Properties.Mask.EditMask = "n0"
        Me.SpinEditBirthTo9.Properties.MaxLength = 6
        Me.SpinEditBirthTo9.Properties.MaxValue = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.SpinEditBirthTo9.Size = New System.Drawing.Size(86, 22)
        Me.SpinEditBirthTo9.TabIndex = 1
        Me.SpinEditBirthTo9.Tag = "AUTO_DATAENTRY"
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl4.LineVisible = True
        Me.LabelControl4.Location = New System.Drawing.Point(302, 404)
        Me.LabelControl4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl4.MinimumSize = New System.Drawing.Size(129, 0)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(129, 21)
        Me.LabelControl4.TabIndex = 14
        Me.LabelControl4.Text = "Total"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl2.Location = New System.Drawing.Point(257, 202)
        Me.LabelControl2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(64, 21)
        Me.LabelControl2.TabIndex = 0
        Me.LabelControl2.Text = "Birth to 9"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl1.Location = New System.Drawing.Point(263, 227)
        Me.LabelControl1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(58, 21)
        Me.LabelControl1.TabIndex = 2
        Me.LabelControl1.Text = "10 to 19"
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl3.Location = New System.Drawing.Point(263, 252)
        Me.LabelControl3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(58, 21)
        Me.LabelControl3.TabIndex = 4
        Me.LabelControl3.Text = "20 to 29"
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl5.Location = New System.Drawing.Point(263, 277)
        Me.LabelControl5.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(58, 21)
        Me.LabelControl5.TabIndex = 6
        Me.LabelControl5.Text = "30 to 39"
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl6.Location = New System.Drawing.Point(263, 302)
        Me.LabelControl6.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(58, 21)
        Me.LabelControl6.TabIndex = 8
        Me.LabelControl6.Text = "40 to 49"
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl7.Location = New System.Drawing.Point(263, 327)
        Me.LabelControl7.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(58, 21)
        Me.LabelControl7.TabIndex = 10
        Me.LabelControl7.Text = "50 to 59"
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl8.Location = New System.Drawing.Point(233, 377)
        Me.LabelControl8.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(88, 21)
        Me.LabelControl8.TabIndex = 12
        Me.LabelControl8.Text = "65 and older"
        '
        'SpinEdit10To19
        '
        Me.SpinEdit10To19.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.SpinEdit10To19.Location = New System.Drawing.Point(345, 228)
        Me.SpinEdit10To19.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.SpinEdit10To19.Name = "SpinEdit10To19"
        Me.SpinEdit10To19.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.SpinEdit10To19.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.SpinEdit10To19.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.SpinEdit10To19.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Default
        Me.SpinEdit10To19.Properties.IsFloatValue = False
        Me.SpinEdit10To19.Properties.Mask.AutoComplete = DevExpress.XtraEditors.Mask.AutoCompleteType.None
        Me.SpinEdit10To19.Properties.Mask.EditMask = "n0"
        Me.SpinEdit10To19.Properties.MaxLength = 6
        Me.SpinEdit10To19.Properties.MaxValue = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.SpinEdit10To19.Size = New System.Drawing.Size(86, 22)
        Me.SpinEdit10To19.TabIndex = 3
        Me.SpinEdit10To19.Tag = "AUTO_DATAENTRY"
        '
        'SpinEdit20to29
        '
        Me.SpinEdit20to29.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.SpinEdit20to29.Location = New System.Drawing.Point(345, 253)
        Me.SpinEdit20to29.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.SpinEdit20to29.Name = "SpinEdit20to29"
        Me.SpinEdit20to29.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.SpinEdit20to29.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.SpinEdit20to29.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.SpinEdit20to29.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Default
        Me.SpinEdit20to29.Properties.IsFloatValue = False
        Me.SpinEdit20to29.Properties.Mask.AutoComplete = DevExpress.XtraEditors.Mask.AutoCompleteType.None
        Me.SpinEdit20to29.Properties.Mask.EditMask = "n0"
        Me.SpinEdit20to29.Properties.MaxLength = 6
        Me.SpinEdit20to29.Properties.MaxValue = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.SpinEdit20to29.Size = New System.Drawing.Size(86, 22)
        Me.SpinEdit20to29.TabIndex = 5
        Me.SpinEdit20to29.Tag = "AUTO_DATAENTRY"
        '
        'SpinEdit30To39
        '
        Me.SpinEdit30To39.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.SpinEdit30To39.Location = New System.Drawing.Point(345, 278)
        Me.SpinEdit30To39.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.SpinEdit30To39.Name = "SpinEdit30To39"
        Me.SpinEdit30To39.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.SpinEdit30To39.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.SpinEdit30To39.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.SpinEdit30To39.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Default
        Me.SpinEdit30To39.Properties.IsFloatValue = False
        Me.SpinEdit30To39.Properties.Mask.AutoComplete = DevExpress.XtraEditors.Mask.AutoCompleteType.None
        Me.SpinEdit30To39.Properties.Mask.EditMask = "n0"
        Me.SpinEdit30To39.Properties.MaxLength = 6
        Me.SpinEdit30To39.Properties.MaxValue = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.SpinEdit30To39.Size = New System.Drawing.Size(86, 22)
        Me.SpinEdit30To39.TabIndex = 7
        Me.SpinEdit30To39.Tag = "AUTO_DATAENTRY"
        '
        'SpinEdit40To49
        '
        Me.SpinEdit40To49.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.SpinEdit40To49.Location = New System.Drawing.Point(345, 303)
        Me.SpinEdit40To49.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.SpinEdit40To49.Name = "SpinEdit40To49"
        Me.SpinEdit40To49.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.SpinEdit40To49.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.SpinEdit40To49.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.SpinEdit40To49.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Default
        Me.SpinEdit40To49.Properties.IsFloatValue = False
        Me.SpinEdit40To49.Properties.Mask.AutoComplete = DevExpress.XtraEditors.Mask.AutoCompleteType.None
        Me.SpinEdit40To49.Properties.Mask.EditMask = "n0"
        Me.SpinEdit40To49.Properties.MaxLength = 6
        Me.SpinEdit40To49.Properties.MaxValue = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.SpinEdit40To49.Size = New System.Drawing.Size(86, 22)
        Me.SpinEdit40To49.TabIndex = 9
        Me.SpinEdit40To49.Tag = "AUTO_DATAENTRY"
        '
        'SpinEdit50To59
        '
        Me.SpinEdit50To59.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.SpinEdit50To59.Location = New System.Drawing.Point(345, 328)
        Me.SpinEdit50To59.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.SpinEdit50To59.Name = "SpinEdit50To59"
        Me.SpinEdit50To59.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.SpinEdit50To59.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.SpinEdit50To59.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.SpinEdit50To59.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Default
        Me.SpinEdit50To59.Properties.IsFloatValue = False
        Me.SpinEdit50To59.Properties.Mask.AutoComplete = DevExpress.XtraEditors.Mask.AutoCompleteType.None
        Me.SpinEdit50To59.Properties.Mask.EditMask = "n0"
        Me.SpinEdit50To59.Properties.MaxLength = 6
        Me.SpinEdit50To59.Properties.MaxValue = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.SpinEdit50To59.Size = New System.Drawing.Size(86, 22)
        Me.SpinEdit50To59.TabIndex = 11
        Me.SpinEdit50To59.Tag = "AUTO_DATAENTRY"
        '
        'SpinEdit65AndOlder
        '
        Me.SpinEdit65AndOlder.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.SpinEdit65AndOlder.Location = New System.Drawing.Point(345, 378)
        Me.SpinEdit65AndOlder.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.SpinEdit65AndOlder.Name = "SpinEdit65AndOlder"
        Me.SpinEdit65AndOlder.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.SpinEdit65AndOlder.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.SpinEdit65AndOlder.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.SpinEdit65AndOlder.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Default
        Me.SpinEdit65AndOlder.Properties.IsFloatValue = False
        Me.SpinEdit65AndOlder.Properties.Mask.AutoComplete = DevExpress.XtraEditors.Mask.AutoCompleteType.None
        Me.SpinEdit65AndOlder.Properties.Mask.EditMask = "n0"
        Me.SpinEdit65AndOlder.Properties.MaxLength = 6
        Me.SpinEdit65AndOlder.Properties.MaxValue = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.SpinEdit65AndOlder.Size = New System.Drawing.Size(86, 22)
        Me.SpinEdit65AndOlder.TabIndex = 13
        Me.SpinEdit65AndOlder.Tag = "AUTO_DATAENTRY"
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl11.Location = New System.Drawing.Point(99, 77)
        Me.LabelControl11.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(151, 21)
        Me.LabelControl11.TabIndex = 23
        Me.LabelControl11.Text = "*Disease or Condition"
        '
        'devLookupDisease1
        '
        Me.devLookupDisease1.Location = New System.Drawing.Point(264, 78)
        Me.devLookupDisease1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devLookupDisease1.Name = "devLookupDisease1"
        Me.devLookupDisease1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.devLookupDisease1.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DiseaseDescription", "Description", 80, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DiseaseValue", "Value", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Default)})
        Me.devLookupDisease1.Properties.DisplayMember = "DiseaseDescription"
        Me.devLookupDisease1.Properties.DropDownRows = 12
        Me.devLookupDisease1.Properties.NullText = ""
        Me.devLookupDisease1.Properties.ShowFooter = False
        Me.devLookupDisease1.Properties.ShowHeader = False
        Me.devLookupDisease1.Properties.ShowPopupShadow = False
        Me.devLookupDisease1.Properties.SortColumnIndex = -1
        Me.devLookupDisease1.Properties.ValueMember = "DiseaseValue"
        Me.devLookupDisease1.Size = New System.Drawing.Size(359, 22)
        Me.devLookupDisease1.TabIndex = 24
        '
        'LabelControl12
        '
        Me.LabelControl12.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl12.Location = New System.Drawing.Point(86, 47)
        Me.LabelControl12.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(467, 21)
        Me.LabelControl12.TabIndex = 30
        Me.LabelControl12.Text = "Select the top common diseases or conditions seen in your practice."
        '
        'LabelControl13
        '
        Me.LabelControl13.Appearance.Font = New System.Drawing.Font("Segoe UI", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl13.Appearance.ForeColor = System.Drawing.Color.LightSlateGray
        Me.LabelControl13.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl13.LineLocation = DevExpress.XtraEditors.LineLocation.Bottom
        Me.LabelControl13.Location = New System.Drawing.Point(57, 15)
        Me.LabelControl13.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(249, 31)
        Me.LabelControl13.TabIndex = 29
        Me.LabelControl13.Text = "Diseases and Conditions"
        '
        'LblPatientmix
        '
        Me.LblPatientmix.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LblPatientmix.Location = New System.Drawing.Point(40, 172)
        Me.LblPatientmix.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblPatientmix.Name = "LblPatientmix"
        Me.LblPatientmix.Size = New System.Drawing.Size(417, 21)
        Me.LblPatientmix.TabIndex = 32
        Me.LblPatientmix.Text = "Please indicate the number of patients you have seen by age"
        '
        'LabelControl15
        '
        Me.LabelControl15.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 13.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl15.Appearance.ForeColor = System.Drawing.Color.LightSlateGray
        Me.LabelControl15.Appearance.Image = Global.RendaVia.My.Resources.Resources.infoIcon
        Me.LabelControl15.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl15.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.LabelControl15.LineLocation = DevExpress.XtraEditors.LineLocation.Bottom
        Me.LabelControl15.Location = New System.Drawing.Point(557, 478)
        Me.LabelControl15.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(157, 30)
        Me.LabelControl15.TabIndex = 31
        Me.LabelControl15.Text = "Patient Panel"
        Me.LabelControl15.Visible = False
        '
        'LabelControl16
        '
        Me.LabelControl16.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl16.Location = New System.Drawing.Point(90, 177)
        Me.LabelControl16.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(0, 21)
        Me.LabelControl16.TabIndex = 33
        '
        'txtSpecialityOther
        '
        Me.txtSpecialityOther.Enabled = False
        Me.txtSpecialityOther.EnterMoveNextControl = True
        Me.txtSpecialityOther.Location = New System.Drawing.Point(264, 101)
        Me.txtSpecialityOther.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtSpecialityOther.Name = "txtSpecialityOther"
        Me.txtSpecialityOther.Properties.MaxLength = 20
        Me.txtSpecialityOther.Size = New System.Drawing.Size(277, 22)
        Me.txtSpecialityOther.TabIndex = 35
        '
        'LabelControl17
        '
        Me.LabelControl17.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl17.Location = New System.Drawing.Point(200, 100)
        Me.LabelControl17.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(50, 21)
        Me.LabelControl17.TabIndex = 36
        Me.LabelControl17.Text = "Specify"
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl9.Location = New System.Drawing.Point(199, 157)
        Me.LabelControl9.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(50, 21)
        Me.LabelControl9.TabIndex = 44
        Me.LabelControl9.Text = "Specify"
        '
        'TxtSpecifyOther1
        '
        Me.TxtSpecifyOther1.Enabled = False
        Me.TxtSpecifyOther1.EnterMoveNextControl = True
        Me.TxtSpecifyOther1.Location = New System.Drawing.Point(264, 158)
        Me.TxtSpecifyOther1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtSpecifyOther1.Name = "TxtSpecifyOther1"
        Me.TxtSpecifyOther1.Properties.MaxLength = 20
        Me.TxtSpecifyOther1.Size = New System.Drawing.Size(277, 22)
        Me.TxtSpecifyOther1.TabIndex = 43
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl10.Location = New System.Drawing.Point(105, 134)
        Me.LabelControl10.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(144, 21)
        Me.LabelControl10.TabIndex = 41
        Me.LabelControl10.Text = "Disease or Condition"
        '
        'devLookupDisease2
        '
        Me.devLookupDisease2.Location = New System.Drawing.Point(264, 135)
        Me.devLookupDisease2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devLookupDisease2.Name = "devLookupDisease2"
        Me.devLookupDisease2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.devLookupDisease2.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DiseaseDescription", 80, "Description"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DiseaseValue", "Value", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Default)})
        Me.devLookupDisease2.Properties.DisplayMember = "DiseaseDescription"
        Me.devLookupDisease2.Properties.DropDownRows = 12
        Me.devLookupDisease2.Properties.NullText = ""
        Me.devLookupDisease2.Properties.ShowFooter = False
        Me.devLookupDisease2.Properties.ShowHeader = False
        Me.devLookupDisease2.Properties.ShowPopupShadow = False
        Me.devLookupDisease2.Properties.SortColumnIndex = -1
        Me.devLookupDisease2.Properties.ValueMember = "DiseaseValue"
        Me.devLookupDisease2.Size = New System.Drawing.Size(359, 22)
        Me.devLookupDisease2.TabIndex = 42
        '
        'LabelControl20
        '
        Me.LabelControl20.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl20.Location = New System.Drawing.Point(199, 215)
        Me.LabelControl20.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl20.Name = "LabelControl20"
        Me.LabelControl20.Size = New System.Drawing.Size(50, 21)
        Me.LabelControl20.TabIndex = 48
        Me.LabelControl20.Text = "Specify"
        '
        'TxtSpecifyOther2
        '
        Me.TxtSpecifyOther2.Enabled = False
        Me.TxtSpecifyOther2.EnterMoveNextControl = True
        Me.TxtSpecifyOther2.Location = New System.Drawing.Point(264, 216)
        Me.TxtSpecifyOther2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtSpecifyOther2.Name = "TxtSpecifyOther2"
        Me.TxtSpecifyOther2.Properties.MaxLength = 20
        Me.TxtSpecifyOther2.Size = New System.Drawing.Size(277, 22)
        Me.TxtSpecifyOther2.TabIndex = 47
        '
        'LabelControl21
        '
        Me.LabelControl21.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl21.Location = New System.Drawing.Point(105, 193)
        Me.LabelControl21.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl21.Name = "LabelControl21"
        Me.LabelControl21.Size = New System.Drawing.Size(144, 21)
        Me.LabelControl21.TabIndex = 45
        Me.LabelControl21.Text = "Disease or Condition"
        '
        'devLookupDisease3
        '
        Me.devLookupDisease3.Location = New System.Drawing.Point(264, 193)
        Me.devLookupDisease3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devLookupDisease3.Name = "devLookupDisease3"
        Me.devLookupDisease3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.devLookupDisease3.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DiseaseDescription", 80, "Description"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DiseaseValue", "Value", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Default)})
        Me.devLookupDisease3.Properties.DisplayMember = "DiseaseDescription"
        Me.devLookupDisease3.Properties.DropDownRows = 12
        Me.devLookupDisease3.Properties.NullText = ""
        Me.devLookupDisease3.Properties.ShowFooter = False
        Me.devLookupDisease3.Properties.ShowHeader = False
        Me.devLookupDisease3.Properties.ShowPopupShadow = False
        Me.devLookupDisease3.Properties.SortColumnIndex = -1
        Me.devLookupDisease3.Properties.ValueMember = "DiseaseValue"
        Me.devLookupDisease3.Size = New System.Drawing.Size(359, 22)
        Me.devLookupDisease3.TabIndex = 46
        '
        'SpinEdit60To64
        '
        Me.SpinEdit60To64.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.SpinEdit60To64.EnterMoveNextControl = True
        Me.SpinEdit60To64.Location = New System.Drawing.Point(345, 353)
        Me.SpinEdit60To64.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.SpinEdit60To64.Name = "SpinEdit60To64"
        Me.SpinEdit60To64.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.SpinEdit60To64.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.SpinEdit60To64.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.SpinEdit60To64.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Default
        Me.SpinEdit60To64.Properties.IsFloatValue = False
        Me.SpinEdit60To64.Properties.Mask.AutoComplete = DevExpress.XtraEditors.Mask.AutoCompleteType.None
        Me.SpinEdit60To64.Properties.Mask.EditMask = "n0"
        Me.SpinEdit60To64.Properties.MaxLength = 6
        Me.SpinEdit60To64.Properties.MaxValue = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.SpinEdit60To64.Size = New System.Drawing.Size(86, 22)
        Me.SpinEdit60To64.TabIndex = 12
        Me.SpinEdit60To64.Tag = "AUTO_DATAENTRY"
        '
        'LabelControl18
        '
        Me.LabelControl18.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl18.Location = New System.Drawing.Point(263, 352)
        Me.LabelControl18.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(58, 21)
        Me.LabelControl18.TabIndex = 49
        Me.LabelControl18.Text = "60 to 64"
        '
        'devSpinEditPVisits
        '
        Me.devSpinEditPVisits.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.devSpinEditPVisits.Location = New System.Drawing.Point(345, 463)
        Me.devSpinEditPVisits.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devSpinEditPVisits.Name = "devSpinEditPVisits"
        Me.devSpinEditPVisits.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.devSpinEditPVisits.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.devSpinEditPVisits.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.devSpinEditPVisits.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Default
        Me.devSpinEditPVisits.Properties.IsFloatValue = False
        Me.devSpinEditPVisits.Properties.Mask.AutoComplete = DevExpress.XtraEditors.Mask.AutoCompleteType.None
        Me.devSpinEditPVisits.Properties.Mask.EditMask = "n0"
        Me.devSpinEditPVisits.Properties.MaxLength = 6
        Me.devSpinEditPVisits.Properties.MaxValue = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.devSpinEditPVisits.Size = New System.Drawing.Size(86, 22)
        Me.devSpinEditPVisits.TabIndex = 51
        Me.devSpinEditPVisits.Tag = "AUTO_DATAENTRY"
        '
        'LblPatientVisits
        '
        Me.LblPatientVisits.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LblPatientVisits.Location = New System.Drawing.Point(114, 463)
        Me.LblPatientVisits.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblPatientVisits.Name = "LblPatientVisits"
        Me.LblPatientVisits.Size = New System.Drawing.Size(207, 21)
        Me.LblPatientVisits.TabIndex = 50
        Me.LblPatientVisits.Text = "Total Number of Patient Visits"
        '
        'PanelControl1
        '
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.LabelControl13)
        Me.PanelControl1.Controls.Add(Me.devLookupDisease1)
        Me.PanelControl1.Controls.Add(Me.LabelControl11)
        Me.PanelControl1.Controls.Add(Me.LabelControl12)
        Me.PanelControl1.Controls.Add(Me.LabelControl16)
        Me.PanelControl1.Controls.Add(Me.LabelControl20)
        Me.PanelControl1.Controls.Add(Me.txtSpecialityOther)
        Me.PanelControl1.Controls.Add(Me.TxtSpecifyOther2)
        Me.PanelControl1.Controls.Add(Me.LabelControl17)
        Me.PanelControl1.Controls.Add(Me.LabelControl21)
        Me.PanelControl1.Controls.Add(Me.devLookupDisease2)
        Me.PanelControl1.Controls.Add(Me.devLookupDisease3)
        Me.PanelControl1.Controls.Add(Me.LabelControl10)
        Me.PanelControl1.Controls.Add(Me.LabelControl9)
        Me.PanelControl1.Controls.Add(Me.TxtSpecifyOther1)
        Me.PanelControl1.Location = New System.Drawing.Point(30, 513)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(684, 264)
        Me.PanelControl1.TabIndex = 52
        Me.PanelControl1.Visible = False
        '
        'devLookUpEditYear
        '
        Me.devLookUpEditYear.Location = New System.Drawing.Point(56, 132)
        Me.devLookUpEditYear.Name = "devLookUpEditYear"
        Me.devLookUpEditYear.Properties.Appearance.Options.UseTextOptions = True
        Me.devLookUpEditYear.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.devLookUpEditYear.Properties.AppearanceDropDown.Options.UseTextOptions = True
        Me.devLookUpEditYear.Properties.AppearanceDropDown.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.devLookUpEditYear.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.devLookUpEditYear.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Display", "Year", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.devLookUpEditYear.Properties.DisplayMember = "Display"
        Me.devLookUpEditYear.Properties.DropDownRows = 9
        Me.devLookUpEditYear.Properties.NullText = ""
        Me.devLookUpEditYear.Properties.PopupFormMinSize = New System.Drawing.Size(200, 0)
        Me.devLookUpEditYear.Properties.PopupSizeable = False
        Me.devLookUpEditYear.Properties.PopupWidth = 200
        Me.devLookUpEditYear.Properties.ShowFooter = False
        Me.devLookUpEditYear.Properties.ShowHeader = False
        Me.devLookUpEditYear.Properties.ShowLines = False
        Me.devLookUpEditYear.Properties.ShowPopupShadow = False
        Me.devLookUpEditYear.Properties.ValueMember = "Value"
        Me.devLookUpEditYear.Size = New System.Drawing.Size(224, 22)
        Me.devLookUpEditYear.TabIndex = 54
        '
        'LblProvider
        '
        Me.LblProvider.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LblProvider.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.LblProvider.Location = New System.Drawing.Point(19, 131)
        Me.LblProvider.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblProvider.Name = "LblProvider"
        Me.LblProvider.Size = New System.Drawing.Size(31, 21)
        Me.LblProvider.TabIndex = 53
        Me.LblProvider.Text = "Year"
        '
        'devLabelPageTitle
        '
        Me.devLabelPageTitle.Appearance.Font = New System.Drawing.Font("Segoe UI", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.devLabelPageTitle.Appearance.ForeColor = System.Drawing.Color.LightSlateGray
        Me.devLabelPageTitle.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.devLabelPageTitle.LineLocation = DevExpress.XtraEditors.LineLocation.Bottom
        Me.devLabelPageTitle.Location = New System.Drawing.Point(19, 31)
        Me.devLabelPageTitle.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devLabelPageTitle.Name = "devLabelPageTitle"
        Me.devLabelPageTitle.Size = New System.Drawing.Size(101, 31)
        Me.devLabelPageTitle.TabIndex = 72
        Me.devLabelPageTitle.Tag = "AUTO_PAGETITLE"
        Me.devLabelPageTitle.Text = "Page Title"
        '
        'lblInstruction
        '
        Me.lblInstruction.AllowHtmlString = True
        Me.lblInstruction.Anchor = CType(((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Top) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblInstruction.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInstruction.Appearance.ForeColor = System.Drawing.Color.Black
        Me.lblInstruction.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblInstruction.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblInstruction.Location = New System.Drawing.Point(19, 67)
        Me.lblInstruction.MinimumSize = New System.Drawing.Size(600, 37)
        Me.lblInstruction.Name = "lblInstruction"
        Me.lblInstruction.Size = New System.Drawing.Size(733, 37)
        Me.lblInstruction.TabIndex = 71
        Me.lblInstruction.Tag = "AUTO_STEPINSTRUCTION"
        Me.lblInstruction.Text = "<Step instruction text read from db>"
        '
        'lblHelpLink
        '
        Me.lblHelpLink.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblHelpLink.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHelpLink.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(114, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.lblHelpLink.Appearance.Image = Global.RendaVia.My.Resources.Resources.help20_blue
        Me.lblHelpLink.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblHelpLink.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.lblHelpLink.Location = New System.Drawing.Point(629, 40)
        Me.lblHelpLink.Margin = New System.Windows.Forms.Padding(0)
        Me.lblHelpLink.MaximumSize = New System.Drawing.Size(350, 46)
        Me.lblHelpLink.Name = "lblHelpLink"
        Me.lblHelpLink.Size = New System.Drawing.Size(57, 24)
        Me.lblHelpLink.TabIndex = 73
        Me.lblHelpLink.Tag = "AUTO_STEPHELP"
        Me.lblHelpLink.Text = "&Help"
        Me.lblHelpLink.ToolTip = "Click for help"
        '
        'CommonStepPatients
        '
        Me.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Appearance.Options.UseBackColor = True
        Me.Margin = New System.Windows.Forms.Padding(3)
        Me.Name = "CommonStepPatients"
        Me.Size = New System.Drawing.Size(782, 791)
        Me.ScrollableControl.ResumeLayout(False)
        Me.ScrollableControl.PerformLayout()
        CType(Me.SpinEditBirthTo9.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpinEdit10To19.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpinEdit20to29.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpinEdit30To39.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpinEdit40To49.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpinEdit50To59.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpinEdit65AndOlder.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devLookupDisease1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSpecialityOther.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtSpecifyOther1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devLookupDisease2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtSpecifyOther2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devLookupDisease3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpinEdit60To64.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devSpinEditPVisits.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.devLookUpEditYear.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblPatientTotal As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SpinEditBirthTo9 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SpinEdit65AndOlder As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents SpinEdit50To59 As DevExpress.XtraEditors.SpinEdit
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
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents devLookupDisease1 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LblPatientmix As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl15 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl16 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtSpecialityOther As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl20 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtSpecifyOther2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl21 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents devLookupDisease3 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtSpecifyOther1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents devLookupDisease2 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents SpinEdit60To64 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LabelControl18 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents devSpinEditPVisits As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LblPatientVisits As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents devLookUpEditYear As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LblProvider As DevExpress.XtraEditors.LabelControl
    Friend WithEvents devLabelPageTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblInstruction As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblHelpLink As DevExpress.XtraEditors.LabelControl
End Class
