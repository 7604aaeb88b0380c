''' <summary>
''' Each new instance calls Bootstrap.Startup.Initialize from its constructor.
''' </summary>
Friend Class ILLicenseModule

    Public Sub New()
        Bootstrap.Startup.Initialize()
    End Sub
End Class
