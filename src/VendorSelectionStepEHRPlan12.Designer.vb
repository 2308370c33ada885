<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class VendorSelectionStepEHRPlan12
    Inherits RendaVia.ToolStepControl

    'Control overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Control Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Component Designer
    'It can be modified using the Component Designer.  Do not modify it
    'using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.devMemoDecisionMakerEmail = New DevExpress.XtraEditors.MemoEdit()
        Me.devMemoProjectManagerEmail = New DevExpress.XtraEditors.MemoEdit()
        Me.devMemoProjectChampionEmail = New DevExpress.XtraEditors.MemoEdit()
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl()
        Me.devMemoDecisionMakerAddress = New DevExpress.XtraEditors.MemoEdit()
        Me.devMemoDecisionMakerCPhone = New DevExpress.XtraEditors.MemoEdit()
        Me.devMemoDecisionMakerPhone = New DevExpress.XtraEditors.MemoEdit()
        Me.devMemoDecisionMakerName = New DevExpress.XtraEditors.MemoEdit()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.devMemoProjectManagerCPhone = New DevExpress.XtraEditors.MemoEdit()
        Me.devMemoProjectChampionCPhone = New DevExpress.XtraEditors.MemoEdit()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.devMemoProjectManagerAddress = New DevExpress.XtraEditors.MemoEdit()
        Me.devMemoProjectManagerPhone = New DevExpress.XtraEditors.MemoEdit()
        Me.devMemoProjectManagerName = New DevExpress.XtraEditors.MemoEdit()
        Me.LabelControl25 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl24 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl23 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl22 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl20 = New DevExpress.XtraEditors.LabelControl()
        Me.devMemoProjectChampionAddress = New DevExpress.XtraEditors.MemoEdit()
        Me.devMemoProjectChampionPhone = New DevExpress.XtraEditors.MemoEdit()
        Me.devMemoProjectChampionName = New DevExpress.XtraEditors.MemoEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.lblHelpLink = New DevExpress.XtraEditors.LabelControl()
        Me.ScrollableControl.SuspendLayout()
        CType(Me.devMemoDecisionMakerEmail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devMemoProjectManagerEmail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devMemoProjectChampionEmail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devMemoDecisionMakerAddress.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devMemoDecisionMakerCPhone.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devMemoDecisionMakerPhone.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devMemoDecisionMakerName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devMemoProjectManagerCPhone.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devMemoProjectChampionCPhone.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devMemoProjectManagerAddress.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devMemoProjectManagerPhone.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devMemoProjectManagerName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devMemoProjectChampionAddress.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devMemoProjectChampionPhone.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devMemoProjectChampionName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ScrollableControl
        '
        Me.ScrollableControl.Appearance.BackColor = System.Drawing.Color.DarkGray
        Me.ScrollableControl.Appearance.Options.UseBackColor = True
        Me.ScrollableControl.Controls.Add(Me.lblHelpLink)
        Me.ScrollableControl.Controls.Add(Me.LabelControl2)
        Me.ScrollableControl.Controls.Add(Me.LabelControl1)
        Me.ScrollableControl.Controls.Add(Me.devMemoDecisionMakerEmail)
        Me.ScrollableControl.Controls.Add(Me.devMemoProjectManagerEmail)
        Me.ScrollableControl.Controls.Add(Me.devMemoProjectChampionEmail)
        Me.ScrollableControl.Controls.Add(Me.LabelControl18)
        Me.ScrollableControl.Controls.Add(Me.devMemoDecisionMakerAddress)
        Me.ScrollableControl.Controls.Add(Me.devMemoDecisionMakerCPhone)
        Me.ScrollableControl.Controls.Add(Me.devMemoDecisionMakerPhone)
        Me.ScrollableControl.Controls.Add(Me.devMemoDecisionMakerName)
        Me.ScrollableControl.Controls.Add(Me.LabelControl14)
        Me.ScrollableControl.Controls.Add(Me.devMemoProjectManagerCPhone)
        Me.ScrollableControl.Controls.Add(Me.devMemoProjectChampionCPhone)
        Me.ScrollableControl.Controls.Add(Me.LabelControl13)
        Me.ScrollableControl.Controls.Add(Me.devMemoProjectManagerAddress)
        Me.ScrollableControl.Controls.Add(Me.devMemoProjectManagerPhone)
        Me.ScrollableControl.Controls.Add(Me.devMemoProjectManagerName)
        Me.ScrollableControl.Controls.Add(Me.LabelControl25)
        Me.ScrollableControl.Controls.Add(Me.LabelControl24)
        Me.ScrollableControl.Controls.Add(Me.LabelControl23)
        Me.ScrollableControl.Controls.Add(Me.LabelControl22)
        Me.ScrollableControl.Controls.Add(Me.LabelControl20)
        Me.ScrollableControl.Controls.Add(Me.devMemoProjectChampionAddress)
        Me.ScrollableControl.Controls.Add(Me.devMemoProjectChampionPhone)
        Me.ScrollableControl.Controls.Add(Me.devMemoProjectChampionName)
        Me.ScrollableControl.Controls.Add(Me.LabelControl6)
        Me.ScrollableControl.FireScrollEventOnMouseWheel = True
        '
        'devMemoDecisionMakerEmail
        '
        Me.devMemoDecisionMakerEmail.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.devMemoDecisionMakerEmail.Location = New System.Drawing.Point(593, 163)
        Me.devMemoDecisionMakerEmail.MaximumSize = New System.Drawing.Size(249, 45)
        Me.devMemoDecisionMakerEmail.MinimumSize = New System.Drawing.Size(149, 41)
        Me.devMemoDecisionMakerEmail.Name = "devMemoDecisionMakerEmail"
        Me.devMemoDecisionMakerEmail.Size = New System.Drawing.Size(170, 45)
        Me.devMemoDecisionMakerEmail.TabIndex = 181
        Me.devMemoDecisionMakerEmail.Tag = "AUTO_DATAENTRY"
        Me.devMemoDecisionMakerEmail.UseOptimizedRendering = True
        '
        'devMemoProjectManagerEmail
        '
        Me.devMemoProjectManagerEmail.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.devMemoProjectManagerEmail.Location = New System.Drawing.Point(593, 221)
        Me.devMemoProjectManagerEmail.MaximumSize = New System.Drawing.Size(249, 45)
        Me.devMemoProjectManagerEmail.MinimumSize = New System.Drawing.Size(149, 41)
        Me.devMemoProjectManagerEmail.Name = "devMemoProjectManagerEmail"
        Me.devMemoProjectManagerEmail.Size = New System.Drawing.Size(170, 45)
        Me.devMemoProjectManagerEmail.TabIndex = 189
        Me.devMemoProjectManagerEmail.Tag = "AUTO_DATAENTRY"
        Me.devMemoProjectManagerEmail.UseOptimizedRendering = True
        '
        'devMemoProjectChampionEmail
        '
        Me.devMemoProjectChampionEmail.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.devMemoProjectChampionEmail.Location = New System.Drawing.Point(593, 276)
        Me.devMemoProjectChampionEmail.MaximumSize = New System.Drawing.Size(249, 45)
        Me.devMemoProjectChampionEmail.MinimumSize = New System.Drawing.Size(149, 41)
        Me.devMemoProjectChampionEmail.Name = "devMemoProjectChampionEmail"
        Me.devMemoProjectChampionEmail.Size = New System.Drawing.Size(170, 45)
        Me.devMemoProjectChampionEmail.TabIndex = 195
        Me.devMemoProjectChampionEmail.Tag = "AUTO_DATAENTRY"
        Me.devMemoProjectChampionEmail.UseOptimizedRendering = True
        '
        'LabelControl18
        '
        Me.LabelControl18.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl18.Location = New System.Drawing.Point(593, 133)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(38, 21)
        Me.LabelControl18.TabIndex = 200
        Me.LabelControl18.Text = "Email"
        '
        'devMemoDecisionMakerAddress
        '
        Me.devMemoDecisionMakerAddress.Location = New System.Drawing.Point(227, 162)
        Me.devMemoDecisionMakerAddress.Name = "devMemoDecisionMakerAddress"
        Me.devMemoDecisionMakerAddress.Size = New System.Drawing.Size(141, 43)
        Me.devMemoDecisionMakerAddress.TabIndex = 178
        Me.devMemoDecisionMakerAddress.Tag = "AUTO_DATAENTRY"
        Me.devMemoDecisionMakerAddress.UseOptimizedRendering = True
        '
        'devMemoDecisionMakerCPhone
        '
        Me.devMemoDecisionMakerCPhone.Location = New System.Drawing.Point(491, 161)
        Me.devMemoDecisionMakerCPhone.Name = "devMemoDecisionMakerCPhone"
        Me.devMemoDecisionMakerCPhone.Size = New System.Drawing.Size(96, 45)
        Me.devMemoDecisionMakerCPhone.TabIndex = 180
        Me.devMemoDecisionMakerCPhone.Tag = "AUTO_DATAENTRY"
        Me.devMemoDecisionMakerCPhone.UseOptimizedRendering = True
        '
        'devMemoDecisionMakerPhone
        '
        Me.devMemoDecisionMakerPhone.Location = New System.Drawing.Point(376, 161)
        Me.devMemoDecisionMakerPhone.Name = "devMemoDecisionMakerPhone"
        Me.devMemoDecisionMakerPhone.Size = New System.Drawing.Size(108, 45)
        Me.devMemoDecisionMakerPhone.TabIndex = 179
        Me.devMemoDecisionMakerPhone.Tag = "AUTO_DATAENTRY"
        Me.devMemoDecisionMakerPhone.UseOptimizedRendering = True
        '
        'devMemoDecisionMakerName
        '
        Me.devMemoDecisionMakerName.Location = New System.Drawing.Point(100, 164)
        Me.devMemoDecisionMakerName.Name = "devMemoDecisionMakerName"
        Me.devMemoDecisionMakerName.Size = New System.Drawing.Size(121, 43)
        Me.devMemoDecisionMakerName.TabIndex = 177
        Me.devMemoDecisionMakerName.Tag = "AUTO_DATAENTRY"
        Me.devMemoDecisionMakerName.UseOptimizedRendering = True
        '
        'LabelControl14
        '
        Me.LabelControl14.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl14.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl14.Location = New System.Drawing.Point(19, 160)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(66, 42)
        Me.LabelControl14.TabIndex = 176
        Me.LabelControl14.Text = "Decision Maker"
        '
        'devMemoProjectManagerCPhone
        '
        Me.devMemoProjectManagerCPhone.Location = New System.Drawing.Point(492, 223)
        Me.devMemoProjectManagerCPhone.Name = "devMemoProjectManagerCPhone"
        Me.devMemoProjectManagerCPhone.Size = New System.Drawing.Size(95, 39)
        Me.devMemoProjectManagerCPhone.TabIndex = 188
        Me.devMemoProjectManagerCPhone.Tag = "AUTO_DATAENTRY"
        Me.devMemoProjectManagerCPhone.UseOptimizedRendering = True
        '
        'devMemoProjectChampionCPhone
        '
        Me.devMemoProjectChampionCPhone.Location = New System.Drawing.Point(492, 278)
        Me.devMemoProjectChampionCPhone.Name = "devMemoProjectChampionCPhone"
        Me.devMemoProjectChampionCPhone.Size = New System.Drawing.Size(95, 41)
        Me.devMemoProjectChampionCPhone.TabIndex = 194
        Me.devMemoProjectChampionCPhone.Tag = "AUTO_DATAENTRY"
        Me.devMemoProjectChampionCPhone.UseOptimizedRendering = True
        '
        'LabelControl13
        '
        Me.LabelControl13.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl13.Location = New System.Drawing.Point(492, 133)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(26, 21)
        Me.LabelControl13.TabIndex = 199
        Me.LabelControl13.Text = "Cell"
        '
        'devMemoProjectManagerAddress
        '
        Me.devMemoProjectManagerAddress.Location = New System.Drawing.Point(229, 221)
        Me.devMemoProjectManagerAddress.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devMemoProjectManagerAddress.Name = "devMemoProjectManagerAddress"
        Me.devMemoProjectManagerAddress.Properties.AcceptsTab = True
        Me.devMemoProjectManagerAddress.Size = New System.Drawing.Size(139, 41)
        Me.devMemoProjectManagerAddress.TabIndex = 184
        Me.devMemoProjectManagerAddress.Tag = "AUTO_DATAENTRY"
        Me.devMemoProjectManagerAddress.UseOptimizedRendering = True
        '
        'devMemoProjectManagerPhone
        '
        Me.devMemoProjectManagerPhone.Location = New System.Drawing.Point(376, 223)
        Me.devMemoProjectManagerPhone.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devMemoProjectManagerPhone.Name = "devMemoProjectManagerPhone"
        Me.devMemoProjectManagerPhone.Properties.AcceptsTab = True
        Me.devMemoProjectManagerPhone.Size = New System.Drawing.Size(110, 41)
        Me.devMemoProjectManagerPhone.TabIndex = 185
        Me.devMemoProjectManagerPhone.Tag = "AUTO_DATAENTRY"
        Me.devMemoProjectManagerPhone.UseOptimizedRendering = True
        '
        'devMemoProjectManagerName
        '
        Me.devMemoProjectManagerName.Location = New System.Drawing.Point(100, 221)
        Me.devMemoProjectManagerName.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devMemoProjectManagerName.Name = "devMemoProjectManagerName"
        Me.devMemoProjectManagerName.Properties.AcceptsTab = True
        Me.devMemoProjectManagerName.Size = New System.Drawing.Size(122, 43)
        Me.devMemoProjectManagerName.TabIndex = 183
        Me.devMemoProjectManagerName.Tag = "AUTO_DATAENTRY"
        Me.devMemoProjectManagerName.UseOptimizedRendering = True
        '
        'LabelControl25
        '
        Me.LabelControl25.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl25.Location = New System.Drawing.Point(229, 133)
        Me.LabelControl25.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl25.Name = "LabelControl25"
        Me.LabelControl25.Size = New System.Drawing.Size(56, 21)
        Me.LabelControl25.TabIndex = 198
        Me.LabelControl25.Text = "Address"
        '
        'LabelControl24
        '
        Me.LabelControl24.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl24.Location = New System.Drawing.Point(380, 133)
        Me.LabelControl24.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl24.Name = "LabelControl24"
        Me.LabelControl24.Size = New System.Drawing.Size(44, 21)
        Me.LabelControl24.TabIndex = 197
        Me.LabelControl24.Text = "Phone"
        '
        'LabelControl23
        '
        Me.LabelControl23.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl23.Location = New System.Drawing.Point(101, 133)
        Me.LabelControl23.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl23.Name = "LabelControl23"
        Me.LabelControl23.Size = New System.Drawing.Size(42, 21)
        Me.LabelControl23.TabIndex = 196
        Me.LabelControl23.Text = "Name"
        '
        'LabelControl22
        '
        Me.LabelControl22.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl22.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl22.Location = New System.Drawing.Point(19, 220)
        Me.LabelControl22.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl22.Name = "LabelControl22"
        Me.LabelControl22.Size = New System.Drawing.Size(74, 42)
        Me.LabelControl22.TabIndex = 182
        Me.LabelControl22.Text = "Project Manager"
        '
        'LabelControl20
        '
        Me.LabelControl20.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.LabelControl20.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl20.Location = New System.Drawing.Point(19, 275)
        Me.LabelControl20.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl20.Name = "LabelControl20"
        Me.LabelControl20.Size = New System.Drawing.Size(74, 42)
        Me.LabelControl20.TabIndex = 190
        Me.LabelControl20.Text = "Project Champion"
        '
        'devMemoProjectChampionAddress
        '
        Me.devMemoProjectChampionAddress.Location = New System.Drawing.Point(229, 278)
        Me.devMemoProjectChampionAddress.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devMemoProjectChampionAddress.Name = "devMemoProjectChampionAddress"
        Me.devMemoProjectChampionAddress.Properties.AcceptsTab = True
        Me.devMemoProjectChampionAddress.Size = New System.Drawing.Size(140, 41)
        Me.devMemoProjectChampionAddress.TabIndex = 192
        Me.devMemoProjectChampionAddress.Tag = "AUTO_DATAENTRY"
        Me.devMemoProjectChampionAddress.UseOptimizedRendering = True
        '
        'devMemoProjectChampionPhone
        '
        Me.devMemoProjectChampionPhone.Location = New System.Drawing.Point(377, 278)
        Me.devMemoProjectChampionPhone.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devMemoProjectChampionPhone.Name = "devMemoProjectChampionPhone"
        Me.devMemoProjectChampionPhone.Properties.AcceptsTab = True
        Me.devMemoProjectChampionPhone.Size = New System.Drawing.Size(109, 41)
        Me.devMemoProjectChampionPhone.TabIndex = 193
        Me.devMemoProjectChampionPhone.Tag = "AUTO_DATAENTRY"
        Me.devMemoProjectChampionPhone.UseOptimizedRendering = True
        '
        'devMemoProjectChampionName
        '
        Me.devMemoProjectChampionName.Location = New System.Drawing.Point(101, 276)
        Me.devMemoProjectChampionName.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devMemoProjectChampionName.Name = "devMemoProjectChampionName"
        Me.devMemoProjectChampionName.Properties.AcceptsTab = True
        Me.devMemoProjectChampionName.Size = New System.Drawing.Size(122, 43)
        Me.devMemoProjectChampionName.TabIndex = 191
        Me.devMemoProjectChampionName.Tag = "AUTO_DATAENTRY"
        Me.devMemoProjectChampionName.UseOptimizedRendering = True
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(36, 271)
        Me.LabelControl6.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(0, 16)
        Me.LabelControl6.TabIndex = 175
        '
        'LabelControl2
        '
        Me.LabelControl2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl2.Location = New System.Drawing.Point(19, 63)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(745, 20)
        Me.LabelControl2.TabIndex = 202
        Me.LabelControl2.Tag = "AUTO_STEPINSTRUCTION"
        Me.LabelControl2.Text = "Data below is filled in from the practice profile. You can customize it here for " &
    "the EHR plan."
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Segoe UI", 13.8!)
        Me.LabelControl1.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(114, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.LabelControl1.Location = New System.Drawing.Point(19, 26)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(119, 31)
        Me.LabelControl1.TabIndex = 201
        Me.LabelControl1.Tag = "AUTO_PAGETITLE"
        Me.LabelControl1.Text = "Instructions"
        '
        'lblHelpLink
        '
        Me.lblHelpLink.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblHelpLink.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Underline)
        Me.lblHelpLink.Appearance.Image = My.Resources.Resources.infoIcon
        Me.lblHelpLink.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblHelpLink.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.lblHelpLink.Location = New System.Drawing.Point(706, 36)
        Me.lblHelpLink.Margin = New System.Windows.Forms.Padding(0)
        Me.lblHelpLink.MaximumSize = New System.Drawing.Size(350, 46)
        Me.lblHelpLink.Name = "lblHelpLink"
        Me.lblHelpLink.Size = New System.Drawing.Size(57, 24)
        Me.lblHelpLink.TabIndex = 203
        Me.lblHelpLink.Tag = "AUTO_STEPHELP"
        Me.lblHelpLink.Text = "&Help"
        '
        'VendorSelectionStepEHRPlan12
        '
        Me.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Appearance.Options.UseBackColor = True
        Me.Name = "VendorSelectionStepEHRPlan12"
        Me.ScrollableControl.ResumeLayout(False)
        Me.ScrollableControl.PerformLayout()
        CType(Me.devMemoDecisionMakerEmail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devMemoProjectManagerEmail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devMemoProjectChampionEmail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devMemoDecisionMakerAddress.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devMemoDecisionMakerCPhone.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devMemoDecisionMakerPhone.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devMemoDecisionMakerName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devMemoProjectManagerCPhone.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devMemoProjectChampionCPhone.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devMemoProjectManagerAddress.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devMemoProjectManagerPhone.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devMemoProjectManagerName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devMemoProjectChampionAddress.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devMemoProjectChampionPhone.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devMemoProjectChampionName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents devMemoDecisionMakerEmail As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents devMemoProjectManagerEmail As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents devMemoProjectChampionEmail As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents LabelControl18 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents devMemoDecisionMakerAddress As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents devMemoDecisionMakerCPhone As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents devMemoDecisionMakerPhone As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents devMemoDecisionMakerName As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents devMemoProjectManagerCPhone As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents devMemoProjectChampionCPhone As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents devMemoProjectManagerAddress As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents devMemoProjectManagerPhone As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents devMemoProjectManagerName As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents LabelControl25 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl24 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl23 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl22 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl20 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents devMemoProjectChampionAddress As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents devMemoProjectChampionPhone As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents devMemoProjectChampionName As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblHelpLink As DevExpress.XtraEditors.LabelControl
End Class
