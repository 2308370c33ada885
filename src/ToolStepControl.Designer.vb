<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ToolStepControl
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
        Me.ScrollableControl = New DevExpress.XtraEditors.XtraScrollableControl()
        Me.SuspendLayout()
        '
        'ScrollableControl
        '
        Me.ScrollableControl.AccessibleDescription = "This is the area when the page contents appear."
        Me.ScrollableControl.AccessibleName = "Page"
        Me.ScrollableControl.AccessibleRole = System.Windows.Forms.AccessibleRole.Pane
        Me.ScrollableControl.Appearance.BackColor = System.Drawing.Color.Gainsboro
        Me.ScrollableControl.Appearance.Options.UseBackColor = True
        Me.ScrollableControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ScrollableControl.Location = New System.Drawing.Point(0, 0)
        Me.ScrollableControl.Margin = New System.Windows.Forms.Padding(4)
        Me.ScrollableControl.Name = "ScrollableControl"
        Me.ScrollableControl.Size = New System.Drawing.Size(782, 524)
        Me.ScrollableControl.TabIndex = 0
        '
        'ToolStepControl
        '
        Me.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.ScrollableControl)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "ToolStepControl"
        Me.Size = New System.Drawing.Size(782, 524)
        Me.ResumeLayout(False)

    End Sub
    Protected WithEvents ScrollableControl As DevExpress.XtraEditors.XtraScrollableControl
End Class
