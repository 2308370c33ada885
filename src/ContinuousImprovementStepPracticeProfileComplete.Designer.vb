<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ContinuousImprovementStepPracticeProfileComplete
    Inherits RendaVia.ToolStepControl

    'Form overrides dispose to clean up the component list.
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
        Me.devRichEditControl = New DevExpress.XtraRichEdit.RichEditControl
        Me.ScrollableControl.SuspendLayout()
        Me.SuspendLayout()
        '
        'ScrollableControl
        '
        Me.ScrollableControl.Appearance.BackColor = System.Drawing.Color.DarkGray
        Me.ScrollableControl.Appearance.Options.UseBackColor = True
        Me.ScrollableControl.Controls.Add(Me.devRichEditControl)
        '
        'devRichEditControl
        '
        Me.devRichEditControl.ActiveViewType = DevExpress.XtraRichEdit.RichEditViewType.Simple
        Me.devRichEditControl.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.devRichEditControl.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.devRichEditControl.CausesValidation = False
        Me.devRichEditControl.Location = New System.Drawing.Point(14, 13)
        Me.devRichEditControl.LookAndFeel.SkinName = "Office 2013"
        Me.devRichEditControl.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.devRichEditControl.Name = "devRichEditControl"
        Me.devRichEditControl.Options.Behavior.ShowPopupMenu = DevExpress.XtraRichEdit.DocumentCapability.Disabled
        Me.devRichEditControl.Options.HorizontalRuler.Visibility = DevExpress.XtraRichEdit.RichEditRulerVisibility.Hidden
        Me.devRichEditControl.Options.HorizontalScrollbar.Visibility = DevExpress.XtraRichEdit.RichEditScrollbarVisibility.Hidden
        Me.devRichEditControl.Options.MailMerge.KeepLastParagraph = False
        Me.devRichEditControl.Options.VerticalRuler.Visibility = DevExpress.XtraRichEdit.RichEditRulerVisibility.Hidden
        Me.devRichEditControl.Options.VerticalScrollbar.Visibility = DevExpress.XtraRichEdit.RichEditScrollbarVisibility.Hidden
        Me.devRichEditControl.ReadOnly = True
        Me.devRichEditControl.Size = New System.Drawing.Size(754, 498)
        Me.devRichEditControl.TabIndex = 53
        Me.devRichEditControl.Views.SimpleView.BackColor = System.Drawing.Color.White
        '
        'PracticeProfileStepIntroduction
        '
        Me.Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.Name = "PracticeProfileStepIntroduction"
        Me.ScrollableControl.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents devRichEditControl As DevExpress.XtraRichEdit.RichEditControl

End Class
