Public Class ChangeManagementPrimerStepMoreInformation

    Public Sub New(ByRef toolInstance As ToolControl)

        MyBase.New(toolInstance, 1.0)

        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Fills the editor when the control loads, using the same LoadData the other primer pages
    ''' override.
    ''' </summary>
    Private Sub ChangeManagementPrimerStepMoreInformation_Load(sender As Object, e As EventArgs) Handles Me.Load

        LoadData()

    End Sub

    Public Overrides Sub LoadData()

        ' Reads the RTF stored under this key and assigns it as the editor's full content; the key
        ' is used exactly as written, so it must match the stored entry.
        MyBase.devRichEditControl.RtfText = Me.ToolInstance.DB.GetLookupValue( _
            Common.Tools.ChangeManagementPrimer, _
            "change_management_primer_moreinformaiton_page" _
        )

    End Sub

    Public Overrides Sub SaveData()

        'Nothing to save

    End Sub

    Public Overrides Function ValidateData() As Boolean

        Return True

    End Function

End Class
