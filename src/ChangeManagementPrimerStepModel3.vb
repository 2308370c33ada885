Public Class ChangeManagementPrimerStepModel3

    Public Sub New(ByRef toolInstance As ToolControl)

        MyBase.New(toolInstance, 1.0)

        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Calls LoadData from the Load event; other callers of LoadData get the same result because
    ''' nothing else changes.
    ''' </summary>
    Private Sub ChangeManagementPrimerStepModel3_Load(sender As Object, e As EventArgs) Handles Me.Load

        LoadData()

    End Sub

    Public Overrides Sub LoadData()

        ' Assigns the RTF found under the page3 key, overwriting whatever the rich edit control
        ' held before.
        MyBase.devRichEditControl.RtfText = Me.ToolInstance.DB.GetLookupValue( _
            Common.Tools.ChangeManagementPrimer, _
            "change_management_primer_model_page3" _
        )

    End Sub

    Public Overrides Sub SaveData()

        'Nothing to save

    End Sub

    ''' <summary>
    ''' Always returns True; the loaded text is never checked.
    ''' </summary>
    Public Overrides Function ValidateData() As Boolean

        Return True

    End Function

End Class
