<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ProviderIncentiveStepCheckEligibility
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
        Me.cmbMedicareProvider = New DevExpress.XtraEditors.LookUpEdit()
        Me.cmbMedicaidProvider = New DevExpress.XtraEditors.LookUpEdit()
        Me.cmbState = New DevExpress.XtraEditors.LookUpEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.devLabelPageTitle = New DevExpress.XtraEditors.LabelControl()
        Me.lblInstruction = New DevExpress.XtraEditors.LabelControl()
        Me.ScrollableControl.SuspendLayout()
        CType(Me.cmbMedicareProvider.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbMedicaidProvider.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbState.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ScrollableControl
        '
        Me.ScrollableControl.Appearance.BackColor = System.Drawing.Color.DarkGray
        Me.ScrollableControl.Appearance.Options.UseBackColor = True
        Me.ScrollableControl.Controls.Add(Me.devLabelPageTitle)
        Me.ScrollableControl.Controls.Add(Me.lblInstruction)
        Me.ScrollableControl.Controls.Add(Me.cmbState)
        Me.ScrollableControl.Controls.Add(Me.LabelControl1)
        Me.ScrollableControl.Controls.Add(Me.cmbMedicareProvider)
        Me.ScrollableControl.Controls.Add(Me.LabelControl2)
        Me.ScrollableControl.Controls.Add(Me.LabelControl4)
        Me.ScrollableControl.Controls.Add(Me.cmbMedicaidProvider)
        Me.ScrollableControl.FireScrollEventOnMouseWheel = True
        Me.ScrollableControl.Tag = "AUTO_DATAENTRY"
        '
        'cmbMedicareProvider
        '
        Me.cmbMedicareProvider.Location = New System.Drawing.Point(497, 205)
        Me.cmbMedicareProvider.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbMedicareProvider.Name = "cmbMedicareProvider"
        Me.cmbMedicareProvider.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbMedicareProvider.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Display", "Display"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Value", "Value", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default])})
        Me.cmbMedicareProvider.Properties.DisplayMember = "Display"
        Me.cmbMedicareProvider.Properties.DropDownRows = 2
        Me.cmbMedicareProvider.Properties.NullText = ""
        Me.cmbMedicareProvider.Properties.PopupFormMinSize = New System.Drawing.Size(68, 0)
        Me.cmbMedicareProvider.Properties.PopupSizeable = False
        Me.cmbMedicareProvider.Properties.PopupWidth = 68
        Me.cmbMedicareProvider.Properties.ShowFooter = False
        Me.cmbMedicareProvider.Properties.ShowHeader = False
        Me.cmbMedicareProvider.Properties.ShowLines = False
        Me.cmbMedicareProvider.Properties.ShowPopupShadow = False
        Me.cmbMedicareProvider.Properties.ValueMember = "Value"
        Me.cmbMedicareProvider.Size = New System.Drawing.Size(90, 22)
        Me.cmbMedicareProvider.TabIndex = 52
        Me.cmbMedicareProvider.Tag = "AUTO_DATAENTRY"
        '
        'cmbMedicaidProvider
        '
        Me.cmbMedicaidProvider.Location = New System.Drawing.Point(497, 175)
        Me.cmbMedicaidProvider.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbMedicaidProvider.Name = "cmbMedicaidProvider"
        Me.cmbMedicaidProvider.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbMedicaidProvider.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Display", 5, "Display"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Value", "Value", 5, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default])})
        Me.cmbMedicaidProvider.Properties.DisplayMember = "Display"
        Me.cmbMedicaidProvider.Properties.DropDownRows = 2
        Me.cmbMedicaidProvider.Properties.NullText = ""
        Me.cmbMedicaidProvider.Properties.PopupFormMinSize = New System.Drawing.Size(68, 0)
        Me.cmbMedicaidProvider.Properties.PopupSizeable = False
        Me.cmbMedicaidProvider.Properties.PopupWidth = 68
        Me.cmbMedicaidProvider.Properties.ShowFooter = False
        Me.cmbMedicaidProvider.Properties.ShowHeader = False
        Me.cmbMedicaidProvider.Properties.ShowLines = False
        Me.cmbMedicaidProvider.Properties.ShowPopupShadow = False
        Me.cmbMedicaidProvider.Properties.ValueMember = "Value"
        Me.cmbMedicaidProvider.Size = New System.Drawing.Size(90, 22)
        Me.cmbMedicaidProvider.TabIndex = 51
        Me.cmbMedicaidProvider.Tag = "AUTO_DATAENTRY"
        '
        'cmbState
        '
        Me.cmbState.Location = New System.Drawing.Point(497, 237)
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
        Me.cmbState.TabIndex = 53
        Me.cmbState.Tag = "AUTO_DATAENTRY"
        '
        'LabelControl4
        '
        Me.LabelControl4.AllowHtmlString = True
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl4.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LabelControl4.Location = New System.Drawing.Point(180, 200)
        Me.LabelControl4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(305, 21)
        Me.LabelControl4.TabIndex = 56
        Me.LabelControl4.Text = "*Are you a participating Medi<b>care</b> Provider?"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LabelControl2.Location = New System.Drawing.Point(273, 236)
        Me.LabelControl2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(212, 21)
        Me.LabelControl2.TabIndex = 55
        Me.LabelControl2.Text = "*In what state do you practice?"
        '
        'LabelControl1
        '
        Me.LabelControl1.AllowHtmlString = True
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LabelControl1.Location = New System.Drawing.Point(180, 170)
        Me.LabelControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(305, 21)
        Me.LabelControl1.TabIndex = 54
        Me.LabelControl1.Text = "*Are you a participating Medi<b>caid</b> Provider?"
        '
        'devLabelPageTitle
        '
        Me.devLabelPageTitle.Appearance.Font = New System.Drawing.Font("Segoe UI", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.devLabelPageTitle.Appearance.ForeColor = System.Drawing.Color.LightSlateGray
        Me.devLabelPageTitle.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.devLabelPageTitle.LineLocation = DevExpress.XtraEditors.LineLocation.Bottom
        Me.devLabelPageTitle.Location = New System.Drawing.Point(19, 28)
        Me.devLabelPageTitle.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devLabelPageTitle.Name = "devLabelPageTitle"
        Me.devLabelPageTitle.Size = New System.Drawing.Size(101, 31)
        Me.devLabelPageTitle.TabIndex = 58
        Me.devLabelPageTitle.Tag = "AUTO_PAGETITLE"
        Me.devLabelPageTitle.Text = "Page Title"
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
        Me.lblInstruction.Location = New System.Drawing.Point(19, 64)
        Me.lblInstruction.MinimumSize = New System.Drawing.Size(600, 37)
        Me.lblInstruction.Name = "lblInstruction"
        Me.lblInstruction.Size = New System.Drawing.Size(733, 37)
        Me.lblInstruction.TabIndex = 57
        Me.lblInstruction.Tag = "AUTO_STEPINSTRUCTION"
        Me.lblInstruction.Text = "<Step instruction text read from db>"
        '
        'ProviderIncentiveStepCheckEligibility
        '
        Me.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Appearance.Options.UseBackColor = True
        Me.Name = "ProviderIncentiveStepCheckEligibility"
        Me.ScrollableControl.ResumeLayout(False)
        Me.ScrollableControl.PerformLayout()
        CType(Me.cmbMedicareProvider.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbMedicaidProvider.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbState.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmbMedicareProvider As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents cmbMedicaidProvider As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents cmbState As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents devLabelPageTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblInstruction As DevExpress.XtraEditors.LabelControl

End Class
