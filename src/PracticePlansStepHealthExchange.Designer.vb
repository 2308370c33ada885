<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PracticePlansStepHealthExchange
    Inherits RendaVia.ToolStepRichEditControl

    'RichEditControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the RichEditControl Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the RichEditControl Form Designer
    'It can be modified using the RichEditControl Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        '
        'appearance
        '
        Me.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Appearance.Options.UseBackColor = True
        '
        'PracticePlansStepHealthExchange
        '
        Me.Name = "PracticePlansStepHealthExchange"
        Me.ResumeLayout(False)

    End Sub

End Class
