' Stand-in for ClickOnce's My.Application.Deployment, which Mono does not have: the real member's
' type fails to load there before SerComm_Load runs. It is read only when IsNetworkDeployed is
' True, which a program that ClickOnce did not install never is.
Namespace My
    Partial Friend Class MyApplication
        Public Shadows ReadOnly Property Deployment As Object
            Get
                Throw New InvalidOperationException("The application was not deployed by ClickOnce.")
            End Get
        End Property
    End Class
End Namespace
