<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CommonStepContactInformation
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
        Me.components = New System.ComponentModel.Container()
        Me.lblInstruction = New DevExpress.XtraEditors.LabelControl()
        Me.lblPracticeName = New DevExpress.XtraEditors.LabelControl()
        Me.txtPracticeName = New DevExpress.XtraEditors.TextEdit()
        Me.txtContactPerson = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtContactEmail = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.txtEHRDirecotr = New DevExpress.XtraEditors.TextEdit()
        Me.lblEHRDirector = New DevExpress.XtraEditors.LabelControl()
        Me.txtEHRDirectorEmail = New DevExpress.XtraEditors.TextEdit()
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
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.RadioGroupServiceArea = New DevExpress.XtraEditors.RadioGroup()
        Me.LblServiceArea = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl()
        Me.txtCellNumber = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl()
        Me.LblEHRChampion = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl20 = New DevExpress.XtraEditors.LabelControl()
        Me.TxtEHRChampionEmail = New DevExpress.XtraEditors.TextEdit()
        Me.TxtEHRChampion = New DevExpress.XtraEditors.TextEdit()
        Me.devButtonPopupChart = New DevExpress.XtraEditors.SimpleButton()
        Me.devLabelPageTitle = New DevExpress.XtraEditors.LabelControl()
        Me.ToolTipController1 = New DevExpress.Utils.ToolTipController(Me.components)
        Me.ScrollableControl.SuspendLayout
        CType(Me.txtPracticeName.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtContactPerson.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtContactEmail.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtEHRDirecotr.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtEHRDirectorEmail.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtStreetAddress1.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtStreetAddress2.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtCity.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtZipCode.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtTelephoneNumber.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtFaxNumber.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.cmbState.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.RadioGroupServiceArea.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtCellNumber.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.TxtEHRChampionEmail.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.TxtEHRChampion.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        Me.SuspendLayout
        '
        'ScrollableControl
        '
        Me.ScrollableControl.Appearance.BackColor = System.Drawing.Color.DarkGray
        Me.ScrollableControl.Appearance.Options.UseBackColor = true
        Me.ScrollableControl.Controls.Add(Me.devLabelPageTitle)
        Me.ScrollableControl.Controls.Add(Me.devButtonPopupChart)
        Me.ScrollableControl.Controls.Add(Me.TxtEHRChampion)
        Me.ScrollableControl.Controls.Add(Me.TxtEHRChampionEmail)
        Me.ScrollableControl.Controls.Add(Me.LabelControl20)
        Me.ScrollableControl.Controls.Add(Me.LblEHRChampion)
        Me.ScrollableControl.Controls.Add(Me.LabelControl18)
        Me.ScrollableControl.Controls.Add(Me.txtCellNumber)
        Me.ScrollableControl.Controls.Add(Me.LabelControl17)
        Me.ScrollableControl.Controls.Add(Me.LabelControl16)
        Me.ScrollableControl.Controls.Add(Me.RadioGroupServiceArea)
        Me.ScrollableControl.Controls.Add(Me.LblServiceArea)
        Me.ScrollableControl.Controls.Add(Me.LabelControl3)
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
        Me.ScrollableControl.Controls.Add(Me.txtEHRDirectorEmail)
        Me.ScrollableControl.Controls.Add(Me.txtZipCode)
        Me.ScrollableControl.Controls.Add(Me.LabelControl4)
        Me.ScrollableControl.Controls.Add(Me.LabelControl9)
        Me.ScrollableControl.Controls.Add(Me.txtEHRDirecotr)
        Me.ScrollableControl.Controls.Add(Me.lblEHRDirector)
        Me.ScrollableControl.Controls.Add(Me.txtContactEmail)
        Me.ScrollableControl.Controls.Add(Me.LabelControl2)
        Me.ScrollableControl.Controls.Add(Me.txtContactPerson)
        Me.ScrollableControl.Controls.Add(Me.LabelControl1)
        Me.ScrollableControl.Controls.Add(Me.txtPracticeName)
        Me.ScrollableControl.Controls.Add(Me.lblPracticeName)
        Me.ScrollableControl.Controls.Add(Me.lblInstruction)
        Me.ScrollableControl.FireScrollEventOnMouseWheel = true
        Me.ScrollableControl.Size = New System.Drawing.Size(782, 809)
        Me.ScrollableControl.Tag = "AUTO_PAGETITLE"
        '
        'lblInstruction
        '
        Me.lblInstruction.AllowHtmlString = true
        Me.lblInstruction.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left)  _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.lblInstruction.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lblInstruction.Appearance.ForeColor = System.Drawing.Color.Black
        Me.lblInstruction.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblInstruction.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblInstruction.Location = New System.Drawing.Point(19, 67)
        Me.lblInstruction.MinimumSize = New System.Drawing.Size(600, 37)
        Me.lblInstruction.Name = "lblInstruction"
        Me.lblInstruction.Size = New System.Drawing.Size(733, 37)
        Me.lblInstruction.TabIndex = 0
        Me.lblInstruction.Tag = "AUTO_STEPINSTRUCTION"
        Me.lblInstruction.Text = "<Step instruction text read from db>"
        '
        'lblPracticeName
        '
        Me.lblPracticeName.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.lblPracticeName.Location = New System.Drawing.Point(91, 164)
        Me.lblPracticeName.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.lblPracticeName.Name = "lblPracticeName"
        Me.lblPracticeName.Size = New System.Drawing.Size(107, 21)
        Me.lblPracticeName.TabIndex = 2
        Me.lblPracticeName.Text = "*Practice Name"
        '
        'txtPracticeName
        '
        Me.txtPracticeName.EnterMoveNextControl = true
        Me.txtPracticeName.Location = New System.Drawing.Point(213, 165)
        Me.txtPracticeName.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtPracticeName.Name = "txtPracticeName"
        Me.txtPracticeName.Properties.MaxLength = 50
        Me.txtPracticeName.Size = New System.Drawing.Size(328, 22)
        Me.txtPracticeName.TabIndex = 3
        Me.txtPracticeName.Tag = "AUTO_DATAENTRY"
        '
        'txtContactPerson
        '
        Me.txtContactPerson.EnterMoveNextControl = true
        Me.txtContactPerson.Location = New System.Drawing.Point(213, 209)
        Me.txtContactPerson.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtContactPerson.Name = "txtContactPerson"
        Me.txtContactPerson.Properties.MaxLength = 50
        Me.txtContactPerson.Size = New System.Drawing.Size(328, 22)
        Me.txtContactPerson.TabIndex = 5
        Me.txtContactPerson.Tag = "AUTO_DATAENTRY"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl1.Location = New System.Drawing.Point(61, 189)
        Me.LabelControl1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(137, 42)
        Me.LabelControl1.TabIndex = 4
        Me.LabelControl1.Text = "Primary Contact or" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Practice Manager"
        '
        'txtContactEmail
        '
        Me.txtContactEmail.EnterMoveNextControl = true
        Me.txtContactEmail.Location = New System.Drawing.Point(213, 255)
        Me.txtContactEmail.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtContactEmail.Name = "txtContactEmail"
        Me.txtContactEmail.Properties.MaxLength = 80
        Me.txtContactEmail.Size = New System.Drawing.Size(328, 22)
        Me.txtContactEmail.TabIndex = 7
        Me.txtContactEmail.Tag = "AUTO_DATAENTRY"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl2.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl2.Location = New System.Drawing.Point(44, 235)
        Me.LabelControl2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(154, 42)
        Me.LabelControl2.TabIndex = 6
        Me.LabelControl2.Text = "Primary Contact or "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"Practice Manger Email"
        '
        'txtEHRDirecotr
        '
        Me.txtEHRDirecotr.EnterMoveNextControl = true
        Me.txtEHRDirecotr.Location = New System.Drawing.Point(213, 287)
        Me.txtEHRDirecotr.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtEHRDirecotr.Name = "txtEHRDirecotr"
        Me.txtEHRDirecotr.Properties.MaxLength = 50
        Me.txtEHRDirecotr.Size = New System.Drawing.Size(328, 22)
        Me.txtEHRDirecotr.TabIndex = 9
        Me.txtEHRDirecotr.Tag = "AUTO_DATAENTRY"
        '
        'lblEHRDirector
        '
        Me.lblEHRDirector.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.lblEHRDirector.Appearance.Image = My.Resources.Resources.info20_blue
        Me.lblEHRDirector.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblEHRDirector.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblEHRDirector.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblEHRDirector.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.lblEHRDirector.Location = New System.Drawing.Point(0, 287)
        Me.lblEHRDirector.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.lblEHRDirector.Name = "lblEHRDirector"
        Me.lblEHRDirector.Size = New System.Drawing.Size(198, 24)
        Me.lblEHRDirector.TabIndex = 8
        Me.lblEHRDirector.Tag = ""
        Me.lblEHRDirector.Text = "EHR Project Director"
        '
        'txtEHRDirectorEmail
        '
        Me.txtEHRDirectorEmail.EnterMoveNextControl = true
        Me.txtEHRDirectorEmail.Location = New System.Drawing.Point(213, 313)
        Me.txtEHRDirectorEmail.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtEHRDirectorEmail.Name = "txtEHRDirectorEmail"
        Me.txtEHRDirectorEmail.Properties.MaxLength = 80
        Me.txtEHRDirectorEmail.Size = New System.Drawing.Size(328, 22)
        Me.txtEHRDirectorEmail.TabIndex = 11
        Me.txtEHRDirectorEmail.Tag = "AUTO_DATAENTRY"
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl4.Location = New System.Drawing.Point(15, 314)
        Me.LabelControl4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(183, 21)
        Me.LabelControl4.TabIndex = 10
        Me.LabelControl4.Text = "EHR Project Director Email"
        '
        'txtStreetAddress1
        '
        Me.txtStreetAddress1.EnterMoveNextControl = true
        Me.txtStreetAddress1.Location = New System.Drawing.Point(213, 433)
        Me.txtStreetAddress1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtStreetAddress1.Name = "txtStreetAddress1"
        Me.txtStreetAddress1.Properties.MaxLength = 50
        Me.txtStreetAddress1.Size = New System.Drawing.Size(328, 22)
        Me.txtStreetAddress1.TabIndex = 18
        Me.txtStreetAddress1.Tag = "AUTO_DATAENTRY"
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl5.Location = New System.Drawing.Point(84, 432)
        Me.LabelControl5.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(114, 21)
        Me.LabelControl5.TabIndex = 13
        Me.LabelControl5.Text = "Street Address 1"
        '
        'txtStreetAddress2
        '
        Me.txtStreetAddress2.EnterMoveNextControl = true
        Me.txtStreetAddress2.Location = New System.Drawing.Point(213, 459)
        Me.txtStreetAddress2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtStreetAddress2.Name = "txtStreetAddress2"
        Me.txtStreetAddress2.Properties.MaxLength = 50
        Me.txtStreetAddress2.Size = New System.Drawing.Size(328, 22)
        Me.txtStreetAddress2.TabIndex = 20
        Me.txtStreetAddress2.Tag = "AUTO_DATAENTRY"
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl6.Location = New System.Drawing.Point(84, 457)
        Me.LabelControl6.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(114, 21)
        Me.LabelControl6.TabIndex = 15
        Me.LabelControl6.Text = "Street Address 2"
        '
        'txtCity
        '
        Me.txtCity.EnterMoveNextControl = true
        Me.txtCity.Location = New System.Drawing.Point(213, 485)
        Me.txtCity.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtCity.Name = "txtCity"
        Me.txtCity.Properties.MaxLength = 50
        Me.txtCity.Size = New System.Drawing.Size(328, 22)
        Me.txtCity.TabIndex = 22
        Me.txtCity.Tag = "AUTO_DATAENTRY"
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl7.Location = New System.Drawing.Point(171, 484)
        Me.LabelControl7.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(27, 21)
        Me.LabelControl7.TabIndex = 17
        Me.LabelControl7.Text = "City"
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl8.Location = New System.Drawing.Point(163, 511)
        Me.LabelControl8.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(35, 21)
        Me.LabelControl8.TabIndex = 19
        Me.LabelControl8.Text = "State"
        '
        'txtZipCode
        '
        Me.txtZipCode.EnterMoveNextControl = true
        Me.txtZipCode.Location = New System.Drawing.Point(419, 512)
        Me.txtZipCode.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtZipCode.Name = "txtZipCode"
        Me.txtZipCode.Properties.Mask.EditMask = "00000"
        Me.txtZipCode.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Simple
        Me.txtZipCode.Properties.Mask.PlaceHolder = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtZipCode.Properties.Mask.ShowPlaceHolders = false
        Me.txtZipCode.Properties.MaxLength = 15
        Me.txtZipCode.Size = New System.Drawing.Size(122, 22)
        Me.txtZipCode.TabIndex = 26
        Me.txtZipCode.Tag = "AUTO_DATAENTRY"
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl9.Location = New System.Drawing.Point(351, 511)
        Me.LabelControl9.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(62, 21)
        Me.LabelControl9.TabIndex = 21
        Me.LabelControl9.Text = "Zip Code"
        '
        'txtTelephoneNumber
        '
        Me.txtTelephoneNumber.EnterMoveNextControl = true
        Me.txtTelephoneNumber.Location = New System.Drawing.Point(213, 581)
        Me.txtTelephoneNumber.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtTelephoneNumber.Name = "txtTelephoneNumber"
        Me.txtTelephoneNumber.Properties.Mask.EditMask = "(999) 000-0000"
        Me.txtTelephoneNumber.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Simple
        Me.txtTelephoneNumber.Properties.Mask.ShowPlaceHolders = false
        Me.txtTelephoneNumber.Properties.MaxLength = 20
        Me.txtTelephoneNumber.Size = New System.Drawing.Size(182, 22)
        Me.txtTelephoneNumber.TabIndex = 28
        Me.txtTelephoneNumber.Tag = "AUTO_DATAENTRY"
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl10.Location = New System.Drawing.Point(126, 580)
        Me.LabelControl10.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(72, 21)
        Me.LabelControl10.TabIndex = 27
        Me.LabelControl10.Text = "Telephone"
        '
        'txtFaxNumber
        '
        Me.txtFaxNumber.EnterMoveNextControl = true
        Me.txtFaxNumber.Location = New System.Drawing.Point(213, 651)
        Me.txtFaxNumber.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtFaxNumber.Name = "txtFaxNumber"
        Me.txtFaxNumber.Properties.Mask.EditMask = "(999) 000-0000"
        Me.txtFaxNumber.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Simple
        Me.txtFaxNumber.Properties.Mask.ShowPlaceHolders = false
        Me.txtFaxNumber.Properties.MaxLength = 20
        Me.txtFaxNumber.Size = New System.Drawing.Size(182, 22)
        Me.txtFaxNumber.TabIndex = 32
        Me.txtFaxNumber.Tag = "AUTO_DATAENTRY"
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl11.Location = New System.Drawing.Point(175, 650)
        Me.LabelControl11.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(23, 21)
        Me.LabelControl11.TabIndex = 31
        Me.LabelControl11.Text = "Fax"
        '
        'cmbState
        '
        Me.cmbState.EnterMoveNextControl = true
        Me.cmbState.Location = New System.Drawing.Point(213, 512)
        Me.cmbState.Name = "cmbState"
        Me.cmbState.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.cmbState.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbState.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("State", "State")})
        Me.cmbState.Properties.DisplayMember = "State"
        Me.cmbState.Properties.NullText = ""
        Me.cmbState.Properties.PopupFormMinSize = New System.Drawing.Size(68, 0)
        Me.cmbState.Properties.PopupSizeable = false
        Me.cmbState.Properties.PopupWidth = 68
        Me.cmbState.Properties.ShowFooter = false
        Me.cmbState.Properties.ShowHeader = false
        Me.cmbState.Properties.ShowLines = false
        Me.cmbState.Properties.ShowPopupShadow = false
        Me.cmbState.Properties.ValueMember = "State"
        Me.cmbState.Size = New System.Drawing.Size(77, 22)
        Me.cmbState.TabIndex = 24
        Me.cmbState.Tag = "AUTO_DATAENTRY"
        '
        'LabelControl13
        '
        Me.LabelControl13.Appearance.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.LabelControl13.Appearance.ForeColor = System.Drawing.Color.LightSlateGray
        Me.LabelControl13.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl13.LineLocation = DevExpress.XtraEditors.LineLocation.Bottom
        Me.LabelControl13.Location = New System.Drawing.Point(19, 547)
        Me.LabelControl13.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(80, 28)
        Me.LabelControl13.TabIndex = 26
        Me.LabelControl13.Tag = "AUTO_GROUPTITLE"
        Me.LabelControl13.Text = "Numbers"
        '
        'LabelControl12
        '
        Me.LabelControl12.Appearance.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.LabelControl12.Appearance.ForeColor = System.Drawing.Color.LightSlateGray
        Me.LabelControl12.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl12.LineLocation = DevExpress.XtraEditors.LineLocation.Bottom
        Me.LabelControl12.Location = New System.Drawing.Point(19, 400)
        Me.LabelControl12.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(70, 28)
        Me.LabelControl12.TabIndex = 12
        Me.LabelControl12.Tag = "AUTO_GROUPTITLE"
        Me.LabelControl12.Text = "Address"
        '
        'LabelControl14
        '
        Me.LabelControl14.Appearance.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.LabelControl14.Appearance.ForeColor = System.Drawing.Color.LightSlateGray
        Me.LabelControl14.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl14.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl14.Location = New System.Drawing.Point(19, 127)
        Me.LabelControl14.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.ShowLineShadow = false
        Me.LabelControl14.Size = New System.Drawing.Size(144, 28)
        Me.LabelControl14.TabIndex = 1
        Me.LabelControl14.Tag = "AUTO_GROUPTITLE"
        Me.LabelControl14.Text = "Contact  "
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Segoe UI", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.LabelControl3.Appearance.ForeColor = System.Drawing.Color.LightSlateGray
        Me.LabelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.LabelControl3.LineLocation = DevExpress.XtraEditors.LineLocation.Bottom
        Me.LabelControl3.Location = New System.Drawing.Point(19, 697)
        Me.LabelControl3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(107, 28)
        Me.LabelControl3.TabIndex = 23
        Me.LabelControl3.Tag = "AUTO_GROUPTITLE"
        Me.LabelControl3.Text = "Service Area"
        '
        'RadioGroupServiceArea
        '
        Me.RadioGroupServiceArea.Location = New System.Drawing.Point(472, 728)
        Me.RadioGroupServiceArea.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.RadioGroupServiceArea.Name = "RadioGroupServiceArea"
        Me.RadioGroupServiceArea.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.RadioGroupServiceArea.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.RadioGroupServiceArea.Properties.Appearance.Options.UseBackColor = true
        Me.RadioGroupServiceArea.Properties.Appearance.Options.UseFont = true
        Me.RadioGroupServiceArea.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.RadioGroupServiceArea.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem("Rural", "Rural"), New DevExpress.XtraEditors.Controls.RadioGroupItem("Urban", "Urban")})
        Me.RadioGroupServiceArea.Size = New System.Drawing.Size(144, 32)
        Me.RadioGroupServiceArea.TabIndex = 38
        Me.RadioGroupServiceArea.Tag = "AUTO_DATAENTRY"
        '
        'LblServiceArea
        '
        Me.LblServiceArea.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LblServiceArea.Appearance.Image = My.Resources.Resources.info20_blue
        Me.LblServiceArea.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblServiceArea.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LblServiceArea.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LblServiceArea.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.LblServiceArea.Location = New System.Drawing.Point(126, 732)
        Me.LblServiceArea.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblServiceArea.Name = "LblServiceArea"
        Me.LblServiceArea.Size = New System.Drawing.Size(311, 24)
        Me.LblServiceArea.TabIndex = 24
        Me.LblServiceArea.Text = "*What best describes your service area?"
        '
        'LabelControl16
        '
        Me.LabelControl16.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl16.Location = New System.Drawing.Point(132, 659)
        Me.LabelControl16.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(0, 21)
        Me.LabelControl16.TabIndex = 33
        '
        'txtCellNumber
        '
        Me.txtCellNumber.EnterMoveNextControl = true
        Me.txtCellNumber.Location = New System.Drawing.Point(213, 625)
        Me.txtCellNumber.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtCellNumber.Name = "txtCellNumber"
        Me.txtCellNumber.Properties.Mask.EditMask = "(999) 000-0000"
        Me.txtCellNumber.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Simple
        Me.txtCellNumber.Properties.Mask.ShowPlaceHolders = false
        Me.txtCellNumber.Properties.MaxLength = 20
        Me.txtCellNumber.Size = New System.Drawing.Size(182, 22)
        Me.txtCellNumber.TabIndex = 30
        Me.txtCellNumber.Tag = "AUTO_DATAENTRY"
        '
        'LabelControl17
        '
        Me.LabelControl17.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl17.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl17.Location = New System.Drawing.Point(93, 605)
        Me.LabelControl17.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(105, 42)
        Me.LabelControl17.TabIndex = 29
        Me.LabelControl17.Text = "EHR Champion"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"Cell Number"
        '
        'LabelControl18
        '
        Me.LabelControl18.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl18.Location = New System.Drawing.Point(109, 745)
        Me.LabelControl18.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(0, 21)
        Me.LabelControl18.TabIndex = 34
        '
        'LblEHRChampion
        '
        Me.LblEHRChampion.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LblEHRChampion.Appearance.Image = My.Resources.Resources.info20_blue
        Me.LblEHRChampion.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblEHRChampion.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LblEHRChampion.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LblEHRChampion.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.LblEHRChampion.Location = New System.Drawing.Point(33, 339)
        Me.LblEHRChampion.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LblEHRChampion.Name = "LblEHRChampion"
        Me.LblEHRChampion.Size = New System.Drawing.Size(165, 24)
        Me.LblEHRChampion.TabIndex = 35
        Me.LblEHRChampion.Tag = ""
        Me.LblEHRChampion.Text = "EHR Champion"
        '
        'LabelControl20
        '
        Me.LabelControl20.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl20.Location = New System.Drawing.Point(51, 366)
        Me.LabelControl20.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl20.Name = "LabelControl20"
        Me.LabelControl20.Size = New System.Drawing.Size(147, 21)
        Me.LabelControl20.TabIndex = 36
        Me.LabelControl20.Text = "EHR Champion Email"
        '
        'TxtEHRChampionEmail
        '
        Me.TxtEHRChampionEmail.EnterMoveNextControl = true
        Me.TxtEHRChampionEmail.Location = New System.Drawing.Point(213, 365)
        Me.TxtEHRChampionEmail.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtEHRChampionEmail.Name = "TxtEHRChampionEmail"
        Me.TxtEHRChampionEmail.Properties.MaxLength = 80
        Me.TxtEHRChampionEmail.Size = New System.Drawing.Size(328, 22)
        Me.TxtEHRChampionEmail.TabIndex = 16
        Me.TxtEHRChampionEmail.Tag = "AUTO_DATAENTRY"
        '
        'TxtEHRChampion
        '
        Me.TxtEHRChampion.EnterMoveNextControl = true
        Me.TxtEHRChampion.Location = New System.Drawing.Point(213, 339)
        Me.TxtEHRChampion.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtEHRChampion.Name = "TxtEHRChampion"
        Me.TxtEHRChampion.Properties.MaxLength = 80
        Me.TxtEHRChampion.Size = New System.Drawing.Size(328, 22)
        Me.TxtEHRChampion.TabIndex = 14
        Me.TxtEHRChampion.Tag = "AUTO_DATAENTRY"
        '
        'devButtonPopupChart
        '
        Me.devButtonPopupChart.Location = New System.Drawing.Point(493, 123)
        Me.devButtonPopupChart.Name = "devButtonPopupChart"
        Me.devButtonPopupChart.Size = New System.Drawing.Size(110, 37)
        Me.devButtonPopupChart.TabIndex = 39
        Me.devButtonPopupChart.Text = "Popup Chart"
        Me.devButtonPopupChart.Visible = false
        '
        'devLabelPageTitle
        '
        Me.devLabelPageTitle.Appearance.Font = New System.Drawing.Font("Segoe UI", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.devLabelPageTitle.Appearance.ForeColor = System.Drawing.Color.LightSlateGray
        Me.devLabelPageTitle.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.devLabelPageTitle.LineLocation = DevExpress.XtraEditors.LineLocation.Bottom
        Me.devLabelPageTitle.Location = New System.Drawing.Point(19, 31)
        Me.devLabelPageTitle.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devLabelPageTitle.Name = "devLabelPageTitle"
        Me.devLabelPageTitle.Size = New System.Drawing.Size(101, 31)
        Me.devLabelPageTitle.TabIndex = 40
        Me.devLabelPageTitle.Tag = "AUTO_PAGETITLE"
        Me.devLabelPageTitle.Text = "Page Title"
        '
        'ToolTipController1
        '
        Me.ToolTipController1.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ToolTipController1.Appearance.Options.UseBackColor = true
        '
        'CommonStepContactInformation
        '
        Me.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Appearance.Options.UseBackColor = true
        Me.Name = "CommonStepContactInformation"
        Me.Size = New System.Drawing.Size(782, 809)
        Me.ScrollableControl.ResumeLayout(false)
        Me.ScrollableControl.PerformLayout
        CType(Me.txtPracticeName.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.txtContactPerson.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.txtContactEmail.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.txtEHRDirecotr.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.txtEHRDirectorEmail.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.txtStreetAddress1.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.txtStreetAddress2.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.txtCity.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.txtZipCode.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.txtTelephoneNumber.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.txtFaxNumber.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.cmbState.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.RadioGroupServiceArea.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.txtCellNumber.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TxtEHRChampionEmail.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TxtEHRChampion.Properties,System.ComponentModel.ISupportInitialize).EndInit
        Me.ResumeLayout(false)

End Sub
    Friend WithEvents lblInstruction As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblPracticeName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtPracticeName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtEHRDirectorEmail As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtEHRDirecotr As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblEHRDirector As DevExpress.XtraEditors.LabelControl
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
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RadioGroupServiceArea As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents LblServiceArea As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl16 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCellNumber As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl18 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtEHRChampion As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtEHRChampionEmail As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl20 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LblEHRChampion As DevExpress.XtraEditors.LabelControl
    Friend WithEvents devButtonPopupChart As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents devLabelPageTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ToolTipController1 As DevExpress.Utils.ToolTipController

End Class
