' Stand-in for ClickOnce's System.Deployment.Application.ApplicationDeployment, which Mono does not
' have. It behaves as for a program that was not deployed by ClickOnce: CurrentDeployment throws,
' so callers fall back to the program's own folder.
Namespace Global.System.Deployment.Application
    Friend Class ApplicationDeployment
        Public Shared ReadOnly Property CurrentDeployment As ApplicationDeployment
            Get
                Throw New InvalidOperationException("The application was not deployed by ClickOnce.")
            End Get
        End Property

        Public ReadOnly Property DataDirectory As String
            Get
                Return Nothing
            End Get
        End Property
    End Class
End Namespace
