''' <summary>
''' Web Forms code-behind page whose load handler does nothing on each request.
''' </summary>
Public Class About
    Inherits Page

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load

    End Sub

End Class
