<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ChangeManagementPrimerStepPatientCentered5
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
        Me.EmbeddedDocumentSettingsControl1 = New RendaVia.EmbeddedDocumentSettingsControl()
        Me.RichEditControl1 = New DevExpress.XtraRichEdit.RichEditControl()
        Me.devPictureExport = New DevExpress.XtraEditors.PictureEdit()
        Me.devPicturePrint = New DevExpress.XtraEditors.PictureEdit()
        Me.devHyperLinkExport = New DevExpress.XtraEditors.HyperLinkEdit()
        Me.devHyperLinkPrint = New DevExpress.XtraEditors.HyperLinkEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.ScrollableControl.SuspendLayout()
        CType(Me.devPictureExport.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devPicturePrint.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devHyperLinkExport.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devHyperLinkPrint.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ScrollableControl
        '
        Me.ScrollableControl.Appearance.BackColor = System.Drawing.Color.DarkGray
        Me.ScrollableControl.Appearance.Options.UseBackColor = True
        Me.ScrollableControl.Controls.Add(Me.EmbeddedDocumentSettingsControl1)
        Me.ScrollableControl.Controls.Add(Me.devPictureExport)
        Me.ScrollableControl.Controls.Add(Me.devPicturePrint)
        Me.ScrollableControl.Controls.Add(Me.devHyperLinkExport)
        Me.ScrollableControl.Controls.Add(Me.devHyperLinkPrint)
        Me.ScrollableControl.Controls.Add(Me.LabelControl2)
        Me.ScrollableControl.Controls.Add(Me.LabelControl1)
        Me.ScrollableControl.Controls.Add(Me.RichEditControl1)
        Me.ScrollableControl.FireScrollEventOnMouseWheel = True
        '
        'EmbeddedDocumentSettingsControl1
        '
        Me.EmbeddedDocumentSettingsControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.EmbeddedDocumentSettingsControl1.Location = New System.Drawing.Point(18, 463)
        Me.EmbeddedDocumentSettingsControl1.Margin = New System.Windows.Forms.Padding(4)
        Me.EmbeddedDocumentSettingsControl1.Name = "EmbeddedDocumentSettingsControl1"
        Me.EmbeddedDocumentSettingsControl1.RichEditControl = Me.RichEditControl1
        Me.EmbeddedDocumentSettingsControl1.Size = New System.Drawing.Size(746, 39)
        Me.EmbeddedDocumentSettingsControl1.TabIndex = 15
        Me.EmbeddedDocumentSettingsControl1.Tag = "AUTO_EMBEDDEDDOCSETTINGS"
        '
        'RichEditControl1
        '
        Me.RichEditControl1.ActiveViewType = DevExpress.XtraRichEdit.RichEditViewType.Simple
        Me.RichEditControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RichEditControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.RichEditControl1.Location = New System.Drawing.Point(18, 107)
        Me.RichEditControl1.Name = "RichEditControl1"
        Me.RichEditControl1.Options.Fields.UseCurrentCultureDateTimeFormat = False
        Me.RichEditControl1.Options.MailMerge.KeepLastParagraph = False
        Me.RichEditControl1.Size = New System.Drawing.Size(745, 356)
        Me.RichEditControl1.TabIndex = 8
        Me.RichEditControl1.Tag = "AUTO_EMBEDDEDDOC"
        Me.RichEditControl1.Text = "RichEditControl1"
        Me.RichEditControl1.Views.SimpleView.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'devPictureExport
        '
        Me.devPictureExport.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.devPictureExport.EditValue = Global.RendaVia.My.Resources.Resources.Export2
        Me.devPictureExport.Location = New System.Drawing.Point(684, 22)
        Me.devPictureExport.Name = "devPictureExport"
        Me.devPictureExport.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.devPictureExport.Properties.Appearance.Options.UseBackColor = True
        Me.devPictureExport.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.devPictureExport.Size = New System.Drawing.Size(25, 30)
        Me.devPictureExport.TabIndex = 14
        Me.devPictureExport.Tag = "AUTO_STEPEXPORTIMAGE"
        '
        'devPicturePrint
        '
        Me.devPicturePrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.devPicturePrint.EditValue = Global.RendaVia.My.Resources.Resources.print
        Me.devPicturePrint.Location = New System.Drawing.Point(584, 23)
        Me.devPicturePrint.Name = "devPicturePrint"
        Me.devPicturePrint.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.devPicturePrint.Properties.Appearance.Options.UseBackColor = True
        Me.devPicturePrint.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.devPicturePrint.Size = New System.Drawing.Size(37, 30)
        Me.devPicturePrint.TabIndex = 13
        Me.devPicturePrint.Tag = "AUTO_STEPPRINTIMAGE"
        '
        'devHyperLinkExport
        '
        Me.devHyperLinkExport.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.devHyperLinkExport.EditValue = "Export"
        Me.devHyperLinkExport.Location = New System.Drawing.Point(711, 25)
        Me.devHyperLinkExport.Name = "devHyperLinkExport"
        Me.devHyperLinkExport.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.devHyperLinkExport.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.devHyperLinkExport.Properties.Appearance.Options.UseBackColor = True
        Me.devHyperLinkExport.Properties.Appearance.Options.UseFont = True
        Me.devHyperLinkExport.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.devHyperLinkExport.Size = New System.Drawing.Size(52, 24)
        Me.devHyperLinkExport.TabIndex = 12
        Me.devHyperLinkExport.Tag = "AUTO_STEPEXPORTLINK"
        '
        'devHyperLinkPrint
        '
        Me.devHyperLinkPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.devHyperLinkPrint.EditValue = "Print"
        Me.devHyperLinkPrint.Location = New System.Drawing.Point(622, 25)
        Me.devHyperLinkPrint.Name = "devHyperLinkPrint"
        Me.devHyperLinkPrint.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.devHyperLinkPrint.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.devHyperLinkPrint.Properties.Appearance.Options.UseBackColor = True
        Me.devHyperLinkPrint.Properties.Appearance.Options.UseFont = True
        Me.devHyperLinkPrint.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.devHyperLinkPrint.Size = New System.Drawing.Size(40, 24)
        Me.devHyperLinkPrint.TabIndex = 11
        Me.devHyperLinkPrint.Tag = "AUTO_STEPPRINTLINK"
        '
        'LabelControl2
        '
        Me.LabelControl2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl2.Location = New System.Drawing.Point(18, 52)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(745, 40)
        Me.LabelControl2.TabIndex = 10
        Me.LabelControl2.Tag = "AUTO_STEPINSTRUCTION"
        Me.LabelControl2.Text = "Use this guide to help resolve issues that may arise duing implementation. Click " & _
    "Print or Export to share with staff."
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Segoe UI", 13.8!)
        Me.LabelControl1.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(114, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.LabelControl1.Location = New System.Drawing.Point(18, 22)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(119, 31)
        Me.LabelControl1.TabIndex = 9
        Me.LabelControl1.Tag = "AUTO_PAGETITLE"
        Me.LabelControl1.Text = "Instructions"
        '
        'Appearance
        '
        Me.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Appearance.Options.UseBackColor = True
        '
        'ChangeManagementPrimerStepPatientCentered5
        '
        Me.Name = "ChangeManagementPrimerStepPatientCentered5"
        Me.ScrollableControl.ResumeLayout(False)
        Me.ScrollableControl.PerformLayout()
        CType(Me.devPictureExport.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devPicturePrint.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devHyperLinkExport.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devHyperLinkPrint.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents EmbeddedDocumentSettingsControl1 As RendaVia.EmbeddedDocumentSettingsControl
    Friend WithEvents RichEditControl1 As DevExpress.XtraRichEdit.RichEditControl
    Friend WithEvents devPictureExport As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents devPicturePrint As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents devHyperLinkExport As DevExpress.XtraEditors.HyperLinkEdit
    Friend WithEvents devHyperLinkPrint As DevExpress.XtraEditors.HyperLinkEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl

End Class
