''' <summary>
''' Web Forms page class that declares no members, so all behavior comes from Page.
''' </summary>
Public Class CheckRegistrations
    Inherits System.Web.UI.Page

End Class
