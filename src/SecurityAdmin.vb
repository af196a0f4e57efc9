Namespace Passwordstate

    Public Class SecurityAdmin

        ' True when the session's user is a security administrator who holds the named role. Each security
        ' administrator is a setting "SecurityAdmin.<user>" whose value lists the roles, separated by semicolons.
        Public Shared Function QueryIfSecurityAdminRole(ByVal roleName As String) As Boolean

            Dim roles As String = ConfigurationManager.AppSettings("SecurityAdmin." & HttpContext.Current.Session("UserID"))

            If roles Is Nothing Then
                Return False
            End If

            Return Array.IndexOf(roles.Split(";"c), roleName) >= 0

        End Function

    End Class

End Namespace
