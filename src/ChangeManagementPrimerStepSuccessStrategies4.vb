''' <summary>
''' Adds no code to its designer half, so only the inherited rich-edit step behaviour applies.
''' </summary>
Public Class ChangeManagementPrimerStepSuccessStrategies4

End Class
