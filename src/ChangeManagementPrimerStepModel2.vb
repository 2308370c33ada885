''' <summary>
''' Shows the second model page, read from the lookup data into the inherited rich edit control.
''' </summary>
Public Class ChangeManagementPrimerStepModel2

    Public Sub New(ByRef toolInstance As ToolControl)

        MyBase.New(toolInstance, 1.0)

        InitializeComponent()

    End Sub

    Private Sub ChangeManagementPrimerStepModel2_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' Reads the text on Load, not in the constructor, so the base constructor has finished
        ' before the lookup runs.
        LoadData()

    End Sub

    Public Overrides Sub LoadData()

        ' Sets RtfText, not plain text, so the stored formatting is kept; the key must match the
        ' lookup entry exactly.
        MyBase.devRichEditControl.RtfText = Me.ToolInstance.DB.GetLookupValue( _
            Common.Tools.ChangeManagementPrimer, _
            "change_management_primer_model_page2" _
        )

    End Sub

    Public Overrides Sub SaveData()

        'Nothing to save

    End Sub

    Public Overrides Function ValidateData() As Boolean

        Return True

    End Function

End Class
