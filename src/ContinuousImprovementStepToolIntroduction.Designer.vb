<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ContinuousImprovementStepToolIntroduction
    Inherits RendaVia.ToolStepRichEditControl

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

    ' NOTE: The following procedure is required by the Component Designer 
    ' It can be modified using the Component Designer.  Do not modify it 
    ' using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        SuspendLayout()
        ' 
        ' devRichEditControl
        ' 
        devRichEditControl.Location = New System.Drawing.Point(0, 41)
        devRichEditControl.LookAndFeel.SkinName = "Office 2013"
        devRichEditControl.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        devRichEditControl.Options.Behavior.ShowPopupMenu = DevExpress.XtraRichEdit.DocumentCapability.Disabled
        devRichEditControl.Options.Fields.UseCurrentCultureDateTimeFormat = False
        devRichEditControl.Options.HorizontalRuler.Visibility = DevExpress.XtraRichEdit.RichEditRulerVisibility.Hidden
        devRichEditControl.Options.HorizontalScrollbar.Visibility = DevExpress.XtraRichEdit.RichEditScrollbarVisibility.Hidden
        devRichEditControl.Options.MailMerge.KeepLastParagraph = False
        devRichEditControl.Options.VerticalRuler.Visibility = DevExpress.XtraRichEdit.RichEditRulerVisibility.Hidden
        devRichEditControl.Options.VerticalScrollbar.Visibility = DevExpress.XtraRichEdit.RichEditScrollbarVisibility.Hidden
        devRichEditControl.Size = New System.Drawing.Size(655, 367)
        devRichEditControl.Views.SimpleView.BackColor = System.Drawing.Color.White
        ' 
        ' ContinuousImprovementStepToolIntroduction
        ' 
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Name = "ContinuousImprovementStepToolIntroduction"
        ResumeLayout(False)

    End Sub

End Class
