Namespace ASP
    ''' <summary>The application class; bin/App_global.asax.compiled registers it with the host.</summary>
    Public Class global_asax
        Inherits System.Web.HttpApplication
    End Class
End Namespace
