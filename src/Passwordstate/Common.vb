Namespace Passwordstate
    Public Class Common

        ''' <summary>
        ''' Sends a request with no signed-in user to the sign-in page, which returns to PageURL
        ''' afterwards. The response ends with the redirect.
        ''' </summary>
        Public Shared Sub QuerySessionStatus(ByVal PageURL As String)
            Dim Context As HttpContext = HttpContext.Current

            If Context.Session("UserID") & "" = "" Then
                Context.Response.Redirect("/logon.aspx?ReturnUrl=" & HttpUtility.UrlEncode(PageURL), True)
            End If
        End Sub

        ''' <summary>
        ''' The site's CSS styling as a style element, its rules from the CSSStyling setting.
        ''' </summary>
        Public Shared Function ReturnCSSStyling() As String
            Return "<style type=""text/css"">" & WebConfigurationManager.AppSettings("CSSStyling") & "</style>"
        End Function

    End Class
End Namespace
