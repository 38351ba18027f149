''' <summary>
''' Checks a running site's pages over HTTP and the user manager's password rules; the site address
''' comes from TALRIVEX_URL or a local default.
''' </summary>
Public Class SiteTests

    ''' <summary>The running site (./run.sh test starts it).</summary>
    Friend Shared ReadOnly Site As String = If(Environment.GetEnvironmentVariable("TALRIVEX_URL"), "http://127.0.0.1:8080/")

    ''' <summary>
    ''' Each row joins Site with a relative path; the 404 row's empty text lets Contains pass for
    ''' any body.
    ''' </summary>
    <Theory>
    <InlineData("", HttpStatusCode.OK, "Directivos")>
    <InlineData("About", HttpStatusCode.OK, "Acerca de")>
    <InlineData("About.aspx", HttpStatusCode.OK, "Acerca de")>
    <InlineData("Contact", HttpStatusCode.OK, "Contacto")>
    <InlineData("CheckRegistrations", HttpStatusCode.OK, "form1")>
    <InlineData("NoSuchPage", HttpStatusCode.NotFound, "")>
    Public Sub PagesAnswerByTheirFriendlyAndAspxUrls(url As String, status As HttpStatusCode, text As String)
        Using client As New HttpClient()
            ' Plain concatenation relies on Site ending in a slash; .Result blocks until the reply
            ' arrives.
            Dim response = client.GetAsync(Site & url).Result
            Assert.Equal(status, response.StatusCode)
            Assert.Contains(text, response.Content.ReadAsStringAsync().Result)
        End Using
    End Sub

    ''' <summary>
    ''' Rows expect six or more characters with lowercase, uppercase, digit and symbol; each
    ''' rejected row lacks one of these.
    ''' </summary>
    <Theory>
    <InlineData("Abc12!", True)>
    <InlineData("Ab1!", False)>
    <InlineData("abcd12!", False)>
    <InlineData("ABCD12!", False)>
    <InlineData("Abcdef!", False)>
    <InlineData("Abcdef12", False)>
    Public Sub UserManagerEnforcesPasswordRules(password As String, accepted As Boolean)
        Dim context As New OwinContext()
        context.Set(ApplicationDbContext.Create())
        Dim manager = ApplicationUserManager.Create(New IdentityFactoryOptions(Of ApplicationUserManager)(), context)
        Assert.Equal(accepted, manager.PasswordValidator.ValidateAsync(password).Result.Succeeded)
    End Sub

End Class
