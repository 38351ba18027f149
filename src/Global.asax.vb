''' <summary>
''' Registers the site's routes once, when the application starts.
''' </summary>
Public Class Global_asax
    Inherits HttpApplication

    Sub Application_Start(sender As Object, e As EventArgs)
        RouteConfig.RegisterRoutes(RouteTable.Routes)
    End Sub
End Class
