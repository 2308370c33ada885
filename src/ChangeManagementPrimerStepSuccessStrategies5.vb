''' <summary>
''' Unlike page three, gets no tool instance; the base's parameterless constructor runs implicitly.
''' </summary>
Public Class ChangeManagementPrimerStepSuccessStrategies5
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

End Class
