<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EmbeddedWebBrowser
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.devLabelDisclaimer = New DevExpress.XtraEditors.LabelControl()
        Me.devPanelControls = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.devPanelDisclaimer = New DevExpress.XtraEditors.PanelControl()
        Me.devLookupWebPages = New DevExpress.XtraEditors.LookUpEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.devPanelControls, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.devPanelControls.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.devPanelDisclaimer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.devPanelDisclaimer.SuspendLayout()
        CType(Me.devLookupWebPages.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WebBrowser1.Location = New System.Drawing.Point(2, 2)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.Size = New System.Drawing.Size(707, 432)
        Me.WebBrowser1.TabIndex = 0
        '
        'devLabelDisclaimer
        '
        Me.devLabelDisclaimer.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.devLabelDisclaimer.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.devLabelDisclaimer.Location = New System.Drawing.Point(14, 14)
        Me.devLabelDisclaimer.Name = "devLabelDisclaimer"
        Me.devLabelDisclaimer.Size = New System.Drawing.Size(319, 20)
        Me.devLabelDisclaimer.TabIndex = 1
        Me.devLabelDisclaimer.Text = "Information shown above is from a third party."
        '
        'devPanelControls
        '
        Me.devPanelControls.Appearance.BackColor = System.Drawing.Color.White
        Me.devPanelControls.Appearance.Options.UseBackColor = True
        Me.devPanelControls.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.devPanelControls.Controls.Add(Me.LabelControl1)
        Me.devPanelControls.Controls.Add(Me.devLookupWebPages)
        Me.devPanelControls.Dock = System.Windows.Forms.DockStyle.Top
        Me.devPanelControls.Location = New System.Drawing.Point(0, 0)
        Me.devPanelControls.Name = "devPanelControls"
        Me.devPanelControls.Size = New System.Drawing.Size(711, 59)
        Me.devPanelControls.TabIndex = 2
        '
        'PanelControl1
        '
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.PanelControl1.Controls.Add(Me.WebBrowser1)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl1.Location = New System.Drawing.Point(0, 59)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(711, 436)
        Me.PanelControl1.TabIndex = 3
        '
        'devPanelDisclaimer
        '
        Me.devPanelDisclaimer.Appearance.BackColor = System.Drawing.Color.White
        Me.devPanelDisclaimer.Appearance.Options.UseBackColor = True
        Me.devPanelDisclaimer.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.devPanelDisclaimer.Controls.Add(Me.devLabelDisclaimer)
        Me.devPanelDisclaimer.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.devPanelDisclaimer.Location = New System.Drawing.Point(0, 443)
        Me.devPanelDisclaimer.Name = "devPanelDisclaimer"
        Me.devPanelDisclaimer.Size = New System.Drawing.Size(711, 52)
        Me.devPanelDisclaimer.TabIndex = 4
        '
        'devLookupWebPages
        '
        Me.devLookupWebPages.Location = New System.Drawing.Point(90, 22)
        Me.devLookupWebPages.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.devLookupWebPages.Name = "devLookupWebPages"
        Me.devLookupWebPages.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.devLookupWebPages.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown)})
        Me.devLookupWebPages.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Description", "Description", 80, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.Ascending)})
        Me.devLookupWebPages.Properties.DisplayMember = "Description"
        Me.devLookupWebPages.Properties.DropDownRows = 12
        Me.devLookupWebPages.Properties.NullText = ""
        Me.devLookupWebPages.Properties.ShowFooter = False
        Me.devLookupWebPages.Properties.ShowHeader = False
        Me.devLookupWebPages.Properties.ShowPopupShadow = False
        Me.devLookupWebPages.Properties.SortColumnIndex = -1
        Me.devLookupWebPages.Properties.ValueMember = "Description"
        Me.devLookupWebPages.Size = New System.Drawing.Size(359, 22)
        Me.devLookupWebPages.TabIndex = 25
        Me.devLookupWebPages.Tag = "AUTO_DATAENTRY"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(14, 25)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(58, 16)
        Me.LabelControl1.TabIndex = 26
        Me.LabelControl1.Text = "Web Page"
        '
        'EmbeddedWebBrowser
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.devPanelDisclaimer)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.devPanelControls)
        Me.Name = "WebBrowser"
        Me.Size = New System.Drawing.Size(711, 495)
        CType(Me.devPanelControls, System.ComponentModel.ISupportInitialize).EndInit()
        Me.devPanelControls.ResumeLayout(False)
        Me.devPanelControls.PerformLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.devPanelDisclaimer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.devPanelDisclaimer.ResumeLayout(False)
        Me.devPanelDisclaimer.PerformLayout()
        CType(Me.devLookupWebPages.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents devLabelDisclaimer As DevExpress.XtraEditors.LabelControl
    Friend WithEvents devPanelControls As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents devPanelDisclaimer As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents devLookupWebPages As DevExpress.XtraEditors.LookUpEdit
End Class
