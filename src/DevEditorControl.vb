''' <summary>
''' Hosts the rich edit control the content editor edits lookup values in.
''' </summary>
Public Class DevEditorControl

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    '''  Provides a pointer to the rich edit control inside this component.
    ''' </summary>
    Public ReadOnly Property RichEditControl() As DevExpress.XtraRichEdit.RichEditControl
        Get
            Return RichEditControl1
        End Get
    End Property

End Class
