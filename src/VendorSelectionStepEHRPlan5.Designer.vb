<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class VendorSelectionStepEHRPlan5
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
    'It can be modified using the Component Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(VendorSelectionStepEHRPlan5))
        Me.lblFunctionality = New DevExpress.XtraEditors.LabelControl()
        Me.lblUsability = New DevExpress.XtraEditors.LabelControl()
        Me.lblOther = New DevExpress.XtraEditors.LabelControl()
        Me.devMemoFunctionality = New DevExpress.XtraEditors.MemoEdit()
        Me.devMemoUsability = New DevExpress.XtraEditors.MemoEdit()
        Me.devMemoOther = New DevExpress.XtraEditors.MemoEdit()
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.ToolTipController1 = New DevExpress.Utils.ToolTipController(Me.components)
        Me.ScrollableControl.SuspendLayout()
        CType(Me.devMemoFunctionality.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devMemoUsability.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devMemoOther.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ScrollableControl
        '
        Me.ScrollableControl.Appearance.BackColor = System.Drawing.Color.DarkGray
        Me.ScrollableControl.Appearance.Options.UseBackColor = True
        Me.ScrollableControl.Controls.Add(Me.LabelControl18)
        Me.ScrollableControl.Controls.Add(Me.LabelControl17)
        Me.ScrollableControl.Controls.Add(Me.devMemoOther)
        Me.ScrollableControl.Controls.Add(Me.devMemoUsability)
        Me.ScrollableControl.Controls.Add(Me.devMemoFunctionality)
        Me.ScrollableControl.Controls.Add(Me.lblOther)
        Me.ScrollableControl.Controls.Add(Me.lblUsability)
        Me.ScrollableControl.Controls.Add(Me.lblFunctionality)
        Me.ScrollableControl.FireScrollEventOnMouseWheel = True
        '
        'lblFunctionality
        '
        Me.lblFunctionality.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.lblFunctionality.Appearance.Image = CType(resources.GetObject("lblFunctionality.Appearance.Image"), System.Drawing.Image)
        Me.lblFunctionality.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblFunctionality.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftTop
        Me.lblFunctionality.Location = New System.Drawing.Point(57, 127)
        Me.lblFunctionality.Name = "lblFunctionality"
        Me.lblFunctionality.Size = New System.Drawing.Size(152, 42)
        Me.lblFunctionality.TabIndex = 0
        Me.lblFunctionality.Text = "Functionality Goals (features)"
        '
        'lblUsability
        '
        Me.lblUsability.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.lblUsability.Appearance.Image = CType(resources.GetObject("lblUsability.Appearance.Image"), System.Drawing.Image)
        Me.lblUsability.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblUsability.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftTop
        Me.lblUsability.Location = New System.Drawing.Point(57, 241)
        Me.lblUsability.Name = "lblUsability"
        Me.lblUsability.Size = New System.Drawing.Size(152, 63)
        Me.lblUsability.TabIndex = 2
        Me.lblUsability.Text = "Usability Goals (speed and ease of use)"
        '
        'lblOther
        '
        Me.lblOther.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.lblOther.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.lblOther.Location = New System.Drawing.Point(153, 365)
        Me.lblOther.Name = "lblOther"
        Me.lblOther.Size = New System.Drawing.Size(40, 21)
        Me.lblOther.TabIndex = 4
        Me.lblOther.Text = "Other"
        '
        'devMemoFunctionality
        '
        Me.devMemoFunctionality.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.devMemoFunctionality.Location = New System.Drawing.Point(215, 110)
        Me.devMemoFunctionality.Name = "devMemoFunctionality"
        Me.devMemoFunctionality.Size = New System.Drawing.Size(535, 104)
        Me.devMemoFunctionality.TabIndex = 1
        Me.devMemoFunctionality.Tag = "AUTO_DATAENTRY"
        Me.devMemoFunctionality.UseOptimizedRendering = True
        '
        'devMemoUsability
        '
        Me.devMemoUsability.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.devMemoUsability.Location = New System.Drawing.Point(215, 227)
        Me.devMemoUsability.Name = "devMemoUsability"
        Me.devMemoUsability.Size = New System.Drawing.Size(535, 104)
        Me.devMemoUsability.TabIndex = 3
        Me.devMemoUsability.Tag = "AUTO_DATAENTRY"
        Me.devMemoUsability.UseOptimizedRendering = True
        '
        'devMemoOther
        '
        Me.devMemoOther.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.devMemoOther.Location = New System.Drawing.Point(215, 347)
        Me.devMemoOther.Name = "devMemoOther"
        Me.devMemoOther.Size = New System.Drawing.Size(535, 104)
        Me.devMemoOther.TabIndex = 5
        Me.devMemoOther.Tag = "AUTO_DATAENTRY"
        Me.devMemoOther.UseOptimizedRendering = True
        '
        'LabelControl18
        '
        Me.LabelControl18.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControl18.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl18.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl18.Location = New System.Drawing.Point(19, 64)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(745, 20)
        Me.LabelControl18.TabIndex = 11
        Me.LabelControl18.Tag = "AUTO_STEPINSTRUCTION"
        Me.LabelControl18.Text = "What do you want an EHR system to do for you?"
        '
        'LabelControl17
        '
        Me.LabelControl17.Appearance.Font = New System.Drawing.Font("Segoe UI", 13.8!)
        Me.LabelControl17.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(114, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.LabelControl17.Location = New System.Drawing.Point(19, 27)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(174, 31)
        Me.LabelControl17.TabIndex = 10
        Me.LabelControl17.Tag = "AUTO_PAGETITLE"
        Me.LabelControl17.Text = "Your EHR System"
        '
        'VendorSelectionStepEHRPlan5
        '
        Me.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Appearance.Options.UseBackColor = True
        Me.Name = "VendorSelectionStepEHRPlan5"
        Me.ScrollableControl.ResumeLayout(False)
        Me.ScrollableControl.PerformLayout()
        CType(Me.devMemoFunctionality.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devMemoUsability.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devMemoOther.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents devMemoOther As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents devMemoUsability As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents devMemoFunctionality As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents lblOther As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblUsability As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFunctionality As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl18 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ToolTipController1 As DevExpress.Utils.ToolTipController

End Class
