Namespace Passwordstate

    Public Class SecurityAdmin

        ' True only where the session's user holds that security administrator role.
        Public Shared Function QueryIfSecurityAdminRole(ByVal Role As String) As Boolean
            Dim UserID As String = CStr(HttpContext.Current.Session("UserID"))
            For Each row As DataRow In Common.QueryDatabase().Tables("SecurityAdminRoles").Rows
                If row("UserID").ToString() = UserID AndAlso row("Role").ToString() = Role Then Return True
            Next
            Return False
        End Function

    End Class

End Namespace
