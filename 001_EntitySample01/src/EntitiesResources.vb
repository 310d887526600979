Partial Public Class Entities

    ' Mono's System.Data.Entity lacks its schema and provider manifest resources; the stand-in
    ' must answer their look-ups before the first context loads its metadata.
    Shared Sub New()
        EntityResources.ResourceResolver.Install()
    End Sub

End Class
