' Stand-in for System.Deployment.Application.ApplicationDeployment (ClickOnce), whose types
' Mono's System.Deployment.dll lacks: this program is never network-deployed.
Namespace System.Deployment.Application
    Public Class ApplicationDeployment

        Public Shared ReadOnly Property IsNetworkDeployed() As Boolean
            Get
                Return False
            End Get
        End Property

        Public Shared ReadOnly Property CurrentDeployment() As ApplicationDeployment
            Get
                Throw New InvalidOperationException("The application is not network deployed.")
            End Get
        End Property

        Public ReadOnly Property CurrentVersion() As Version

    End Class
End Namespace
