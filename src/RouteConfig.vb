' Registers friendly URL routing on the supplied route table during application setup.
Imports System.Web
Imports System.Web.Routing
Imports Microsoft.AspNet.FriendlyUrls

Public Module RouteConfig
    Public Sub RegisterRoutes(ByVal routes As RouteCollection)
        Dim settings As FriendlyUrlSettings = New FriendlyUrlSettings
        ' Off means pages requested with their .aspx extension are served as-is, not redirected to
        ' extensionless URLs.
        settings.AutoRedirectMode = RedirectMode.Off

        routes.EnableFriendlyUrls(settings)
    End Sub
End Module
