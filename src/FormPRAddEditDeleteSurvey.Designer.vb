<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormPRAddEditDeleteSurvey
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
        Me.devButtonAdd = New DevExpress.XtraEditors.SimpleButton()
        Me.devButtonCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.devLabelHeading = New DevExpress.XtraEditors.LabelControl()
        Me.lblStaffOrReference = New DevExpress.XtraEditors.LabelControl()
        Me.devTxtPassword1 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.devTxtPassword2 = New DevExpress.XtraEditors.TextEdit()
        Me.devCheckShowPassword = New DevExpress.XtraEditors.CheckEdit()
        CType(Me.devTxtPassword1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devTxtPassword2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devCheckShowPassword.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2013"
        '
        'devButtonAdd
        '
        Me.devButtonAdd.Location = New System.Drawing.Point(126, 226)
        Me.devButtonAdd.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devButtonAdd.Name = "devButtonAdd"
        Me.devButtonAdd.Size = New System.Drawing.Size(117, 33)
        Me.devButtonAdd.TabIndex = 5
        Me.devButtonAdd.Text = "Continue"
        '
        'devButtonCancel
        '
        Me.devButtonCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.devButtonCancel.Location = New System.Drawing.Point(248, 226)
        Me.devButtonCancel.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devButtonCancel.Name = "devButtonCancel"
        Me.devButtonCancel.Size = New System.Drawing.Size(117, 33)
        Me.devButtonCancel.TabIndex = 6
        Me.devButtonCancel.Text = "Cancel"
        '
        'devLabelHeading
        '
        Me.devLabelHeading.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!)
        Me.devLabelHeading.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.devLabelHeading.Location = New System.Drawing.Point(21, 25)
        Me.devLabelHeading.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.devLabelHeading.Name = "devLabelHeading"
        Me.devLabelHeading.Size = New System.Drawing.Size(450, 20)
        Me.devLabelHeading.TabIndex = 0
        Me.devLabelHeading.Text = "Instruction text"
        '
        'lblStaffOrReference
        '
        Me.lblStaffOrReference.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.lblStaffOrReference.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblStaffOrReference.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblStaffOrReference.Location = New System.Drawing.Point(141, 96)
        Me.lblStaffOrReference.Name = "lblStaffOrReference"
        Me.lblStaffOrReference.Size = New System.Drawing.Size(73, 21)
        Me.lblStaffOrReference.TabIndex = 0
        Me.lblStaffOrReference.Text = "Password"
        '
        'devTxtPassword1
        '
        Me.devTxtPassword1.Location = New System.Drawing.Point(220, 98)
        Me.devTxtPassword1.Name = "devTxtPassword1"
        Me.devTxtPassword1.Properties.MaxLength = 80
        Me.devTxtPassword1.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.devTxtPassword1.Size = New System.Drawing.Size(145, 22)
        Me.devTxtPassword1.TabIndex = 1
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl1.Location = New System.Drawing.Point(78, 124)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(136, 21)
        Me.LabelControl1.TabIndex = 2
        Me.LabelControl1.Text = "Confirm Password"
        '
        'devTxtPassword2
        '
        Me.devTxtPassword2.Location = New System.Drawing.Point(220, 126)
        Me.devTxtPassword2.Name = "devTxtPassword2"
        Me.devTxtPassword2.Properties.MaxLength = 80
        Me.devTxtPassword2.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.devTxtPassword2.Size = New System.Drawing.Size(145, 22)
        Me.devTxtPassword2.TabIndex = 3
        '
        'devCheckShowPassword
        '
        Me.devCheckShowPassword.Location = New System.Drawing.Point(19, 175)
        Me.devCheckShowPassword.Name = "devCheckShowPassword"
        Me.devCheckShowPassword.Properties.Caption = "Show password"
        Me.devCheckShowPassword.Size = New System.Drawing.Size(140, 20)
        Me.devCheckShowPassword.TabIndex = 4
        '
        'FormPRAddEditDeleteSurvey
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.devButtonCancel
        Me.ClientSize = New System.Drawing.Size(493, 297)
        Me.Controls.Add(Me.devCheckShowPassword)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.devTxtPassword2)
        Me.Controls.Add(Me.lblStaffOrReference)
        Me.Controls.Add(Me.devTxtPassword1)
        Me.Controls.Add(Me.devLabelHeading)
        Me.Controls.Add(Me.devButtonCancel)
        Me.Controls.Add(Me.devButtonAdd)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormPRAddEditDeleteSurvey"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Add "
        CType(Me.devTxtPassword1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devTxtPassword2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devCheckShowPassword.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents devButtonAdd As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents devButtonCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents devLabelHeading As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblStaffOrReference As DevExpress.XtraEditors.LabelControl
    Friend WithEvents devTxtPassword1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents devTxtPassword2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents devCheckShowPassword As DevExpress.XtraEditors.CheckEdit
End Class
