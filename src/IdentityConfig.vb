''' <summary>
''' Set on the user manager by ApplicationUserManager.Create. No page sends mail, so a message is
''' accepted and not sent.
''' </summary>
Public Class EmailService
    Implements IIdentityMessageService

    Public Function SendAsync(message As IdentityMessage) As Task Implements IIdentityMessageService.SendAsync
        Return Task.FromResult(0)
    End Function
End Class

''' <summary>
''' Set on the user manager by ApplicationUserManager.Create. No page sends SMS, so a message is
''' accepted and not sent.
''' </summary>
Public Class SmsService
    Implements IIdentityMessageService

    Public Function SendAsync(message As IdentityMessage) As Task Implements IIdentityMessageService.SendAsync
        Return Task.FromResult(0)
    End Function
End Class

''' <summary>
''' One per request, built from that request's ApplicationUserManager (Startup registers Create).
''' </summary>
Public Class ApplicationSignInManager
    Inherits SignInManager(Of ApplicationUser, String)

    Public Sub New(userManager As ApplicationUserManager, authenticationManager As IAuthenticationManager)
        MyBase.New(userManager, authenticationManager)
    End Sub

    Public Shared Function Create(options As IdentityFactoryOptions(Of ApplicationSignInManager), context As IOwinContext) As ApplicationSignInManager
        Return New ApplicationSignInManager(context.GetUserManager(Of ApplicationUserManager)(), context.Authentication)
    End Function
End Class
