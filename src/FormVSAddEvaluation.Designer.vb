<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormVSAddEvaluation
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
        Me.devTxtStaffOrReferenceName = New DevExpress.XtraEditors.TextEdit()
        Me.lblVendorName = New DevExpress.XtraEditors.LabelControl()
        Me.devtxtVendorName = New DevExpress.XtraEditors.TextEdit()
        CType(Me.devTxtStaffOrReferenceName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devtxtVendorName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.devButtonAdd.Text = "Add"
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
        Me.lblStaffOrReference.Location = New System.Drawing.Point(49, 124)
        Me.lblStaffOrReference.Name = "lblStaffOrReference"
        Me.lblStaffOrReference.Size = New System.Drawing.Size(170, 21)
        Me.lblStaffOrReference.TabIndex = 3
        Me.lblStaffOrReference.Text = "Staff or Reference Name"
        '
        'devTxtStaffOrReferenceName
        '
        Me.devTxtStaffOrReferenceName.Location = New System.Drawing.Point(225, 126)
        Me.devTxtStaffOrReferenceName.Name = "devTxtStaffOrReferenceName"
        Me.devTxtStaffOrReferenceName.Properties.MaxLength = 80
        Me.devTxtStaffOrReferenceName.Size = New System.Drawing.Size(145, 22)
        Me.devTxtStaffOrReferenceName.TabIndex = 4
        '
        'lblVendorName
        '
        Me.lblVendorName.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.lblVendorName.Location = New System.Drawing.Point(122, 97)
        Me.lblVendorName.Name = "lblVendorName"
        Me.lblVendorName.Size = New System.Drawing.Size(97, 21)
        Me.lblVendorName.TabIndex = 1
        Me.lblVendorName.Text = "Vendor Name"
        '
        'devtxtVendorName
        '
        Me.devtxtVendorName.Location = New System.Drawing.Point(225, 98)
        Me.devtxtVendorName.Name = "devtxtVendorName"
        Me.devtxtVendorName.Properties.MaxLength = 80
        Me.devtxtVendorName.Size = New System.Drawing.Size(145, 22)
        Me.devtxtVendorName.TabIndex = 2
        '
        'FormVSAddEvaluation
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.devButtonCancel
        Me.ClientSize = New System.Drawing.Size(493, 297)
        Me.Controls.Add(Me.lblStaffOrReference)
        Me.Controls.Add(Me.devTxtStaffOrReferenceName)
        Me.Controls.Add(Me.lblVendorName)
        Me.Controls.Add(Me.devtxtVendorName)
        Me.Controls.Add(Me.devLabelHeading)
        Me.Controls.Add(Me.devButtonCancel)
        Me.Controls.Add(Me.devButtonAdd)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormVSAddEvaluation"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Add "
        CType(Me.devTxtStaffOrReferenceName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devtxtVendorName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents devButtonAdd As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents devButtonCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents devLabelHeading As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblStaffOrReference As DevExpress.XtraEditors.LabelControl
    Friend WithEvents devTxtStaffOrReferenceName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblVendorName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents devtxtVendorName As DevExpress.XtraEditors.TextEdit
End Class
