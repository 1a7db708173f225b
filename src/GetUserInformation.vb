' Reports whether the current Windows user belongs to the built-in Administrators role, recomputed
' on every read of the read-only property.
Imports System.Security.Principal
Public Class GetUserInformation
    ''' <summary>
    ''' Check whether user is an administrator.
    ''' </summary>
    Public ReadOnly Property IsAdministrator() As Boolean
        Get
            Return GetAdministrator()
        End Get
    End Property

    Private Function GetAdministrator() As Boolean
        Dim CurrentPrincipal As WindowsPrincipal = DirectCast(My.User.CurrentPrincipal, WindowsPrincipal)

        ' A missing principal skips this return, so the function yields Boolean's default, False.
        If CurrentPrincipal IsNot Nothing Then
            Return CurrentPrincipal.IsInRole(WindowsBuiltInRole.Administrator)
        End If

    End Function
End Class
