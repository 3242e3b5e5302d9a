Imports System.Security.Principal

Public Class clsCurrentUser

    ''' <summary>
    ''' True when the current user is in the built-in Administrators role.
    ''' </summary>
    Public Function IsUserAdmin() As Boolean
        Dim principal As New WindowsPrincipal(WindowsIdentity.GetCurrent())
        Return principal.IsInRole(WindowsBuiltInRole.Administrator)
    End Function
End Class
