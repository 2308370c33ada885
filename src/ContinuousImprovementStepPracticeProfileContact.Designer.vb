<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ContinuousImprovementStepPracticeProfileContact
    Inherits RendaVia.ToolStepControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Control Designer
    Private components As System.ComponentModel.IContainer

    ' NOTE: The following procedure is required by the Component Designer
    ' It can be modified using the Component Designer.  Do not modify it
    ' using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblInstruction = New DevExpress.XtraEditors.LabelControl()
        Me.lblPracticeName = New DevExpress.XtraEditors.LabelControl()
        Me.txtPracticeName = New DevExpress.XtraEditors.TextEdit()
        Me.txtContactPerson = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtContactEmail = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.txtEHRChampion = New DevExpress.XtraEditors.TextEdit()
        Me.lblEHRChampion = New DevExpress.XtraEditors.LabelControl()
        Me.txtEHRChampionEmail = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.txtStreetAddress1 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.txtStreetAddress2 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.txtCity = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.txtZipCode = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.txtTelephoneNumber = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.txtFaxNumber = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbState = New DevExpress.XtraEditors.LookUpEdit()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.ScrollableControl.SuspendLayout()
        CType(Me.txtPracticeName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtContactPerson.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtContactEmail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEHRChampion.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEHRChampionEmail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStreetAddress1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStreetAddress2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCity.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtZipCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTelephoneNumber.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFaxNumber.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbState.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ScrollableControl
        '
        Me.ScrollableControl.Appearance.BackColor = System.Drawing.Color.DarkGray
        Me.ScrollableControl.Appearance.Options.UseBackColor = True
        Me.ScrollableControl.Controls.Add(Me.LabelControl14)
        Me.ScrollableControl.Controls.Add(Me.LabelControl12)
        Me.ScrollableControl.Controls.Add(Me.txtStreetAddress1)
        Me.ScrollableControl.Controls.Add(Me.LabelControl5)
        Me.ScrollableControl.Controls.Add(Me.cmbState)
        Me.ScrollableControl.Controls.Add(Me.LabelControl13)
        Me.ScrollableControl.Controls.Add(Me.LabelControl6)
        Me.ScrollableControl.Controls.Add(Me.txtFaxNumber)
        Me.ScrollableControl.Controls.Add(Me.txtStreetAddress2)
        Me.ScrollableControl.Controls.Add(Me.LabelControl11)
        Me.ScrollableControl.Controls.Add(Me.LabelControl7)
        Me.ScrollableControl.Controls.Add(Me.txtTelephoneNumber)
        Me.ScrollableControl.Controls.Add(Me.txtCity)
        Me.ScrollableControl.Controls.Add(Me.LabelControl10)
        Me.ScrollableControl.Controls.Add(Me.LabelControl8)
        Me.ScrollableControl.Controls.Add(Me.txtEHRChampionEmail)
        Me.ScrollableControl.Controls.Add(Me.txtZipCode)
        Me.ScrollableControl.Controls.Add(Me.LabelControl4)
        Me.ScrollableControl.Controls.Add(Me.LabelControl9)
        Me.ScrollableControl.Controls.Add(Me.txtEHRChampion)
        Me.ScrollableControl.Controls.Add(Me.lblEHRChampion)
        Me.ScrollableControl.Controls.Add(Me.txtContactEmail)
        Me.ScrollableControl.Controls.Add(Me.LabelControl2)
        Me.ScrollableControl.Controls.Add(Me.txtContactPerson)
        Me.ScrollableControl.Controls.Add(Me.LabelControl1)
        Me.ScrollableControl.Controls.Add(Me.txtPracticeName)
        Me.ScrollableControl.Controls.Add(Me.lblPracticeName)
        Me.ScrollableControl.Controls.Add(Me.lblInstruction)
        Me.ScrollableControl.FireScrollEventOnMouseWheel = True
        '
        'lblInstruction
        '
        Me.lblInstruction.AllowHtmlString = True
        Me.lblInstruction.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblInstruction.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInstruction.Appearance.ForeColor = System.Drawing.Color.Black
        Me.lblInstruction.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblInstruction.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblInstruction.Location = New System.Drawing.Point(13, 20)
        Me.lblInstruction.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lblInstruction.MinimumSize = New System.Drawing.Size(700, 45)
        Me.lblInstruction.Name = "lblInstruction"
        Me.lblInstruction.Size = New System.Drawing.Size(754, 45)
        Me.lblInstruction.TabIndex = 58
        Me.lblInstruction.Text = "<Step instruction text read from db>"
        '
        'lblPracticeName
        '
        Me.lblPracticeName.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.lblPracticeName.Location = New System.Drawing.Point(166, 103)
        Me.lblPracticeName.Name = "lblPracticeName"
        Me.lblPracticeName.Size = New System.Drawing.Size(107, 21)
        Me.lblPracticeName.TabIndex = 0
        Me.lblPracticeName.Text = "*Practice Name"
        '
        'txtPracticeName
        '
        Me.txtPracticeName.EnterMoveNextControl = True
        Me.txtPracticeName.Location = New System.Drawing.Point(279, 104)
        Me.txtPracticeName.Name = "txtPracticeName"
        Me.txtPracticeName.Properties.MaxLength = 50
        Me.txtPracticeName.Size = New System.Drawing.Size(383, 22)
        Me.txtPracticeName.TabIndex = 1
        '
        'txtContactPerson
        '
        Me.txtContactPerson.EnterMoveNextControl = True
        Me.txtContactPerson.Location = New System.Drawing.Point(279, 146)
        Me.txtContactPerson.Name = "txtContactPerson"
        Me.txtContactPerson.Properties.MaxLength = 50
        Me.txtContactPerson.Size = New System.Drawing.Size(383, 22)
        Me.txtContactPerson.TabIndex = 3
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl1.Location = New System.Drawing.Point(109, 145)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(164, 21)
        Me.LabelControl1.TabIndex = 2
        Me.LabelControl1.Text = "Primary Contact Person"
        '
        'txtContactEmail
        '
        Me.txtContactEmail.EnterMoveNextControl = True
        Me.txtContactEmail.Location = New System.Drawing.Point(279, 174)
        Me.txtContactEmail.Name = "txtContactEmail"
        Me.txtContactEmail.Properties.MaxLength = 80
        Me.txtContactEmail.Size = New System.Drawing.Size(383, 22)
        Me.txtContactEmail.TabIndex = 5
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl2.Location = New System.Drawing.Point(118, 173)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(155, 21)
        Me.LabelControl2.TabIndex = 4
        Me.LabelControl2.Text = "Contact Email Address"
        '
        'txtEHRChampion
        '
        Me.txtEHRChampion.EnterMoveNextControl = True
        Me.txtEHRChampion.Location = New System.Drawing.Point(279, 202)
        Me.txtEHRChampion.Name = "txtEHRChampion"
        Me.txtEHRChampion.Properties.MaxLength = 50
        Me.txtEHRChampion.Size = New System.Drawing.Size(383, 22)
        Me.txtEHRChampion.TabIndex = 7
        Me.txtEHRChampion.Tag = "practice_profile_field_help_EHRChampion"
        '
        'lblEHRChampion
        '
        Me.lblEHRChampion.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Underline)
        Me.lblEHRChampion.Appearance.Image = My.Resources.Resources.infoIcon
        Me.lblEHRChampion.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblEHRChampion.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.lblEHRChampion.Location = New System.Drawing.Point(143, 200)
        Me.lblEHRChampion.Name = "lblEHRChampion"
        Me.lblEHRChampion.Size = New System.Drawing.Size(130, 24)
        Me.lblEHRChampion.TabIndex = 6
        Me.lblEHRChampion.Tag = ""
        Me.lblEHRChampion.Text = "EHR Champion"
        '
        'txtEHRChampionEmail
        '
        Me.txtEHRChampionEmail.EnterMoveNextControl = True
        Me.txtEHRChampionEmail.Location = New System.Drawing.Point(279, 230)
        Me.txtEHRChampionEmail.Name = "txtEHRChampionEmail"
        Me.txtEHRChampionEmail.Properties.MaxLength = 80
        Me.txtEHRChampionEmail.Size = New System.Drawing.Size(383, 22)
        Me.txtEHRChampionEmail.TabIndex = 9
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl4.Location = New System.Drawing.Point(159, 229)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(114, 21)
        Me.LabelControl4.TabIndex = 8
        Me.LabelControl4.Text = "Champion Email"
        '
        'txtStreetAddress1
        '
        Me.txtStreetAddress1.EnterMoveNextControl = True
        Me.txtStreetAddress1.Location = New System.Drawing.Point(279, 309)
        Me.txtStreetAddress1.Name = "txtStreetAddress1"
        Me.txtStreetAddress1.Properties.MaxLength = 50
        Me.txtStreetAddress1.Size = New System.Drawing.Size(383, 22)
        Me.txtStreetAddress1.TabIndex = 11
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl5.Location = New System.Drawing.Point(159, 308)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(114, 21)
        Me.LabelControl5.TabIndex = 10
        Me.LabelControl5.Text = "Street Address 1"
        '
        'txtStreetAddress2
        '
        Me.txtStreetAddress2.EnterMoveNextControl = True
        Me.txtStreetAddress2.Location = New System.Drawing.Point(279, 337)
        Me.txtStreetAddress2.Name = "txtStreetAddress2"
        Me.txtStreetAddress2.Properties.MaxLength = 50
        Me.txtStreetAddress2.Size = New System.Drawing.Size(383, 22)
        Me.txtStreetAddress2.TabIndex = 13
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl6.Location = New System.Drawing.Point(159, 335)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(114, 21)
        Me.LabelControl6.TabIndex = 12
        Me.LabelControl6.Text = "Street Address 2"
        '
        'txtCity
        '
        Me.txtCity.EnterMoveNextControl = True
        Me.txtCity.Location = New System.Drawing.Point(279, 365)
        Me.txtCity.Name = "txtCity"
        Me.txtCity.Properties.MaxLength = 50
        Me.txtCity.Size = New System.Drawing.Size(383, 22)
        Me.txtCity.TabIndex = 15
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl7.Location = New System.Drawing.Point(246, 364)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(27, 21)
        Me.LabelControl7.TabIndex = 14
        Me.LabelControl7.Text = "City"
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl8.Location = New System.Drawing.Point(238, 391)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(35, 21)
        Me.LabelControl8.TabIndex = 16
        Me.LabelControl8.Text = "State"
        '
        'txtZipCode
        '
        Me.txtZipCode.EnterMoveNextControl = True
        Me.txtZipCode.Location = New System.Drawing.Point(520, 394)
        Me.txtZipCode.Name = "txtZipCode"
        Me.txtZipCode.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.None
        Me.txtZipCode.Properties.MaxLength = 15
        Me.txtZipCode.Size = New System.Drawing.Size(142, 22)
        Me.txtZipCode.TabIndex = 19
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl9.Location = New System.Drawing.Point(452, 392)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(62, 21)
        Me.LabelControl9.TabIndex = 18
        Me.LabelControl9.Text = "Zip Code"
        '
        'txtTelephoneNumber
        '
        Me.txtTelephoneNumber.EnterMoveNextControl = True
        Me.txtTelephoneNumber.Location = New System.Drawing.Point(279, 459)
        Me.txtTelephoneNumber.Name = "txtTelephoneNumber"
        Me.txtTelephoneNumber.Properties.MaxLength = 20
        Me.txtTelephoneNumber.Size = New System.Drawing.Size(212, 22)
        Me.txtTelephoneNumber.TabIndex = 21
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl10.Location = New System.Drawing.Point(139, 458)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(134, 21)
        Me.LabelControl10.TabIndex = 20
        Me.LabelControl10.Text = "Telephone Number"
        '
        'txtFaxNumber
        '
        Me.txtFaxNumber.EnterMoveNextControl = True
        Me.txtFaxNumber.Location = New System.Drawing.Point(279, 487)
        Me.txtFaxNumber.Name = "txtFaxNumber"
        Me.txtFaxNumber.Properties.MaxLength = 20
        Me.txtFaxNumber.Size = New System.Drawing.Size(212, 22)
        Me.txtFaxNumber.TabIndex = 23
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl11.Location = New System.Drawing.Point(188, 485)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(85, 21)
        Me.LabelControl11.TabIndex = 22
        Me.LabelControl11.Text = "Fax Number"
        '
        'cmbState
        '
        Me.cmbState.EnterMoveNextControl = True
        Me.cmbState.Location = New System.Drawing.Point(279, 394)
        Me.cmbState.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbState.Name = "cmbState"
        Me.cmbState.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbState.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("State", "State")})
        Me.cmbState.Properties.DisplayMember = "State"
        Me.cmbState.Properties.NullText = ""
        Me.cmbState.Properties.PopupFormMinSize = New System.Drawing.Size(68, 0)
        Me.cmbState.Properties.PopupSizeable = False
        Me.cmbState.Properties.PopupWidth = 68
        Me.cmbState.Properties.ShowFooter = False
        Me.cmbState.Properties.ShowHeader = False
        Me.cmbState.Properties.ShowLines = False
        Me.cmbState.Properties.ShowPopupShadow = False
        Me.cmbState.Properties.ValueMember = "State"
        Me.cmbState.Size = New System.Drawing.Size(90, 22)
        Me.cmbState.TabIndex = 17
        '
        'LabelControl13
        '
        Me.LabelControl13.Appearance.Font = New System.Drawing.Font("Segoe UI", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl13.Appearance.ForeColor = System.Drawing.Color.LightSlateGray
        Me.LabelControl13.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl13.LineLocation = DevExpress.XtraEditors.LineLocation.Bottom
        Me.LabelControl13.Location = New System.Drawing.Point(109, 421)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(64, 31)
        Me.LabelControl13.TabIndex = 86
        Me.LabelControl13.Text = "Phone"
        '
        'LabelControl12
        '
        Me.LabelControl12.Appearance.Font = New System.Drawing.Font("Segoe UI", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl12.Appearance.ForeColor = System.Drawing.Color.LightSlateGray
        Me.LabelControl12.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl12.LineLocation = DevExpress.XtraEditors.LineLocation.Bottom
        Me.LabelControl12.Location = New System.Drawing.Point(94, 271)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(83, 31)
        Me.LabelControl12.TabIndex = 89
        Me.LabelControl12.Text = "Address"
        '
        'LabelControl14
        '
        Me.LabelControl14.Appearance.Font = New System.Drawing.Font("Segoe UI", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl14.Appearance.ForeColor = System.Drawing.Color.LightSlateGray
        Me.LabelControl14.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl14.LineLocation = DevExpress.XtraEditors.LineLocation.Bottom
        Me.LabelControl14.Location = New System.Drawing.Point(94, 72)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(79, 31)
        Me.LabelControl14.TabIndex = 90
        Me.LabelControl14.Text = "Contact"
        '
        'ContinuousImprovementStepPracticeProfileContact
        '
        Me.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.Name = "ContinuousImprovementStepPracticeProfileContact"
        Me.ScrollableControl.ResumeLayout(False)
        Me.ScrollableControl.PerformLayout()
        CType(Me.txtPracticeName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtContactPerson.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtContactEmail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEHRChampion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEHRChampionEmail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtStreetAddress1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtStreetAddress2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCity.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtZipCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTelephoneNumber.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFaxNumber.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbState.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblInstruction As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblPracticeName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtPracticeName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtEHRChampionEmail As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtEHRChampion As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblEHRChampion As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtContactEmail As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtContactPerson As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtFaxNumber As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtTelephoneNumber As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtZipCode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCity As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtStreetAddress2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtStreetAddress1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbState As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl

End Class
