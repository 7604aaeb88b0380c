' Stand-in for the start-up of an outside licence runtime that this project does not hold.
' It holds no licence logic and no key: it always refuses.
Namespace Bootstrap
    Public NotInheritable Class Startup
        Public Shared Sub Initialize()
            Throw New NotSupportedException("The licence runtime is not available.")
        End Sub
    End Class
End Namespace
