Public Class ChangeManagementPrimerStepPaperToEHR4

    Public Sub New(ByRef toolInstance As ToolControl)

        MyBase.New(toolInstance, 1.0)

        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Runs LoadData once the control's Load event fires, so the text is fetched after
    ''' construction.
    ''' </summary>
    Private Sub ChangeManagementPrimerStepGetStarted_Load(sender As Object, e As EventArgs) Handles Me.Load

        LoadData()

    End Sub

    Public Overrides Sub LoadData()

        ' Assigns the RTF stored under the page_4 key, replacing any earlier content in the rich
        ' edit control.
        MyBase.devRichEditControl.RtfText = Me.ToolInstance.DB.GetLookupValue( _
            Common.Tools.ChangeManagementPrimer, _
            "change_management_primer_papertoehr_page_4" _
        )

    End Sub

    Public Overrides Sub SaveData()

        'Nothing to save

    End Sub

    ''' <summary>
    ''' Always True, since the page has no fields to check.
    ''' </summary>
    Public Overrides Function ValidateData() As Boolean

        Return True

    End Function

End Class
