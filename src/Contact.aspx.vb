' Code-behind for the Contact page; its Load handler does nothing.
Imports System.Web.UI

Public Class Contact
    Inherits Page

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load

    End Sub
End Class
