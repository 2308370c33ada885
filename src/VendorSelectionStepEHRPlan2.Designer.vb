<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class VendorSelectionStepEHRPlan2
    Inherits ToolStepControl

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

    'NOTE: The following procedure is required by the Component Designer
    'It can be modified using the Component Designer.  Do not modify it
    'using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(VendorSelectionStepEHRPlan2))
        Me.lblCurrent = New DevExpress.XtraEditors.LabelControl()
        Me.lblNew = New DevExpress.XtraEditors.LabelControl()
        Me.devMemoNewPMS = New DevExpress.XtraEditors.MemoEdit()
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.devMemoCurrentPMS = New DevExpress.XtraEditors.MemoEdit()
        Me.ToolTipController1 = New DevExpress.Utils.ToolTipController(Me.components)
        Me.ScrollableControl.SuspendLayout()
        CType(Me.devMemoNewPMS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devMemoCurrentPMS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ScrollableControl
        '
        Me.ScrollableControl.Appearance.BackColor = System.Drawing.Color.DarkGray
        Me.ScrollableControl.Appearance.Options.UseBackColor = True
        Me.ScrollableControl.Controls.Add(Me.devMemoCurrentPMS)
        Me.ScrollableControl.Controls.Add(Me.LabelControl18)
        Me.ScrollableControl.Controls.Add(Me.LabelControl17)
        Me.ScrollableControl.Controls.Add(Me.devMemoNewPMS)
        Me.ScrollableControl.Controls.Add(Me.lblNew)
        Me.ScrollableControl.Controls.Add(Me.lblCurrent)
        Me.ScrollableControl.FireScrollEventOnMouseWheel = True
        '
        'lblCurrent
        '
        Me.lblCurrent.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.lblCurrent.Appearance.Image = CType(resources.GetObject("lblCurrent.Appearance.Image"), System.Drawing.Image)
        Me.lblCurrent.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblCurrent.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftTop
        Me.lblCurrent.Location = New System.Drawing.Point(36, 130)
        Me.lblCurrent.Name = "lblCurrent"
        Me.lblCurrent.Size = New System.Drawing.Size(142, 42)
        Me.lblCurrent.TabIndex = 1
        Me.lblCurrent.Text = "Keep the current PMS"
        '
        'lblNew
        '
        Me.lblNew.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.lblNew.Appearance.Image = CType(resources.GetObject("lblNew.Appearance.Image"), System.Drawing.Image)
        Me.lblNew.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblNew.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftTop
        Me.lblNew.Location = New System.Drawing.Point(36, 253)
        Me.lblNew.Name = "lblNew"
        Me.lblNew.Size = New System.Drawing.Size(156, 42)
        Me.lblNew.TabIndex = 2
        Me.lblNew.Text = "Switch to new PMS"
        '
        'devMemoNewPMS
        '
        Me.devMemoNewPMS.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.devMemoNewPMS.Location = New System.Drawing.Point(194, 240)
        Me.devMemoNewPMS.Name = "devMemoNewPMS"
        Me.devMemoNewPMS.Size = New System.Drawing.Size(535, 104)
        Me.devMemoNewPMS.TabIndex = 3
        Me.devMemoNewPMS.Tag = "AUTO_DATAENTRY"
        Me.devMemoNewPMS.UseOptimizedRendering = True
        '
        'LabelControl18
        '
        Me.LabelControl18.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControl18.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl18.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl18.Location = New System.Drawing.Point(19, 59)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(745, 20)
        Me.LabelControl18.TabIndex = 6
        Me.LabelControl18.Tag = "AUTO_STEPINSTRUCTION"
        Me.LabelControl18.Text = "How do you feel about your current practice management system?"
        '
        'LabelControl17
        '
        Me.LabelControl17.Appearance.Font = New System.Drawing.Font("Segoe UI", 13.8!)
        Me.LabelControl17.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(114, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.LabelControl17.Location = New System.Drawing.Point(19, 22)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(438, 31)
        Me.LabelControl17.TabIndex = 5
        Me.LabelControl17.Tag = "AUTO_PAGETITLE"
        Me.LabelControl17.Text = "Your Current Practice Management System"
        '
        'devMemoCurrentPMS
        '
        Me.devMemoCurrentPMS.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.devMemoCurrentPMS.Location = New System.Drawing.Point(194, 117)
        Me.devMemoCurrentPMS.Name = "devMemoCurrentPMS"
        Me.devMemoCurrentPMS.Properties.AcceptsTab = True
        Me.devMemoCurrentPMS.Size = New System.Drawing.Size(535, 104)
        Me.devMemoCurrentPMS.TabIndex = 1
        Me.devMemoCurrentPMS.Tag = "AUTO_DATAENTRY"
        Me.devMemoCurrentPMS.UseOptimizedRendering = True
        '
        'VendorSelectionStepEHRPlan2
        '
        Me.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Appearance.Options.UseBackColor = True
        Me.Name = "VendorSelectionStepEHRPlan2"
        Me.ScrollableControl.ResumeLayout(False)
        Me.ScrollableControl.PerformLayout()
        CType(Me.devMemoNewPMS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devMemoCurrentPMS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents devMemoNewPMS As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents lblNew As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCurrent As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl18 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents devMemoCurrentPMS As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents ToolTipController1 As DevExpress.Utils.ToolTipController
End Class
