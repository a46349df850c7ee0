' Stand-in for the program's sign-in service at /logon.aspx: it asks for a user ID, with no
' password, keeps it in the session as the signed-in user and returns to ReturnUrl.

Public Class LogonHandler
    Implements IHttpHandler, SessionState.IRequiresSessionState

    Public ReadOnly Property IsReusable As Boolean Implements IHttpHandler.IsReusable
        Get
            Return True
        End Get
    End Property

    Public Sub ProcessRequest(context As HttpContext) Implements IHttpHandler.ProcessRequest
        Dim UserID As String = context.Request.Form("UserID") & ""

        If context.Request.HttpMethod = "POST" AndAlso UserID <> "" Then
            context.Session("UserID") = UserID
            context.Response.Redirect(If(context.Request.QueryString("ReturnUrl"), "/"), False)
        Else
            context.Response.ContentType = "text/html"
            context.Response.Write("<!DOCTYPE html><html><head><title>Sign in</title></head><body><form method=""post"">" &
                "<label>User ID <input name=""UserID"" /></label> <button type=""submit"">Sign in</button></form></body></html>")
        End If
    End Sub

End Class
