' STAND-IN: the hospital system's sign-in is a service that is not rebuilt here. This plain handler,
' mapped to Login.aspx in web.config, only lets the page run: it takes UserCode and hocode (query or
' form), keeps them in the session and returns to ReturnUrl. It checks no password.
Public Class LoginStandIn
    Implements IHttpHandler, IRequiresSessionState

    Public ReadOnly Property IsReusable As Boolean Implements IHttpHandler.IsReusable
        Get
            Return True
        End Get
    End Property

    Public Sub ProcessRequest(ByVal context As HttpContext) Implements IHttpHandler.ProcessRequest
        Dim userCode As String = context.Request("UserCode"), hoCode As String = context.Request("hocode")
        If String.IsNullOrEmpty(userCode) OrElse String.IsNullOrEmpty(hoCode) Then
            context.Response.ContentType = "text/plain"
            context.Response.Write("Not signed in: UserCode and hocode are both needed.")
            Return
        End If
        context.Session("UserCode") = userCode
        context.Session("hocode") = hoCode
        If String.IsNullOrEmpty(context.Request("ReturnUrl")) Then
            context.Response.ContentType = "text/plain"
            context.Response.Write("Signed in as " & userCode & ".")
        Else
            context.Response.Redirect(context.Request("ReturnUrl"), False)
        End If
    End Sub
End Class
