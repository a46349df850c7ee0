Namespace Passwordstate
    Public Class SecurityAdmin

        ''' <summary>
        ''' True when App_Data/SecurityAdministrators.xml lists the session's user with this role.
        ''' </summary>
        Public Shared Function QueryIfSecurityAdminRole(ByVal RoleName As String) As Boolean
            Dim Context As HttpContext = HttpContext.Current
            ' Joining with "" turns a missing session value into a string, so the comparison below
            ' never meets Nothing.
            Dim UserID As String = Context.Session("UserID") & ""
            Dim Administrators As New XmlDocument()

            ' The file is read from disk on every call, and a missing or malformed file throws
            ' rather than returning False.
            Administrators.Load(Context.Server.MapPath("~/App_Data/SecurityAdministrators.xml"))

            For Each Administrator As XmlElement In Administrators.SelectNodes("/SecurityAdministrators/Administrator")
                ' Both the user ID and the role must match on the same Administrator element, and
                ' both comparisons are case-sensitive.
                If Administrator.GetAttribute("UserID") = UserID AndAlso Administrator.GetAttribute("Role") = RoleName Then
                    Return True
                End If
            Next

            Return False
        End Function

    End Class
End Namespace
