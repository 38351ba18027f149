Imports System.Data.Entity
Imports Microsoft.AspNet.Identity
Imports Microsoft.AspNet.Identity.EntityFramework
Imports Microsoft.AspNet.Identity.Owin
Imports Microsoft.Owin

Public Class ApplicationUserManager
    Inherits UserManager(Of ApplicationUser)

    Public Sub New(store As IUserStore(Of ApplicationUser))
        MyBase.New(store)
    End Sub

    ''' <summary>
    ''' Called once per request. The user store wraps that request's ApplicationDbContext, the one
    ''' registered in Startup, so it shares the request's database context.
    ''' </summary>
    Public Shared Function Create(options As IdentityFactoryOptions(Of ApplicationUserManager), context As IOwinContext) As ApplicationUserManager
        Dim manager = New ApplicationUserManager(New UserStore(Of ApplicationUser)(context.Get(Of ApplicationDbContext)()))
        ' Configurar la lógica de validación de nombres de usuario
        manager.UserValidator = New UserValidator(Of ApplicationUser)(manager) With {
            .AllowOnlyAlphanumericUserNames = False,
            .RequireUniqueEmail = True
        }

        ' Configurar la lógica de validación de contraseñas
        manager.PasswordValidator = New PasswordValidator() With {
            .RequiredLength = 6,
            .RequireNonLetterOrDigit = True,
            .RequireDigit = True,
            .RequireLowercase = True,
            .RequireUppercase = True
        }

        ' Registrar proveedores de autenticación en dos fases. Esta aplicación usa números de teléfono y mensajes de correo electrónico como procedimiento
        ' para recibir un código para restablecer la contraseña.
        ' Puede escribir su propio proveedor y conectarlo aquí.
        manager.RegisterTwoFactorProvider("Código telefónico", New PhoneNumberTokenProvider(Of ApplicationUser) With {
            .MessageFormat = "Su código de seguridad es {0}"
        })
        ' These provider names are the keys callers pass to choose a two-factor provider, so any
        ' string used elsewhere must match them exactly.
        manager.RegisterTwoFactorProvider("Código de correo electrónico", New EmailTokenProvider(Of ApplicationUser) With {
            .Subject = "Código de seguridad",
            .BodyFormat = "Su código de seguridad es {0}"
        })

        ' Configurar los valores predeterminados del bloqueo de usuarios
        manager.UserLockoutEnabledByDefault = True
        ' Failed attempts count toward a lockout. For example, the fifth consecutive wrong
        ' password locks the account, and sign-in is refused for the next 5 minutes.
        manager.DefaultAccountLockoutTimeSpan = TimeSpan.FromMinutes(5)
        manager.MaxFailedAccessAttemptsBeforeLockout = 5

        manager.EmailService = New EmailService()
        manager.SmsService = New SmsService()
        Dim dataProtectionProvider = options.DataProtectionProvider
        ' Without a data protection provider no UserTokenProvider is set, and generating reset or
        ' confirmation tokens then fails.
        If (dataProtectionProvider IsNot Nothing) Then
            manager.UserTokenProvider = New DataProtectorTokenProvider(Of ApplicationUser)(dataProtectionProvider.Create("ASP.NET Identity"))
        End If
        Return manager
    End Function
End Class
