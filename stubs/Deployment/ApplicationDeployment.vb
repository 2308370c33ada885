' Stand-in for ClickOnce's System.Deployment.Application.ApplicationDeployment (Mono's System.Deployment.dll is empty).
' This program is never network-deployed here: IsNetworkDeployed is False and CurrentDeployment throws, as ClickOnce does.
Namespace Global.System.Deployment.Application

    Public NotInheritable Class ApplicationDeployment
        Private Sub New()
        End Sub

        Public Shared ReadOnly Property IsNetworkDeployed As Boolean
            Get
                Return False
            End Get
        End Property

        Public Shared ReadOnly Property CurrentDeployment As ApplicationDeployment
            Get
                Throw New InvalidDeploymentException("Application is not network deployed.")
            End Get
        End Property

        Public ReadOnly Property DataDirectory As String
        Public ReadOnly Property CurrentVersion As Version
    End Class

    Public Class InvalidDeploymentException
        Inherits SystemException
        Public Sub New(message As String)
            MyBase.New(message)
        End Sub
    End Class

End Namespace
