<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormCopyData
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
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.RadioCopy = New DevExpress.XtraEditors.RadioGroup()
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.devButtonAddYear = New DevExpress.XtraEditors.SimpleButton()
        Me.devButtonCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.devLabelHeading = New DevExpress.XtraEditors.LabelControl()
        Me.devLookUpEditCopyYear = New DevExpress.XtraEditors.LookUpEdit()
        Me.LblAddYear = New DevExpress.XtraEditors.LabelControl()
        CType(Me.RadioCopy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devLookUpEditCopyYear.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!)
        Me.LabelControl2.Location = New System.Drawing.Point(90, 92)
        Me.LabelControl2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(312, 20)
        Me.LabelControl2.TabIndex = 1
        Me.LabelControl2.Text = "Do you want to copy data from another year?"
        '
        'RadioCopy
        '
        Me.RadioCopy.Location = New System.Drawing.Point(162, 121)
        Me.RadioCopy.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioCopy.Name = "RadioCopy"
        Me.RadioCopy.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.RadioCopy.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!)
        Me.RadioCopy.Properties.Appearance.Options.UseBackColor = True
        Me.RadioCopy.Properties.Appearance.Options.UseFont = True
        Me.RadioCopy.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.RadioCopy.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(0, "No"), New DevExpress.XtraEditors.Controls.RadioGroupItem(1, "Yes")})
        Me.RadioCopy.Size = New System.Drawing.Size(62, 48)
        Me.RadioCopy.TabIndex = 2
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2013"
        '
        'devButtonAddYear
        '
        Me.devButtonAddYear.Location = New System.Drawing.Point(126, 226)
        Me.devButtonAddYear.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devButtonAddYear.Name = "devButtonAddYear"
        Me.devButtonAddYear.Size = New System.Drawing.Size(117, 33)
        Me.devButtonAddYear.TabIndex = 4
        Me.devButtonAddYear.Text = "Add Year"
        '
        'devButtonCancel
        '
        Me.devButtonCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.devButtonCancel.Location = New System.Drawing.Point(248, 226)
        Me.devButtonCancel.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devButtonCancel.Name = "devButtonCancel"
        Me.devButtonCancel.Size = New System.Drawing.Size(117, 33)
        Me.devButtonCancel.TabIndex = 5
        Me.devButtonCancel.Text = "Cancel"
        '
        'devLabelHeading
        '
        Me.devLabelHeading.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!)
        Me.devLabelHeading.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.devLabelHeading.Location = New System.Drawing.Point(21, 25)
        Me.devLabelHeading.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.devLabelHeading.Name = "devLabelHeading"
        Me.devLabelHeading.Size = New System.Drawing.Size(450, 40)
        Me.devLabelHeading.TabIndex = 0
        Me.devLabelHeading.Text = "No {0} data exists for {1}. This option will allow you to add a new year."
        '
        'devLookUpEditCopyYear
        '
        Me.devLookUpEditCopyYear.Location = New System.Drawing.Point(230, 142)
        Me.devLookUpEditCopyYear.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devLookUpEditCopyYear.Name = "devLookUpEditCopyYear"
        Me.devLookUpEditCopyYear.Properties.Appearance.Options.UseTextOptions = True
        Me.devLookUpEditCopyYear.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.devLookUpEditCopyYear.Properties.AppearanceDropDown.Options.UseTextOptions = True
        Me.devLookUpEditCopyYear.Properties.AppearanceDropDown.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.devLookUpEditCopyYear.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Down)})
        Me.devLookUpEditCopyYear.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("YearValue", "Year")})
        Me.devLookUpEditCopyYear.Properties.DisplayMember = "YearValue"
        Me.devLookUpEditCopyYear.Properties.DropDownRows = 9
        Me.devLookUpEditCopyYear.Properties.NullText = ""
        Me.devLookUpEditCopyYear.Properties.PopupFormMinSize = New System.Drawing.Size(60, 0)
        Me.devLookUpEditCopyYear.Properties.PopupSizeable = False
        Me.devLookUpEditCopyYear.Properties.PopupWidth = 60
        Me.devLookUpEditCopyYear.Properties.ShowFooter = False
        Me.devLookUpEditCopyYear.Properties.ShowHeader = False
        Me.devLookUpEditCopyYear.Properties.ShowLines = False
        Me.devLookUpEditCopyYear.Properties.ShowPopupShadow = False
        Me.devLookUpEditCopyYear.Properties.ValueMember = "YearValue"
        Me.devLookUpEditCopyYear.Size = New System.Drawing.Size(100, 22)
        Me.devLookUpEditCopyYear.TabIndex = 12
        '
        'LblAddYear
        '
        Me.LblAddYear.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!)
        Me.LblAddYear.Location = New System.Drawing.Point(21, 193)
        Me.LblAddYear.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LblAddYear.Name = "LblAddYear"
        Me.LblAddYear.Size = New System.Drawing.Size(372, 20)
        Me.LblAddYear.TabIndex = 13
        Me.LblAddYear.Text = "Click on ""Add Year"" to add year to table in order to {0}"
        Me.LblAddYear.Visible = False
        '
        'FormCopyData
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.devButtonCancel
        Me.ClientSize = New System.Drawing.Size(493, 297)
        Me.Controls.Add(Me.LblAddYear)
        Me.Controls.Add(Me.devLookUpEditCopyYear)
        Me.Controls.Add(Me.devLabelHeading)
        Me.Controls.Add(Me.devButtonCancel)
        Me.Controls.Add(Me.devButtonAddYear)
        Me.Controls.Add(Me.RadioCopy)
        Me.Controls.Add(Me.LabelControl2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormCopyData"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Add Year"
        CType(Me.RadioCopy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devLookUpEditCopyYear.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RadioCopy As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents devButtonAddYear As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents devButtonCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents devLabelHeading As DevExpress.XtraEditors.LabelControl
    Friend WithEvents devLookUpEditCopyYear As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LblAddYear As DevExpress.XtraEditors.LabelControl
End Class
