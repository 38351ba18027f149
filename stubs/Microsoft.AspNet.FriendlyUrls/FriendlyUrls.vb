' Stand-in for the Microsoft.AspNet.FriendlyUrls package (not served by NuGet here), with only what
' RouteConfig.vb calls: an extensionless URL such as /About serves ~/About.aspx when that page exists.

Namespace Microsoft.AspNet.FriendlyUrls

    Public Enum RedirectMode
        ''' <summary>.aspx URLs are served as they are, never redirected.</summary>
        Off
    End Enum

    Public Class FriendlyUrlSettings
        Public Property AutoRedirectMode As RedirectMode
    End Class

    Public Module RouteCollectionExtensions
        <Extension()>
        Public Sub EnableFriendlyUrls(routes As RouteCollection, settings As FriendlyUrlSettings)
            routes.Add(New FriendlyUrlRoute())
        End Sub
    End Module

    ''' <summary>
    ''' Matches a path with no extension whose .aspx page exists; any other path is left to the
    ''' files and handlers, so an unknown URL stays 404.
    ''' </summary>
    Friend Class FriendlyUrlRoute
        Inherits RouteBase

        Public Overrides Function GetRouteData(httpContext As HttpContextBase) As RouteData
            Dim path As String = httpContext.Request.AppRelativeCurrentExecutionFilePath.TrimEnd("/"c)
            If path = "~" OrElse VirtualPathUtility.GetExtension(path) <> "" Then Return Nothing
            Dim page As String = path & ".aspx"
            If Not HostingEnvironment.VirtualPathProvider.FileExists(page) Then Return Nothing
            Return New RouteData(Me, New PageRouteHandler(page, False))
        End Function

        Public Overrides Function GetVirtualPath(requestContext As RequestContext, values As RouteValueDictionary) As VirtualPathData
            Return Nothing
        End Function
    End Class

End Namespace
