Public Class WaitForm1

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        ' AutoHeight lets the panel size itself to its caption, and the form's GrowAndShrink
        ' setting follows it.
        progressPanel1.AutoHeight = True
    End Sub

    ''' <summary>
    ''' The caption goes to both the base wait form and the visible panel, so the shown text
    ''' changes.
    ''' </summary>
    Public Overrides Sub SetCaption(ByVal caption As String)
        MyBase.SetCaption(caption)
        Me.progressPanel1.Caption = caption
    End Sub

    Public Overrides Sub SetDescription(ByVal description As String)
        MyBase.SetDescription(description)
        Me.progressPanel1.Description = description
    End Sub

    ''' <summary>
    ''' Every command goes to the base class unchanged.
    ''' </summary>
    Public Overrides Sub ProcessCommand(ByVal cmd As [Enum], ByVal arg As Object)
        MyBase.ProcessCommand(cmd, arg)
    End Sub

    Public Enum WaitFormCommand
        SomeCommandId
    End Enum

End Class
