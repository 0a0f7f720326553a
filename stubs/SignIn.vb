' A stand-in for the hospital's sign-in, which this project does not hold: it asks for a user code,
' checks nothing, puts it into Session("UserCode") and returns to the page asked for (ReturnUrl).
Public Class SignIn
    Implements IHttpHandler, SessionState.IRequiresSessionState

    Public ReadOnly Property IsReusable As Boolean Implements IHttpHandler.IsReusable
        Get
            Return True
        End Get
    End Property

    Public Sub ProcessRequest(ByVal context As HttpContext) Implements IHttpHandler.ProcessRequest
        If String.IsNullOrEmpty(context.Request.Form("UserCode")) Then
            context.Response.Write("<!DOCTYPE html><html><head><title>Sign in</title></head><body><form method=""post"">User code " &
                                   "<input name=""UserCode"" autofocus /> <button type=""submit"">Sign in</button></form></body></html>")
        Else
            context.Session("UserCode") = context.Request.Form("UserCode")
            context.Response.Redirect(context.Request.QueryString("ReturnUrl"))
        End If
    End Sub
End Class
