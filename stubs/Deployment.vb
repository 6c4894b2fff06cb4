' Stand-in for System.Deployment.Application.ApplicationDeployment (ClickOnce; Mono's System.Deployment
' is empty). The program is never network deployed: IsNetworkDeployed is False and CurrentDeployment
' throws InvalidDeploymentException, as .NET does for a program not installed through ClickOnce.
Namespace System.Deployment.Application

    Public Class ApplicationDeployment

        Private Sub New()
        End Sub

        Public Shared ReadOnly Property IsNetworkDeployed As Boolean
            Get
                Return False
            End Get
        End Property

        Public Shared ReadOnly Property CurrentDeployment As ApplicationDeployment
            Get
                Throw New InvalidDeploymentException("Application identity is not set.")
            End Get
        End Property

        Public ReadOnly Property IsFirstRun As Boolean
        Public ReadOnly Property DataDirectory As String

        Public Function CheckForUpdate() As Boolean
            Return False
        End Function

        Public Function Update() As Boolean
            Return False
        End Function
    End Class

    Public Class InvalidDeploymentException
        Inherits SystemException

        Public Sub New(message As String)
            MyBase.New(message)
        End Sub
    End Class

End Namespace
