<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CIDatePicker
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.PopupContainerControl1 = New DevExpress.XtraEditors.PopupContainerControl()
        Me.devRadioGroupMonths = New DevExpress.XtraEditors.RadioGroup()
        Me.devLabelRadio = New DevExpress.XtraEditors.LabelControl()
        Me.devRadioGroupQuarters = New DevExpress.XtraEditors.RadioGroup()
        Me.devButtonCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.devButtonSelect = New DevExpress.XtraEditors.SimpleButton()
        Me.devLabelYear = New DevExpress.XtraEditors.LabelControl()
        Me.devLookUpEditYear = New DevExpress.XtraEditors.LookUpEdit()
        Me.devPopupContainerEditDate = New DevExpress.XtraEditors.PopupContainerEdit()
        Me.devLabelDate = New DevExpress.XtraEditors.LabelControl()
        CType(Me.PopupContainerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PopupContainerControl1.SuspendLayout()
        CType(Me.devRadioGroupMonths.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devRadioGroupQuarters.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devLookUpEditYear.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devPopupContainerEditDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PopupContainerControl1
        '
        Me.PopupContainerControl1.Controls.Add(Me.devRadioGroupMonths)
        Me.PopupContainerControl1.Controls.Add(Me.devLabelRadio)
        Me.PopupContainerControl1.Controls.Add(Me.devRadioGroupQuarters)
        Me.PopupContainerControl1.Controls.Add(Me.devButtonCancel)
        Me.PopupContainerControl1.Controls.Add(Me.devButtonSelect)
        Me.PopupContainerControl1.Controls.Add(Me.devLabelYear)
        Me.PopupContainerControl1.Controls.Add(Me.devLookUpEditYear)
        Me.PopupContainerControl1.Location = New System.Drawing.Point(52, 31)
        Me.PopupContainerControl1.Name = "PopupContainerControl1"
        Me.PopupContainerControl1.Size = New System.Drawing.Size(367, 229)
        Me.PopupContainerControl1.TabIndex = 0
        '
        'devRadioGroupMonths
        '
        Me.devRadioGroupMonths.Location = New System.Drawing.Point(112, 53)
        Me.devRadioGroupMonths.Name = "devRadioGroupMonths"
        Me.devRadioGroupMonths.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.devRadioGroupMonths.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.devRadioGroupMonths.Properties.Appearance.Options.UseBackColor = True
        Me.devRadioGroupMonths.Properties.Appearance.Options.UseFont = True
        Me.devRadioGroupMonths.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.devRadioGroupMonths.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Jan"), New DevExpress.XtraEditors.Controls.RadioGroupItem(2, "Feb"), New DevExpress.XtraEditors.Controls.RadioGroupItem(3, "Mar"), New DevExpress.XtraEditors.Controls.RadioGroupItem(4, "Apr"), New DevExpress.XtraEditors.Controls.RadioGroupItem(5, "May"), New DevExpress.XtraEditors.Controls.RadioGroupItem(6, "Jun"), New DevExpress.XtraEditors.Controls.RadioGroupItem(7, "Jul"), New DevExpress.XtraEditors.Controls.RadioGroupItem(8, "Aug"), New DevExpress.XtraEditors.Controls.RadioGroupItem(9, "Sep"), New DevExpress.XtraEditors.Controls.RadioGroupItem(10, "Oct"), New DevExpress.XtraEditors.Controls.RadioGroupItem(11, "Nov"), New DevExpress.XtraEditors.Controls.RadioGroupItem(12, "Dec")})
        Me.devRadioGroupMonths.Size = New System.Drawing.Size(253, 96)
        Me.devRadioGroupMonths.TabIndex = 43
        '
        'devLabelRadio
        '
        Me.devLabelRadio.AccessibleDescription = "A label that says ""Quarter"""
        Me.devLabelRadio.AccessibleName = "Quarter label"
        Me.devLabelRadio.AccessibleRole = System.Windows.Forms.AccessibleRole.StaticText
        Me.devLabelRadio.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.devLabelRadio.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.devLabelRadio.Location = New System.Drawing.Point(52, 53)
        Me.devLabelRadio.Name = "devLabelRadio"
        Me.devLabelRadio.Size = New System.Drawing.Size(54, 21)
        Me.devLabelRadio.TabIndex = 41
        Me.devLabelRadio.Text = "Quarter"
        '
        'devRadioGroupQuarters
        '
        Me.devRadioGroupQuarters.Location = New System.Drawing.Point(112, 53)
        Me.devRadioGroupQuarters.Name = "devRadioGroupQuarters"
        Me.devRadioGroupQuarters.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.devRadioGroupQuarters.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.devRadioGroupQuarters.Properties.Appearance.Options.UseBackColor = True
        Me.devRadioGroupQuarters.Properties.Appearance.Options.UseFont = True
        Me.devRadioGroupQuarters.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.devRadioGroupQuarters.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Q1"), New DevExpress.XtraEditors.Controls.RadioGroupItem(2, "Q2"), New DevExpress.XtraEditors.Controls.RadioGroupItem(3, "Q3"), New DevExpress.XtraEditors.Controls.RadioGroupItem(4, "Q4")})
        Me.devRadioGroupQuarters.Size = New System.Drawing.Size(65, 96)
        Me.devRadioGroupQuarters.TabIndex = 40
        '
        'devButtonCancel
        '
        Me.devButtonCancel.AccessibleDescription = "A button that allows you to cancel selecting a date."
        Me.devButtonCancel.AccessibleName = "Cancel button"
        Me.devButtonCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.devButtonCancel.Location = New System.Drawing.Point(193, 174)
        Me.devButtonCancel.Name = "devButtonCancel"
        Me.devButtonCancel.Size = New System.Drawing.Size(75, 35)
        Me.devButtonCancel.TabIndex = 39
        Me.devButtonCancel.Text = "Cancel"
        '
        'devButtonSelect
        '
        Me.devButtonSelect.AccessibleDescription = "A button that allows you to select a date."
        Me.devButtonSelect.AccessibleName = "Select button"
        Me.devButtonSelect.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.devButtonSelect.Location = New System.Drawing.Point(112, 174)
        Me.devButtonSelect.Name = "devButtonSelect"
        Me.devButtonSelect.Size = New System.Drawing.Size(75, 35)
        Me.devButtonSelect.TabIndex = 38
        Me.devButtonSelect.Text = "Select"
        '
        'devLabelYear
        '
        Me.devLabelYear.AccessibleDescription = "A label that says ""Year"""
        Me.devLabelYear.AccessibleName = "Year label"
        Me.devLabelYear.AccessibleRole = System.Windows.Forms.AccessibleRole.StaticText
        Me.devLabelYear.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.devLabelYear.Location = New System.Drawing.Point(15, 14)
        Me.devLabelYear.Name = "devLabelYear"
        Me.devLabelYear.Size = New System.Drawing.Size(31, 21)
        Me.devLabelYear.TabIndex = 37
        Me.devLabelYear.Text = "Year"
        '
        'devLookUpEditYear
        '
        Me.devLookUpEditYear.Location = New System.Drawing.Point(52, 15)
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
        Me.devLookUpEditYear.Size = New System.Drawing.Size(289, 22)
        Me.devLookUpEditYear.TabIndex = 36
        Me.devLookUpEditYear.Tag = "AUTO_DATAENTRY"
        '
        'devPopupContainerEditDate
        '
        Me.devPopupContainerEditDate.Location = New System.Drawing.Point(52, 4)
        Me.devPopupContainerEditDate.Name = "devPopupContainerEditDate"
        Me.devPopupContainerEditDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.devPopupContainerEditDate.Properties.PopupControl = Me.PopupContainerControl1
        Me.devPopupContainerEditDate.Properties.PopupSizeable = False
        Me.devPopupContainerEditDate.Properties.ShowPopupCloseButton = False
        Me.devPopupContainerEditDate.Properties.ShowPopupShadow = False
        Me.devPopupContainerEditDate.Size = New System.Drawing.Size(249, 22)
        Me.devPopupContainerEditDate.TabIndex = 1
        '
        'devLabelDate
        '
        Me.devLabelDate.AccessibleDescription = "A label that says ""Date"""
        Me.devLabelDate.AccessibleName = "Date label"
        Me.devLabelDate.AccessibleRole = System.Windows.Forms.AccessibleRole.StaticText
        Me.devLabelDate.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.devLabelDate.Location = New System.Drawing.Point(3, 3)
        Me.devLabelDate.Name = "devLabelDate"
        Me.devLabelDate.Size = New System.Drawing.Size(32, 21)
        Me.devLabelDate.TabIndex = 2
        Me.devLabelDate.Text = "Date"
        '
        'CIDatePicker
        '
        Me.AccessibleDescription = "A panel that allows you to pick a date."
        Me.AccessibleName = "Date picker"
        Me.AccessibleRole = System.Windows.Forms.AccessibleRole.MenuPopup
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.devLabelDate)
        Me.Controls.Add(Me.devPopupContainerEditDate)
        Me.Controls.Add(Me.PopupContainerControl1)
        Me.Name = "CIDatePicker"
        Me.Size = New System.Drawing.Size(432, 270)
        CType(Me.PopupContainerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PopupContainerControl1.ResumeLayout(False)
        Me.PopupContainerControl1.PerformLayout()
        CType(Me.devRadioGroupMonths.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devRadioGroupQuarters.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devLookUpEditYear.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devPopupContainerEditDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PopupContainerControl1 As DevExpress.XtraEditors.PopupContainerControl
    Friend WithEvents devPopupContainerEditDate As DevExpress.XtraEditors.PopupContainerEdit
    Friend WithEvents devLabelDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents devRadioGroupMonths As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents devLabelRadio As DevExpress.XtraEditors.LabelControl
    Friend WithEvents devRadioGroupQuarters As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents devButtonCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents devButtonSelect As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents devLabelYear As DevExpress.XtraEditors.LabelControl
    Friend WithEvents devLookUpEditYear As DevExpress.XtraEditors.LookUpEdit

End Class
