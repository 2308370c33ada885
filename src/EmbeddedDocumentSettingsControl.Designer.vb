<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EmbeddedDocumentSettingsControl
    Inherits DevExpress.XtraEditors.XtraUserControl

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
        Me.devPanelRichEditSettings = New DevExpress.XtraEditors.PanelControl()
        Me.devlblZoomValue = New DevExpress.XtraEditors.LabelControl()
        Me.devlblZoom = New DevExpress.XtraEditors.LabelControl()
        Me.ZoomTrackBar = New DevExpress.XtraEditors.ZoomTrackBarControl()
        CType(Me.devPanelRichEditSettings, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.devPanelRichEditSettings.SuspendLayout()
        CType(Me.ZoomTrackBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ZoomTrackBar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'devPanelRichEditSettings
        '
        Me.devPanelRichEditSettings.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.devPanelRichEditSettings.Appearance.BackColor = System.Drawing.Color.White
        Me.devPanelRichEditSettings.Appearance.BorderColor = System.Drawing.Color.Silver
        Me.devPanelRichEditSettings.Appearance.Options.UseBackColor = True
        Me.devPanelRichEditSettings.Appearance.Options.UseBorderColor = True
        Me.devPanelRichEditSettings.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.devPanelRichEditSettings.Controls.Add(Me.devlblZoomValue)
        Me.devPanelRichEditSettings.Controls.Add(Me.devlblZoom)
        Me.devPanelRichEditSettings.Controls.Add(Me.ZoomTrackBar)
        Me.devPanelRichEditSettings.Location = New System.Drawing.Point(0, 0)
        Me.devPanelRichEditSettings.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.devPanelRichEditSettings.LookAndFeel.UseDefaultLookAndFeel = False
        Me.devPanelRichEditSettings.Name = "devPanelRichEditSettings"
        Me.devPanelRichEditSettings.Padding = New System.Windows.Forms.Padding(2)
        Me.devPanelRichEditSettings.Size = New System.Drawing.Size(745, 39)
        Me.devPanelRichEditSettings.TabIndex = 8
        '
        'devlblZoomValue
        '
        Me.devlblZoomValue.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.devlblZoomValue.Location = New System.Drawing.Point(644, 22)
        Me.devlblZoomValue.Name = "devlblZoomValue"
        Me.devlblZoomValue.Size = New System.Drawing.Size(39, 16)
        Me.devlblZoomValue.TabIndex = 69
        Me.devlblZoomValue.Text = "###%"
        '
        'devlblZoom
        '
        Me.devlblZoom.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.devlblZoom.Location = New System.Drawing.Point(542, 9)
        Me.devlblZoom.Name = "devlblZoom"
        Me.devlblZoom.Size = New System.Drawing.Size(32, 16)
        Me.devlblZoom.TabIndex = 68
        Me.devlblZoom.Text = "Zoom"
        '
        'ZoomTrackBar
        '
        Me.ZoomTrackBar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ZoomTrackBar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ZoomTrackBar.EditValue = 100
        Me.ZoomTrackBar.Location = New System.Drawing.Point(580, 9)
        Me.ZoomTrackBar.Name = "ZoomTrackBar"
        Me.ZoomTrackBar.Properties.LargeChange = 1
        Me.ZoomTrackBar.Properties.Maximum = 200
        Me.ZoomTrackBar.Properties.Middle = 5
        Me.ZoomTrackBar.Properties.Minimum = 1
        Me.ZoomTrackBar.Properties.ScrollThumbStyle = DevExpress.XtraEditors.Repository.ScrollThumbStyle.ArrowUpLeft
        Me.ZoomTrackBar.Properties.ShowValueToolTip = True
        Me.ZoomTrackBar.Size = New System.Drawing.Size(160, 16)
        Me.ZoomTrackBar.TabIndex = 67
        Me.ZoomTrackBar.Value = 100
        '
        'EmbeddedDocumentSettingsControl
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.devPanelRichEditSettings)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "EmbeddedDocumentSettingsControl"
        Me.Size = New System.Drawing.Size(745, 39)
        CType(Me.devPanelRichEditSettings, System.ComponentModel.ISupportInitialize).EndInit()
        Me.devPanelRichEditSettings.ResumeLayout(False)
        Me.devPanelRichEditSettings.PerformLayout()
        CType(Me.ZoomTrackBar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ZoomTrackBar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents devPanelRichEditSettings As DevExpress.XtraEditors.PanelControl
    Friend WithEvents devlblZoomValue As DevExpress.XtraEditors.LabelControl
    Friend WithEvents devlblZoom As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ZoomTrackBar As DevExpress.XtraEditors.ZoomTrackBarControl

End Class
