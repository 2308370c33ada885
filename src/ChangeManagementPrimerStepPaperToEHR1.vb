''' <summary>
''' Displays the first paper-to-EHR page, loading formatted text by key into the inherited rich edit
''' control.
''' </summary>
Public Class ChangeManagementPrimerStepPaperToEHR1

    Public Sub New(ByRef toolInstance As ToolControl)

        MyBase.New(toolInstance, 1.0)

        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Handles this control's own Load event despite its name, so this page's text is what gets
    ''' loaded.
    ''' </summary>
    Private Sub ChangeManagementPrimerStepGetStarted_Load(sender As Object, e As EventArgs) Handles Me.Load

        LoadData()

    End Sub

    Public Overrides Sub LoadData()

        ' Overwrites the editor content with the RTF from the page_1 key.
        MyBase.devRichEditControl.RtfText = Me.ToolInstance.DB.GetLookupValue( _
            Common.Tools.ChangeManagementPrimer, _
            "change_management_primer_papertoehr_page_1" _
        )

    End Sub

    Public Overrides Sub SaveData()

        'Nothing to save

    End Sub

    Public Overrides Function ValidateData() As Boolean

        Return True

    End Function

End Class
