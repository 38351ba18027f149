Imports Microsoft.AspNet.Identity
Imports Microsoft.AspNet.Identity.Owin
Imports Microsoft.Owin
Imports Microsoft.Owin.Security.Cookies
Imports Owin

Public Class Startup

    ''' <summary>
    ''' The per-request factories must be registered before the cookie middleware, because its
    ''' identity validator takes ApplicationUserManager from the OWIN context. Every 30 minutes that
    ''' validator checks the cookie against the user's security stamp and rebuilds the identity.
    ''' </summary>
    Public Sub ConfigureAuth(app As IAppBuilder)
        ' Configurar el contexto de base de datos y el administrador de usuarios para usar una única instancia por solicitud
        app.CreatePerOwinContext(AddressOf ApplicationDbContext.Create)
        ' ApplicationUserManager.Create reads the ApplicationDbContext stored by the line above,
        ' so this registration must stay after it.
        app.CreatePerOwinContext(Of ApplicationUserManager)(AddressOf ApplicationUserManager.Create)
        app.CreatePerOwinContext(Of ApplicationSignInManager)(AddressOf ApplicationSignInManager.Create)

        ' Para obtener más información sobre cómo configurar la autenticación, visite https://go.microsoft.com/fwlink/?LinkId=301864
        app.UseCookieAuthentication(New CookieAuthenticationOptions() With {
            .AuthenticationType = DefaultAuthenticationTypes.ApplicationCookie,
            .LoginPath = New PathString("/Account/Login"),
            .Provider = New CookieAuthenticationProvider() With {
                .OnValidateIdentity = SecurityStampValidator.OnValidateIdentity(Of ApplicationUserManager, ApplicationUser)(
                    validateInterval:=TimeSpan.FromMinutes(30),
                    regenerateIdentity:=Function(manager, user) user.GenerateUserIdentityAsync(manager))
            }
        })

        ' Permitir que la aplicación almacene temporalmente información del usuario cuando se comprueba el segundo factor de autenticación de dos factores.
        app.UseExternalSignInCookie(DefaultAuthenticationTypes.ExternalCookie)

        ' Permitir que la aplicación recuerde el segundo factor de comprobación de la autenticación de dos factores (por ejemplo, el teléfono desde el que se inicia sesión).
        ' Esto es similar a la opción Recordarme cuando inicia sesión.
        app.UseTwoFactorSignInCookie(DefaultAuthenticationTypes.TwoFactorCookie, System.TimeSpan.FromMinutes(5))

        ' Habilitar que la aplicación recuerde el explorador, para que cuando el exploador inicie la comprobación del segundo factor de autenticación de dos factores,
        ' el exploador se recuerde como segundo factor de comprobación:
        ' Similar a la opción Recordarme al iniciar sesión.
        app.UseTwoFactorRememberBrowserCookie(DefaultAuthenticationTypes.TwoFactorRememberBrowserCookie)
    End Sub

    ''' <summary>
    ''' OWIN entry point; all authentication setup is done in ConfigureAuth.
    ''' </summary>
    Public Sub Configuration(app As IAppBuilder)
        ConfigureAuth(app)
    End Sub
End Class
