Public Class ChangeManagementPrimerStepPaperToEHR2

    Public Sub New(ByRef toolInstance As ToolControl)

        MyBase.New(toolInstance, 1.0)

        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Shares its handler name with the other paper-to-EHR pages, but Handles Me.Load ties it to
    ''' this control only.
    ''' </summary>
    Private Sub ChangeManagementPrimerStepGetStarted_Load(sender As Object, e As EventArgs) Handles Me.Load

        LoadData()

    End Sub

    Public Overrides Sub LoadData()

        ' Loads the RTF kept under the page_2 key; each page differs from the others only in this
        ' key.
        MyBase.devRichEditControl.RtfText = Me.ToolInstance.DB.GetLookupValue( _
            Common.Tools.ChangeManagementPrimer, _
            "change_management_primer_papertoehr_page_2" _
        )

    End Sub

    Public Overrides Sub SaveData()

        'Nothing to save

    End Sub

    Public Overrides Function ValidateData() As Boolean

        Return True

    End Function

End Class
