''' <summary>
''' Mirrors an attached rich-edit control's print-layout zoom on a slider and a percentage label.
''' Set RichEditControl before Load, which copies the editor's zoom factor times 100 into the
''' slider; each later slider change writes the value divided by 100 back and refreshes the label.
''' Without an editor, the label reads 100% and slider changes do nothing.
''' </summary>
Public Class EmbeddedDocumentSettingsControl
    Private _richEditControl As DevExpress.XtraRichEdit.RichEditControl = Nothing
    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Property RichEditControl() As DevExpress.XtraRichEdit.RichEditControl
        Get
            Return _richEditControl
        End Get
        Set(ByVal value As DevExpress.XtraRichEdit.RichEditControl)
            _richEditControl = value
        End Set
    End Property

    Private Sub ZoomTrackBar_EditValueChanged_1(sender As Object, e As EventArgs) Handles ZoomTrackBar.EditValueChanged
        If Common.IsDesignMode = False Then
            If (Not _richEditControl Is Nothing) Then
                devlblZoomValue.Text = ZoomTrackBar.EditValue.ToString & "%"
                ' The slider's 1–200 range maps to factors 0.01–2.0; for example, 150 gives 1.5.
                _richEditControl.Views.PrintLayoutView.ZoomFactor = ZoomTrackBar.EditValue / 100
            End If
        End If
    End Sub

    Private Sub EmbeddedDocumentSettingsControl_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If (Not _richEditControl Is Nothing) Then
            ' Setting EditValue raises EditValueChanged, which also writes this same factor back
            ' to the editor outside design mode; for example, 1.25 becomes 125.
            ZoomTrackBar.EditValue = _richEditControl.Views.PrintLayoutView.ZoomFactor * 100
            devlblZoomValue.Text = ZoomTrackBar.EditValue.ToString & "%"
        Else
            devlblZoomValue.Text = "100%"
        End If
    End Sub

End Class
