<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CommonStepDiseasesAndConditions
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
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.devLookupDisease1 = New DevExpress.XtraEditors.LookUpEdit()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl20 = New DevExpress.XtraEditors.LabelControl()
        Me.txtSpecialityOther = New DevExpress.XtraEditors.TextEdit()
        Me.TxtSpecifyOther2 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl21 = New DevExpress.XtraEditors.LabelControl()
        Me.devLookupDisease2 = New DevExpress.XtraEditors.LookUpEdit()
        Me.devLookupDisease3 = New DevExpress.XtraEditors.LookUpEdit()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.TxtSpecifyOther1 = New DevExpress.XtraEditors.TextEdit()
        Me.devLabelPageTitle = New DevExpress.XtraEditors.LabelControl()
        Me.lblInstruction = New DevExpress.XtraEditors.LabelControl()
        Me.lblHelpLink = New DevExpress.XtraEditors.LabelControl()
        Me.ScrollableControl.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.devLookupDisease1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSpecialityOther.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtSpecifyOther2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devLookupDisease2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devLookupDisease3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtSpecifyOther1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ScrollableControl
        '
        Me.ScrollableControl.Appearance.BackColor = System.Drawing.Color.DarkGray
        Me.ScrollableControl.Appearance.Options.UseBackColor = True
        Me.ScrollableControl.Controls.Add(Me.lblHelpLink)
        Me.ScrollableControl.Controls.Add(Me.devLabelPageTitle)
        Me.ScrollableControl.Controls.Add(Me.lblInstruction)
        Me.ScrollableControl.Controls.Add(Me.PanelControl1)
        Me.ScrollableControl.FireScrollEventOnMouseWheel = True
        Me.ScrollableControl.Size = New System.Drawing.Size(782, 384)
        '
        'PanelControl1
        '
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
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
        Me.PanelControl1.Location = New System.Drawing.Point(19, 122)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(722, 248)
        Me.PanelControl1.TabIndex = 53
        '
        'devLookupDisease1
        '
        Me.devLookupDisease1.Location = New System.Drawing.Point(217, 54)
        Me.devLookupDisease1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devLookupDisease1.Name = "devLookupDisease1"
        Me.devLookupDisease1.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.devLookupDisease1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.devLookupDisease1.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Description", "Description", 80, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.Ascending)})
        Me.devLookupDisease1.Properties.DisplayMember = "Description"
        Me.devLookupDisease1.Properties.DropDownRows = 12
        Me.devLookupDisease1.Properties.NullText = ""
        Me.devLookupDisease1.Properties.ShowFooter = False
        Me.devLookupDisease1.Properties.ShowHeader = False
        Me.devLookupDisease1.Properties.ShowPopupShadow = False
        Me.devLookupDisease1.Properties.SortColumnIndex = -1
        Me.devLookupDisease1.Properties.ValueMember = "Description"
        Me.devLookupDisease1.Size = New System.Drawing.Size(359, 22)
        Me.devLookupDisease1.TabIndex = 24
        Me.devLookupDisease1.Tag = "AUTO_DATAENTRY"
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl11.Location = New System.Drawing.Point(60, 53)
        Me.LabelControl11.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(151, 21)
        Me.LabelControl11.TabIndex = 23
        Me.LabelControl11.Text = "*Disease or Condition"
        '
        'LabelControl12
        '
        Me.LabelControl12.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl12.Location = New System.Drawing.Point(3, 11)
        Me.LabelControl12.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(467, 21)
        Me.LabelControl12.TabIndex = 30
        Me.LabelControl12.Text = "Select the top common diseases or conditions seen in your practice."
        '
        'LabelControl16
        '
        Me.LabelControl16.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl16.Location = New System.Drawing.Point(73, 149)
        Me.LabelControl16.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(0, 21)
        Me.LabelControl16.TabIndex = 33
        '
        'LabelControl20
        '
        Me.LabelControl20.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl20.Location = New System.Drawing.Point(161, 213)
        Me.LabelControl20.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl20.Name = "LabelControl20"
        Me.LabelControl20.Size = New System.Drawing.Size(50, 21)
        Me.LabelControl20.TabIndex = 48
        Me.LabelControl20.Text = "Specify"
        '
        'txtSpecialityOther
        '
        Me.txtSpecialityOther.Enabled = False
        Me.txtSpecialityOther.EnterMoveNextControl = True
        Me.txtSpecialityOther.Location = New System.Drawing.Point(217, 80)
        Me.txtSpecialityOther.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtSpecialityOther.Name = "txtSpecialityOther"
        Me.txtSpecialityOther.Properties.MaxLength = 20
        Me.txtSpecialityOther.Size = New System.Drawing.Size(277, 22)
        Me.txtSpecialityOther.TabIndex = 35
        Me.txtSpecialityOther.Tag = "AUTO_DATAENTRY"
        '
        'TxtSpecifyOther2
        '
        Me.TxtSpecifyOther2.Enabled = False
        Me.TxtSpecifyOther2.EnterMoveNextControl = True
        Me.TxtSpecifyOther2.Location = New System.Drawing.Point(217, 214)
        Me.TxtSpecifyOther2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtSpecifyOther2.Name = "TxtSpecifyOther2"
        Me.TxtSpecifyOther2.Properties.MaxLength = 20
        Me.TxtSpecifyOther2.Size = New System.Drawing.Size(277, 22)
        Me.TxtSpecifyOther2.TabIndex = 47
        Me.TxtSpecifyOther2.Tag = "AUTO_DATAENTRY"
        '
        'LabelControl17
        '
        Me.LabelControl17.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl17.Location = New System.Drawing.Point(161, 79)
        Me.LabelControl17.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(50, 21)
        Me.LabelControl17.TabIndex = 36
        Me.LabelControl17.Text = "Specify"
        '
        'LabelControl21
        '
        Me.LabelControl21.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl21.Location = New System.Drawing.Point(67, 187)
        Me.LabelControl21.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl21.Name = "LabelControl21"
        Me.LabelControl21.Size = New System.Drawing.Size(144, 21)
        Me.LabelControl21.TabIndex = 45
        Me.LabelControl21.Text = "Disease or Condition"
        '
        'devLookupDisease2
        '
        Me.devLookupDisease2.Location = New System.Drawing.Point(217, 122)
        Me.devLookupDisease2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devLookupDisease2.Name = "devLookupDisease2"
        Me.devLookupDisease2.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.devLookupDisease2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.devLookupDisease2.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Description", 80, "Description")})
        Me.devLookupDisease2.Properties.DisplayMember = "Description"
        Me.devLookupDisease2.Properties.DropDownRows = 12
        Me.devLookupDisease2.Properties.NullText = ""
        Me.devLookupDisease2.Properties.ShowFooter = False
        Me.devLookupDisease2.Properties.ShowHeader = False
        Me.devLookupDisease2.Properties.ShowPopupShadow = False
        Me.devLookupDisease2.Properties.SortColumnIndex = -1
        Me.devLookupDisease2.Properties.ValueMember = "Description"
        Me.devLookupDisease2.Size = New System.Drawing.Size(359, 22)
        Me.devLookupDisease2.TabIndex = 42
        Me.devLookupDisease2.Tag = "AUTO_DATAENTRY"
        '
        'devLookupDisease3
        '
        Me.devLookupDisease3.Location = New System.Drawing.Point(217, 188)
        Me.devLookupDisease3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devLookupDisease3.Name = "devLookupDisease3"
        Me.devLookupDisease3.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.devLookupDisease3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.devLookupDisease3.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Description", 80, "Description")})
        Me.devLookupDisease3.Properties.DisplayMember = "Description"
        Me.devLookupDisease3.Properties.DropDownRows = 12
        Me.devLookupDisease3.Properties.NullText = ""
        Me.devLookupDisease3.Properties.ShowFooter = False
        Me.devLookupDisease3.Properties.ShowHeader = False
        Me.devLookupDisease3.Properties.ShowPopupShadow = False
        Me.devLookupDisease3.Properties.SortColumnIndex = -1
        Me.devLookupDisease3.Properties.ValueMember = "Description"
        Me.devLookupDisease3.Size = New System.Drawing.Size(359, 22)
        Me.devLookupDisease3.TabIndex = 46
        Me.devLookupDisease3.Tag = "AUTO_DATAENTRY"
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl10.Location = New System.Drawing.Point(67, 121)
        Me.LabelControl10.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(144, 21)
        Me.LabelControl10.TabIndex = 41
        Me.LabelControl10.Text = "Disease or Condition"
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl9.Location = New System.Drawing.Point(161, 149)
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
        Me.TxtSpecifyOther1.Location = New System.Drawing.Point(217, 148)
        Me.TxtSpecifyOther1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TxtSpecifyOther1.Name = "TxtSpecifyOther1"
        Me.TxtSpecifyOther1.Properties.MaxLength = 20
        Me.TxtSpecifyOther1.Size = New System.Drawing.Size(277, 22)
        Me.TxtSpecifyOther1.TabIndex = 43
        Me.TxtSpecifyOther1.Tag = "AUTO_DATAENTRY"
        '
        'devLabelPageTitle
        '
        Me.devLabelPageTitle.Appearance.Font = New System.Drawing.Font("Segoe UI", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.devLabelPageTitle.Appearance.ForeColor = System.Drawing.Color.LightSlateGray
        Me.devLabelPageTitle.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.devLabelPageTitle.LineLocation = DevExpress.XtraEditors.LineLocation.Far
        Me.devLabelPageTitle.Location = New System.Drawing.Point(19, 16)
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
        Me.lblInstruction.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblInstruction.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInstruction.Appearance.ForeColor = System.Drawing.Color.Black
        Me.lblInstruction.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblInstruction.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblInstruction.Location = New System.Drawing.Point(19, 52)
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
        Me.lblHelpLink.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Underline)
        Me.lblHelpLink.Appearance.Image = My.Resources.Resources.infoIcon
        Me.lblHelpLink.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblHelpLink.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.lblHelpLink.Location = New System.Drawing.Point(695, 23)
        Me.lblHelpLink.Margin = New System.Windows.Forms.Padding(0)
        Me.lblHelpLink.MaximumSize = New System.Drawing.Size(350, 46)
        Me.lblHelpLink.Name = "lblHelpLink"
        Me.lblHelpLink.Size = New System.Drawing.Size(57, 24)
        Me.lblHelpLink.TabIndex = 73
        Me.lblHelpLink.Tag = "AUTO_STEPHELP"
        Me.lblHelpLink.Text = "&Help"
        '
        'CommonStepDiseasesAndConditions
        '
        Me.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Appearance.Options.UseBackColor = True
        Me.Name = "CommonStepDiseasesAndConditions"
        Me.Size = New System.Drawing.Size(782, 384)
        Me.ScrollableControl.ResumeLayout(False)
        Me.ScrollableControl.PerformLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.devLookupDisease1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSpecialityOther.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtSpecifyOther2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devLookupDisease2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devLookupDisease3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtSpecifyOther1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents devLookupDisease1 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl16 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl20 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtSpecialityOther As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TxtSpecifyOther2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl21 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents devLookupDisease2 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents devLookupDisease3 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TxtSpecifyOther1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents devLabelPageTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblInstruction As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblHelpLink As DevExpress.XtraEditors.LabelControl

End Class
