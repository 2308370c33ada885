''' <summary>
''' Third paper-to-EHR page, showing formatted text from the lookup data with nothing to save.
''' </summary>
Public Class ChangeManagementPrimerStepPaperToEHR3

    Public Sub New(ByRef toolInstance As ToolControl)

        MyBase.New(toolInstance, 1.0)

        InitializeComponent()

    End Sub

    Private Sub ChangeManagementPrimerStepGetStarted_Load(sender As Object, e As EventArgs) Handles Me.Load

        LoadData()

    End Sub

    Public Overrides Sub LoadData()

        ' Replaces all editor content with the RTF under the page_3 key; calling this again
        ' reloads the same text.
        MyBase.devRichEditControl.RtfText = Me.ToolInstance.DB.GetLookupValue( _
            Common.Tools.ChangeManagementPrimer, _
            "change_management_primer_papertoehr_page_3" _
        )

    End Sub

    Public Overrides Sub SaveData()

        'Nothing to save

    End Sub

    ''' <summary>
    ''' Returns True with no checks.
    ''' </summary>
    Public Overrides Function ValidateData() As Boolean

        Return True

    End Function

End Class
