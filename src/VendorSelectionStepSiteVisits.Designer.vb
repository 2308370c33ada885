<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class VendorSelectionStepSiteVisits
    Inherits RendaVia.ToolStepRichEditControl

    'DevExpress UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the DevExpress User Control Designer 
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the DevExpress User Control Designer
    'It can be modified using the DevExpress User Control Designer.  
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        '
        'Appearance
        '
        Me.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Appearance.Options.UseBackColor = True
        '
        'VendorSelectionStepSiteVisits
        '
        Me.Name = "VendorSelectionStepSiteVisits"
        Me.ResumeLayout(False)

    End Sub

End Class
