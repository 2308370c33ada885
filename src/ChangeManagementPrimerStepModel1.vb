Public Class ChangeManagementPrimerStepModel1

    Public Sub New(ByRef toolInstance As ToolControl)

        MyBase.New(toolInstance, 1.0)

        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Loads the page when the Load event fires, after the constructor and InitializeComponent have
    ''' run.
    ''' </summary>
    Private Sub ChangeManagementPrimerStepModel1_Load(sender As Object, e As EventArgs) Handles Me.Load

        LoadData()

    End Sub

    Public Overrides Sub LoadData()

        ' Replaces the editor's whole content with the RTF stored under this key for the primer,
        ' so calling it again shows the same page.
        MyBase.devRichEditControl.RtfText = Me.ToolInstance.DB.GetLookupValue( _
            Common.Tools.ChangeManagementPrimer, _
            "change_management_primer_model_page1" _
        )

    End Sub

    Public Overrides Sub SaveData()

        'Nothing to save

    End Sub

    Public Overrides Function ValidateData() As Boolean

        Return True

    End Function

End Class
