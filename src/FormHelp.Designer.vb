<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormHelp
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormHelp))
        Me.PanelTop = New DevExpress.XtraEditors.PanelControl
        Me.lblFieldName = New DevExpress.XtraEditors.LabelControl
        Me.PanelBottom = New DevExpress.XtraEditors.PanelControl
        Me.ButtonClose = New DevExpress.XtraEditors.SimpleButton
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel
        Me.devRichEditControl = New DevExpress.XtraRichEdit.RichEditControl
        CType(Me.PanelTop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelTop.SuspendLayout()
        CType(Me.PanelBottom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBottom.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelTop
        '
        Me.PanelTop.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelTop.Appearance.Options.UseBackColor = True
        Me.PanelTop.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelTop.Controls.Add(Me.lblFieldName)
        Me.PanelTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelTop.Location = New System.Drawing.Point(16, 0)
        Me.PanelTop.Name = "PanelTop"
        Me.PanelTop.Size = New System.Drawing.Size(668, 60)
        Me.PanelTop.TabIndex = 0
        '
        'lblFieldName
        '
        Me.lblFieldName.Appearance.Font = New System.Drawing.Font("Segoe UI", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFieldName.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(120, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.lblFieldName.Appearance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblFieldName.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblFieldName.Enabled = False
        Me.lblFieldName.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.lblFieldName.Location = New System.Drawing.Point(9, 27)
        Me.lblFieldName.MinimumSize = New System.Drawing.Size(262, 0)
        Me.lblFieldName.Name = "lblFieldName"
        Me.lblFieldName.Size = New System.Drawing.Size(262, 31)
        Me.lblFieldName.TabIndex = 57
        Me.lblFieldName.Text = "Field Help"
        '
        'PanelBottom
        '
        Me.PanelBottom.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelBottom.Appearance.Options.UseBackColor = True
        Me.PanelBottom.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelBottom.Controls.Add(Me.ButtonClose)
        Me.PanelBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelBottom.Location = New System.Drawing.Point(16, 499)
        Me.PanelBottom.Name = "PanelBottom"
        Me.PanelBottom.Size = New System.Drawing.Size(668, 56)
        Me.PanelBottom.TabIndex = 57
        '
        'ButtonClose
        '
        Me.ButtonClose.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.ButtonClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonClose.Location = New System.Drawing.Point(290, 16)
        Me.ButtonClose.Name = "ButtonClose"
        Me.ButtonClose.Size = New System.Drawing.Size(79, 28)
        Me.ButtonClose.TabIndex = 0
        Me.ButtonClose.Text = "&Close"
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Office 2013"
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.BackColor = System.Drawing.Color.White
        Me.FlowLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(16, 555)
        Me.FlowLayoutPanel1.TabIndex = 59
        '
        'devRichEditControl
        '
        Me.devRichEditControl.ActiveViewType = DevExpress.XtraRichEdit.RichEditViewType.Simple
        Me.devRichEditControl.Appearance.Text.Font = New System.Drawing.Font("Segoe UI", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.devRichEditControl.Appearance.Text.Options.UseFont = True
        Me.devRichEditControl.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.devRichEditControl.CausesValidation = False
        Me.devRichEditControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.devRichEditControl.Location = New System.Drawing.Point(16, 60)
        Me.devRichEditControl.LookAndFeel.SkinName = "DevExpress Dark Style"
        Me.devRichEditControl.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.devRichEditControl.Margin = New System.Windows.Forms.Padding(0)
        Me.devRichEditControl.Name = "devRichEditControl"
        Me.devRichEditControl.Options.Behavior.ShowPopupMenu = DevExpress.XtraRichEdit.DocumentCapability.Disabled
        Me.devRichEditControl.Options.Fields.UseCurrentCultureDateTimeFormat = False
        Me.devRichEditControl.Options.HorizontalRuler.Visibility = DevExpress.XtraRichEdit.RichEditRulerVisibility.Hidden
        Me.devRichEditControl.Options.HorizontalScrollbar.Visibility = DevExpress.XtraRichEdit.RichEditScrollbarVisibility.Hidden
        Me.devRichEditControl.Options.MailMerge.KeepLastParagraph = False
        Me.devRichEditControl.Options.VerticalRuler.Visibility = DevExpress.XtraRichEdit.RichEditRulerVisibility.Hidden
        Me.devRichEditControl.ReadOnly = True
        Me.devRichEditControl.Size = New System.Drawing.Size(668, 439)
        Me.devRichEditControl.TabIndex = 60
        Me.devRichEditControl.TabStop = False
        Me.devRichEditControl.Views.SimpleView.BackColor = System.Drawing.Color.White
        '
        'FormHelp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.ButtonClose
        Me.ClientSize = New System.Drawing.Size(684, 555)
        Me.Controls.Add(Me.devRichEditControl)
        Me.Controls.Add(Me.PanelTop)
        Me.Controls.Add(Me.PanelBottom)
        Me.Controls.Add(Me.FlowLayoutPanel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(320, 200)
        Me.Name = "FormHelp"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Practice Transformation Toolkit Help"
        CType(Me.PanelTop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelTop.ResumeLayout(False)
        Me.PanelTop.PerformLayout()
        CType(Me.PanelBottom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelBottom.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelTop As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelBottom As DevExpress.XtraEditors.PanelControl
    Friend WithEvents ButtonClose As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents lblFieldName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents devRichEditControl As DevExpress.XtraRichEdit.RichEditControl
End Class
