<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ChangeManagementPrimerStepPaperToEHR5
    Inherits RendaVia.ToolStepControl

    'UserControl reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.RichEditControl1 = New DevExpress.XtraRichEdit.RichEditControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.devHyperLinkPrint = New DevExpress.XtraEditors.HyperLinkEdit()
        Me.devHyperLinkExport = New DevExpress.XtraEditors.HyperLinkEdit()
        Me.devPicturePrint = New DevExpress.XtraEditors.PictureEdit()
        Me.devPictureExport = New DevExpress.XtraEditors.PictureEdit()
        Me.EmbeddedDocumentSettingsControl1 = New RendaVia.EmbeddedDocumentSettingsControl()
        Me.ScrollableControl.SuspendLayout()
        CType(Me.devHyperLinkPrint.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devHyperLinkExport.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devPicturePrint.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.devPictureExport.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'RichEditControl1
        '
        Me.RichEditControl1.ActiveViewType = DevExpress.XtraRichEdit.RichEditViewType.Simple
        Me.RichEditControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RichEditControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.RichEditControl1.Location = New System.Drawing.Point(19, 118)
        Me.RichEditControl1.Name = "RichEditControl1"
        Me.RichEditControl1.Options.Fields.UseCurrentCultureDateTimeFormat = False
        Me.RichEditControl1.Options.MailMerge.KeepLastParagraph = False
        Me.RichEditControl1.Size = New System.Drawing.Size(745, 356)
        Me.RichEditControl1.TabIndex = 0
        Me.RichEditControl1.Tag = "AUTO_EMBEDDEDDOC"
        Me.RichEditControl1.Text = "RichEditControl1"
        Me.RichEditControl1.Views.SimpleView.BackColor = System.Drawing.Color.WhiteSmoke
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Segoe UI", 13.8!)
        Me.LabelControl1.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(114, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.LabelControl1.Location = New System.Drawing.Point(19, 33)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(119, 31)
        Me.LabelControl1.TabIndex = 1
        Me.LabelControl1.Tag = "AUTO_PAGETITLE"
        Me.LabelControl1.Text = "Instructions"
        '
        'LabelControl2
        '
        Me.LabelControl2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl2.Location = New System.Drawing.Point(19, 63)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(745, 40)
        Me.LabelControl2.TabIndex = 2
        Me.LabelControl2.Tag = "AUTO_STEPINSTRUCTION"
        Me.LabelControl2.Text = "Use this guide to help resolve issues that may arise duing implementation. Click " & _
    "Print or Export to share with staff."
        '
        'devHyperLinkPrint
        '
        Me.devHyperLinkPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.devHyperLinkPrint.EditValue = "Print Page"
        Me.devHyperLinkPrint.Location = New System.Drawing.Point(583, 35)
        Me.devHyperLinkPrint.Name = "devHyperLinkPrint"
        Me.devHyperLinkPrint.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.devHyperLinkPrint.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.devHyperLinkPrint.Properties.Appearance.Options.UseBackColor = True
        Me.devHyperLinkPrint.Properties.Appearance.Options.UseFont = True
        Me.devHyperLinkPrint.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.devHyperLinkPrint.Size = New System.Drawing.Size(65, 22)
        Me.devHyperLinkPrint.TabIndex = 3
        Me.devHyperLinkPrint.Tag = "AUTO_STEPPRINTLINK"
        '
        'devHyperLinkExport
        '
        Me.devHyperLinkExport.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.devHyperLinkExport.EditValue = "Export Page"
        Me.devHyperLinkExport.Location = New System.Drawing.Point(689, 35)
        Me.devHyperLinkExport.Name = "devHyperLinkExport"
        Me.devHyperLinkExport.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.devHyperLinkExport.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.devHyperLinkExport.Properties.Appearance.Options.UseBackColor = True
        Me.devHyperLinkExport.Properties.Appearance.Options.UseFont = True
        Me.devHyperLinkExport.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.devHyperLinkExport.Size = New System.Drawing.Size(75, 22)
        Me.devHyperLinkExport.TabIndex = 4
        Me.devHyperLinkExport.Tag = "AUTO_STEPEXPORTLINK"
        '
        'devPicturePrint
        '
        Me.devPicturePrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.devPicturePrint.EditValue = My.Resources.Resources.print
        Me.devPicturePrint.Location = New System.Drawing.Point(548, 30)
        Me.devPicturePrint.Name = "devPicturePrint"
        Me.devPicturePrint.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.devPicturePrint.Properties.Appearance.Options.UseBackColor = True
        Me.devPicturePrint.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.devPicturePrint.Size = New System.Drawing.Size(37, 30)
        Me.devPicturePrint.TabIndex = 5
        Me.devPicturePrint.Tag = "AUTO_STEPPRINTIMAGE"
        '
        'devPictureExport
        '
        Me.devPictureExport.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.devPictureExport.EditValue = My.Resources.Resources.Export2
        Me.devPictureExport.Location = New System.Drawing.Point(662, 30)
        Me.devPictureExport.Name = "devPictureExport"
        Me.devPictureExport.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.devPictureExport.Properties.Appearance.Options.UseBackColor = True
        Me.devPictureExport.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.devPictureExport.Size = New System.Drawing.Size(25, 30)
        Me.devPictureExport.TabIndex = 6
        Me.devPictureExport.Tag = "AUTO_STEPEXPORTIMAGE"
        '
        'EmbeddedDocumentSettingsControl1
        '
        Me.EmbeddedDocumentSettingsControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.EmbeddedDocumentSettingsControl1.Location = New System.Drawing.Point(19, 474)
        Me.EmbeddedDocumentSettingsControl1.Margin = New System.Windows.Forms.Padding(4)
        Me.EmbeddedDocumentSettingsControl1.Name = "EmbeddedDocumentSettingsControl1"
        Me.EmbeddedDocumentSettingsControl1.RichEditControl = Me.RichEditControl1
        Me.EmbeddedDocumentSettingsControl1.Size = New System.Drawing.Size(746, 39)
        Me.EmbeddedDocumentSettingsControl1.TabIndex = 7
        Me.EmbeddedDocumentSettingsControl1.Tag = "AUTO_EMBEDDEDDOCSETTINGS"
        '
        'Appearance
        '
        Me.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Appearance.Options.UseBackColor = True
        '
        'ChangeManagementPrimerStepPaperToEHR5
        '
        Me.Name = "ChangeManagementPrimerStepPaperToEHR5"
        Me.ScrollableControl.ResumeLayout(False)
        Me.ScrollableControl.PerformLayout()
        CType(Me.devHyperLinkPrint.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devHyperLinkExport.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devPicturePrint.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devPictureExport.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents RichEditControl1 As DevExpress.XtraRichEdit.RichEditControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RichEditBarController1 As DevExpress.XtraRichEdit.UI.RichEditBarController
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BarStaticItem1 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents devHyperLinkPrint As DevExpress.XtraEditors.HyperLinkEdit
    Friend WithEvents devPicturePrint As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents devHyperLinkExport As DevExpress.XtraEditors.HyperLinkEdit
    Friend WithEvents devPictureExport As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents EmbeddedDocumentSettingsControl1 As EmbeddedDocumentSettingsControl
End Class
