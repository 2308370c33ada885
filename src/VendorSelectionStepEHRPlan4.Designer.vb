<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class VendorSelectionStepEHRPlan4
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(VendorSelectionStepEHRPlan4))
        Me.lblAquisition = New DevExpress.XtraEditors.LabelControl()
        Me.lblMaintenance = New DevExpress.XtraEditors.LabelControl()
        Me.devMemoImplementation = New DevExpress.XtraEditors.MemoEdit()
        Me.devMemo5Yearcost = New DevExpress.XtraEditors.MemoEdit()
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.ToolTipController1 = New DevExpress.Utils.ToolTipController(Me.components)
        Me.ScrollableControl.SuspendLayout()
        CType(Me.devMemoImplementation.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devMemo5Yearcost.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ScrollableControl
        '
        Me.ScrollableControl.Appearance.BackColor = System.Drawing.Color.DarkGray
        Me.ScrollableControl.Appearance.Options.UseBackColor = True
        Me.ScrollableControl.Controls.Add(Me.LabelControl18)
        Me.ScrollableControl.Controls.Add(Me.LabelControl17)
        Me.ScrollableControl.Controls.Add(Me.devMemo5Yearcost)
        Me.ScrollableControl.Controls.Add(Me.devMemoImplementation)
        Me.ScrollableControl.Controls.Add(Me.lblMaintenance)
        Me.ScrollableControl.Controls.Add(Me.lblAquisition)
        Me.ScrollableControl.FireScrollEventOnMouseWheel = True
        Me.ScrollableControl.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Italic)
        '
        'lblAquisition
        '
        Me.lblAquisition.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.lblAquisition.Appearance.Image = CType(resources.GetObject("lblAquisition.Appearance.Image"), System.Drawing.Image)
        Me.lblAquisition.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblAquisition.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftTop
        Me.lblAquisition.Location = New System.Drawing.Point(24, 128)
        Me.lblAquisition.Name = "lblAquisition"
        Me.lblAquisition.Size = New System.Drawing.Size(166, 42)
        Me.lblAquisition.TabIndex = 0
        Me.lblAquisition.Text = "Acquisition and implementation"
        '
        'lblMaintenance
        '
        Me.lblMaintenance.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.lblMaintenance.Appearance.Image = CType(resources.GetObject("lblMaintenance.Appearance.Image"), System.Drawing.Image)
        Me.lblMaintenance.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblMaintenance.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftTop
        Me.lblMaintenance.Location = New System.Drawing.Point(24, 249)
        Me.lblMaintenance.Name = "lblMaintenance"
        Me.lblMaintenance.Size = New System.Drawing.Size(163, 42)
        Me.lblMaintenance.TabIndex = 2
        Me.lblMaintenance.Text = "Maintenance and/or annual cost"
        '
        'devMemoImplementation
        '
        Me.devMemoImplementation.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.devMemoImplementation.Location = New System.Drawing.Point(193, 113)
        Me.devMemoImplementation.Name = "devMemoImplementation"
        Me.devMemoImplementation.Size = New System.Drawing.Size(535, 104)
        Me.devMemoImplementation.TabIndex = 1
        Me.devMemoImplementation.Tag = "AUTO_DATAENTRY"
        Me.devMemoImplementation.UseOptimizedRendering = True
        '
        'devMemo5Yearcost
        '
        Me.devMemo5Yearcost.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.devMemo5Yearcost.Location = New System.Drawing.Point(193, 232)
        Me.devMemo5Yearcost.Name = "devMemo5Yearcost"
        Me.devMemo5Yearcost.Size = New System.Drawing.Size(535, 104)
        Me.devMemo5Yearcost.TabIndex = 3
        Me.devMemo5Yearcost.Tag = "AUTO_DATAENTRY"
        Me.devMemo5Yearcost.UseOptimizedRendering = True
        '
        'LabelControl18
        '
        Me.LabelControl18.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControl18.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl18.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl18.Location = New System.Drawing.Point(19, 60)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(745, 20)
        Me.LabelControl18.TabIndex = 9
        Me.LabelControl18.Tag = "AUTO_STEPINSTRUCTION"
        Me.LabelControl18.Text = "What is the approximate budget you have in mind?"
        '
        'LabelControl17
        '
        Me.LabelControl17.Appearance.Font = New System.Drawing.Font("Segoe UI", 13.8!)
        Me.LabelControl17.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(114, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.LabelControl17.Location = New System.Drawing.Point(19, 23)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(127, 31)
        Me.LabelControl17.TabIndex = 8
        Me.LabelControl17.Tag = "AUTO_PAGETITLE"
        Me.LabelControl17.Text = "Your Budget"
        '
        'ToolTipController1
        '
        '
        'VendorSelectionStepEHRPlan4
        '
        Me.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Appearance.Options.UseBackColor = True
        Me.Name = "VendorSelectionStepEHRPlan4"
        Me.ScrollableControl.ResumeLayout(False)
        Me.ScrollableControl.PerformLayout()
        CType(Me.devMemoImplementation.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devMemo5Yearcost.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents devMemo5Yearcost As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents devMemoImplementation As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents lblMaintenance As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblAquisition As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl18 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ToolTipController1 As DevExpress.Utils.ToolTipController

End Class
