<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class VendorSelectionStepEHRPlan3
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(VendorSelectionStepEHRPlan3))
        Me.lblHome = New DevExpress.XtraEditors.LabelControl()
        Me.lblHospital = New DevExpress.XtraEditors.LabelControl()
        Me.lblSmartPhone = New DevExpress.XtraEditors.LabelControl()
        Me.devMemoHospital = New DevExpress.XtraEditors.MemoEdit()
        Me.devMemoPhone = New DevExpress.XtraEditors.MemoEdit()
        Me.lblOther = New DevExpress.XtraEditors.LabelControl()
        Me.devMemoOtherlocations = New DevExpress.XtraEditors.MemoEdit()
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.devMemoHome = New DevExpress.XtraEditors.MemoEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.ToolTipController1 = New DevExpress.Utils.ToolTipController(Me.components)
        Me.ScrollableControl.SuspendLayout()
        CType(Me.devMemoHospital.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devMemoPhone.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devMemoOtherlocations.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devMemoHome.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ScrollableControl
        '
        Me.ScrollableControl.Appearance.BackColor = System.Drawing.Color.DarkGray
        Me.ScrollableControl.Appearance.Options.UseBackColor = True
        Me.ScrollableControl.Controls.Add(Me.LabelControl1)
        Me.ScrollableControl.Controls.Add(Me.devMemoHome)
        Me.ScrollableControl.Controls.Add(Me.LabelControl18)
        Me.ScrollableControl.Controls.Add(Me.LabelControl17)
        Me.ScrollableControl.Controls.Add(Me.devMemoOtherlocations)
        Me.ScrollableControl.Controls.Add(Me.lblOther)
        Me.ScrollableControl.Controls.Add(Me.devMemoPhone)
        Me.ScrollableControl.Controls.Add(Me.devMemoHospital)
        Me.ScrollableControl.Controls.Add(Me.lblSmartPhone)
        Me.ScrollableControl.Controls.Add(Me.lblHospital)
        Me.ScrollableControl.Controls.Add(Me.lblHome)
        Me.ScrollableControl.FireScrollEventOnMouseWheel = True
        Me.ScrollableControl.Size = New System.Drawing.Size(782, 744)
        '
        'lblHome
        '
        Me.lblHome.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.lblHome.Appearance.Image = CType(resources.GetObject("lblHome.Appearance.Image"), System.Drawing.Image)
        Me.lblHome.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblHome.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.lblHome.Location = New System.Drawing.Point(36, 125)
        Me.lblHome.Name = "lblHome"
        Me.lblHome.Size = New System.Drawing.Size(138, 24)
        Me.lblHome.TabIndex = 0
        Me.lblHome.Text = "From home?"
        '
        'lblHospital
        '
        Me.lblHospital.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.lblHospital.Appearance.Image = CType(resources.GetObject("lblHospital.Appearance.Image"), System.Drawing.Image)
        Me.lblHospital.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblHospital.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.lblHospital.Location = New System.Drawing.Point(36, 250)
        Me.lblHospital.Name = "lblHospital"
        Me.lblHospital.Size = New System.Drawing.Size(138, 24)
        Me.lblHospital.TabIndex = 2
        Me.lblHospital.Text = "From hospital?"
        '
        'lblSmartPhone
        '
        Me.lblSmartPhone.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.lblSmartPhone.Appearance.Image = CType(resources.GetObject("lblSmartPhone.Appearance.Image"), System.Drawing.Image)
        Me.lblSmartPhone.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblSmartPhone.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftTop
        Me.lblSmartPhone.Location = New System.Drawing.Point(36, 366)
        Me.lblSmartPhone.Name = "lblSmartPhone"
        Me.lblSmartPhone.Size = New System.Drawing.Size(138, 42)
        Me.lblSmartPhone.TabIndex = 4
        Me.lblSmartPhone.Text = "From smart phone?"
        '
        'devMemoHospital
        '
        Me.devMemoHospital.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.devMemoHospital.Location = New System.Drawing.Point(189, 231)
        Me.devMemoHospital.Name = "devMemoHospital"
        Me.devMemoHospital.Size = New System.Drawing.Size(535, 104)
        Me.devMemoHospital.TabIndex = 3
        Me.devMemoHospital.Tag = "AUTO_DATAENTRY"
        Me.devMemoHospital.UseOptimizedRendering = True
        '
        'devMemoPhone
        '
        Me.devMemoPhone.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.devMemoPhone.Location = New System.Drawing.Point(189, 353)
        Me.devMemoPhone.Name = "devMemoPhone"
        Me.devMemoPhone.Size = New System.Drawing.Size(535, 104)
        Me.devMemoPhone.TabIndex = 5
        Me.devMemoPhone.Tag = "AUTO_DATAENTRY"
        Me.devMemoPhone.UseOptimizedRendering = True
        '
        'lblOther
        '
        Me.lblOther.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.lblOther.Appearance.Image = CType(resources.GetObject("lblOther.Appearance.Image"), System.Drawing.Image)
        Me.lblOther.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.lblOther.Location = New System.Drawing.Point(36, 497)
        Me.lblOther.Name = "lblOther"
        Me.lblOther.Size = New System.Drawing.Size(138, 24)
        Me.lblOther.TabIndex = 6
        Me.lblOther.Text = "Other locations?"
        '
        'devMemoOtherlocations
        '
        Me.devMemoOtherlocations.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.devMemoOtherlocations.Location = New System.Drawing.Point(189, 474)
        Me.devMemoOtherlocations.Name = "devMemoOtherlocations"
        Me.devMemoOtherlocations.Size = New System.Drawing.Size(535, 104)
        Me.devMemoOtherlocations.TabIndex = 7
        Me.devMemoOtherlocations.Tag = "AUTO_DATAENTRY"
        Me.devMemoOtherlocations.UseOptimizedRendering = True
        '
        'LabelControl18
        '
        Me.LabelControl18.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControl18.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl18.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl18.Location = New System.Drawing.Point(19, 62)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(745, 20)
        Me.LabelControl18.TabIndex = 14
        Me.LabelControl18.Tag = "AUTO_STEPINSTRUCTION"
        Me.LabelControl18.Text = "Outside your practice, how do you want to access patient data?"
        '
        'LabelControl17
        '
        Me.LabelControl17.Appearance.Font = New System.Drawing.Font("Segoe UI", 13.8!)
        Me.LabelControl17.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(114, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.LabelControl17.Location = New System.Drawing.Point(19, 25)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(234, 31)
        Me.LabelControl17.TabIndex = 13
        Me.LabelControl17.Tag = "AUTO_PAGETITLE"
        Me.LabelControl17.Text = "Accessing Patient Data"
        '
        'devMemoHome
        '
        Me.devMemoHome.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.devMemoHome.Location = New System.Drawing.Point(189, 109)
        Me.devMemoHome.Name = "devMemoHome"
        Me.devMemoHome.Properties.AcceptsTab = True
        Me.devMemoHome.Size = New System.Drawing.Size(535, 104)
        Me.devMemoHome.TabIndex = 1
        Me.devMemoHome.Tag = "AUTO_DATAENTRY"
        Me.devMemoHome.UseOptimizedRendering = True
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(61, 632)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(4, 16)
        Me.LabelControl1.TabIndex = 16
        Me.LabelControl1.Text = " "
        '
        'VendorSelectionStepEHRPlan3
        '
        Me.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Appearance.Options.UseBackColor = True
        Me.Name = "VendorSelectionStepEHRPlan3"
        Me.Size = New System.Drawing.Size(782, 744)
        Me.ScrollableControl.ResumeLayout(False)
        Me.ScrollableControl.PerformLayout()
        CType(Me.devMemoHospital.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devMemoPhone.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devMemoOtherlocations.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devMemoHome.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents devMemoPhone As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents devMemoHospital As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents lblSmartPhone As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblHospital As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblHome As DevExpress.XtraEditors.LabelControl
    Friend WithEvents devMemoOtherlocations As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents lblOther As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl18 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents devMemoHome As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents ToolTipController1 As DevExpress.Utils.ToolTipController

End Class
