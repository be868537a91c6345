Namespace ASP
    ''' <summary>
    ''' The application class, which the runtime creates for /global.asax through
    ''' bin/App_global.asax.compiled.
    ''' </summary>
    <System.Runtime.CompilerServices.CompilerGlobalScope()>
    Public Class global_asax
        Inherits System.Web.HttpApplication
    End Class
End Namespace
