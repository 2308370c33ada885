<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class VendorManagementTrackingCumm3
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
        Me.EmbeddedSpreadsheetControl1 = New RendaVia.EmbeddedSpreadsheetControl()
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
        Me.ScrollableControl.Controls.Add(Me.devPictureExport)
        Me.ScrollableControl.Controls.Add(Me.devPicturePrint)
        Me.ScrollableControl.Controls.Add(Me.devHyperLinkExport)
        Me.ScrollableControl.Controls.Add(Me.devHyperLinkPrint)
        Me.ScrollableControl.Controls.Add(Me.LabelControl2)
        Me.ScrollableControl.Controls.Add(Me.LabelControl1)
        Me.ScrollableControl.Controls.Add(Me.EmbeddedSpreadsheetControl1)
        Me.ScrollableControl.FireScrollEventOnMouseWheel = True
        '
        'EmbeddedSpreadsheetControl1
        '
        Me.EmbeddedSpreadsheetControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.EmbeddedSpreadsheetControl1.Location = New System.Drawing.Point(13, 119)
        Me.EmbeddedSpreadsheetControl1.Name = "EmbeddedSpreadsheetControl1"
        Me.EmbeddedSpreadsheetControl1.Size = New System.Drawing.Size(758, 392)
        Me.EmbeddedSpreadsheetControl1.TabIndex = 0
        '
        'devPictureExport
        '
        Me.devPictureExport.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.devPictureExport.EditValue = My.Resources.Resources.Export2
        Me.devPictureExport.Location = New System.Drawing.Point(679, 20)
        Me.devPictureExport.Name = "devPictureExport"
        Me.devPictureExport.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.devPictureExport.Properties.Appearance.Options.UseBackColor = True
        Me.devPictureExport.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.devPictureExport.Size = New System.Drawing.Size(25, 30)
        Me.devPictureExport.TabIndex = 20
        Me.devPictureExport.Tag = "AUTO_STEPEXPORTIMAGE"
        '
        'devPicturePrint
        '
        Me.devPicturePrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.devPicturePrint.EditValue = My.Resources.Resources.print
        Me.devPicturePrint.Location = New System.Drawing.Point(579, 21)
        Me.devPicturePrint.Name = "devPicturePrint"
        Me.devPicturePrint.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.devPicturePrint.Properties.Appearance.Options.UseBackColor = True
        Me.devPicturePrint.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.devPicturePrint.Size = New System.Drawing.Size(37, 30)
        Me.devPicturePrint.TabIndex = 19
        Me.devPicturePrint.Tag = "AUTO_STEPPRINTIMAGE"
        '
        'devHyperLinkExport
        '
        Me.devHyperLinkExport.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.devHyperLinkExport.EditValue = "Export"
        Me.devHyperLinkExport.Location = New System.Drawing.Point(706, 23)
        Me.devHyperLinkExport.Name = "devHyperLinkExport"
        Me.devHyperLinkExport.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.devHyperLinkExport.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.devHyperLinkExport.Properties.Appearance.Options.UseBackColor = True
        Me.devHyperLinkExport.Properties.Appearance.Options.UseFont = True
        Me.devHyperLinkExport.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.devHyperLinkExport.Size = New System.Drawing.Size(52, 24)
        Me.devHyperLinkExport.TabIndex = 18
        Me.devHyperLinkExport.Tag = "AUTO_STEPEXPORTLINK"
        '
        'devHyperLinkPrint
        '
        Me.devHyperLinkPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.devHyperLinkPrint.EditValue = "Print"
        Me.devHyperLinkPrint.Location = New System.Drawing.Point(617, 23)
        Me.devHyperLinkPrint.Name = "devHyperLinkPrint"
        Me.devHyperLinkPrint.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.devHyperLinkPrint.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.devHyperLinkPrint.Properties.Appearance.Options.UseBackColor = True
        Me.devHyperLinkPrint.Properties.Appearance.Options.UseFont = True
        Me.devHyperLinkPrint.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.devHyperLinkPrint.Size = New System.Drawing.Size(40, 24)
        Me.devHyperLinkPrint.TabIndex = 17
        Me.devHyperLinkPrint.Tag = "AUTO_STEPPRINTLINK"
        '
        'LabelControl2
        '
        Me.LabelControl2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl2.Location = New System.Drawing.Point(13, 50)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(745, 40)
        Me.LabelControl2.TabIndex = 16
        Me.LabelControl2.Tag = "AUTO_STEPINSTRUCTION"
        Me.LabelControl2.Text = "Use this spreadsheet to help track issues. Your changes are saved in the Toolkit." & _
            " Use Print Page or Export Page to share your document with staff."
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Segoe UI", 13.8!)
        Me.LabelControl1.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(114, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.LabelControl1.Location = New System.Drawing.Point(13, 20)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(119, 31)
        Me.LabelControl1.TabIndex = 15
        Me.LabelControl1.Tag = "AUTO_PAGETITLE"
        Me.LabelControl1.Text = "Instructions"
        '
        'Appearance
        '
        Me.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Appearance.Options.UseBackColor = True
        '
        'VendorManagementTrackingCumm3
        '
        Me.Name = "VendorManagementTrackingCumm3"
        Me.ScrollableControl.ResumeLayout(False)
        Me.ScrollableControl.PerformLayout()
        CType(Me.devPictureExport.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devPicturePrint.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devHyperLinkExport.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.devHyperLinkPrint.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents EmbeddedSpreadsheetControl1 As EmbeddedSpreadsheetControl
    Friend WithEvents devPictureExport As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents devPicturePrint As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents devHyperLinkExport As DevExpress.XtraEditors.HyperLinkEdit
    Friend WithEvents devHyperLinkPrint As DevExpress.XtraEditors.HyperLinkEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
End Class
