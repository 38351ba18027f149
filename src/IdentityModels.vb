''' <summary>
''' The site's user; Startup's cookie validator calls GenerateUserIdentityAsync to rebuild the
''' identity when the security stamp is checked.
''' </summary>
Public Class ApplicationUser
    Inherits IdentityUser

    Public Function GenerateUserIdentityAsync(manager As ApplicationUserManager) As Task(Of ClaimsIdentity)
        Return manager.CreateIdentityAsync(Me, DefaultAuthenticationTypes.ApplicationCookie)
    End Function
End Class

''' <summary>
''' Identity's database context on the connection string "DefaultConnection", one per request
''' (Startup registers Create). Constructing it touches no database.
''' </summary>
Public Class ApplicationDbContext
    Inherits IdentityDbContext(Of ApplicationUser)

    Public Sub New()
        MyBase.New("DefaultConnection", throwIfV1Schema:=False)
    End Sub

    Public Shared Function Create() As ApplicationDbContext
        Return New ApplicationDbContext()
    End Function
End Class
