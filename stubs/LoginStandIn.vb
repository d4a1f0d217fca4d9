' STAND-IN: the hospital system's sign-in service is not part of this project.
' Served at /Login.aspx: a plain form (or the query string) gives a user code and a hospital code,
' which it keeps as Session("UserCode") and Session("HoCode"). No password, no user table.
Public Class LoginStandIn
    Implements IHttpHandler, SessionState.IRequiresSessionState

    Public ReadOnly Property IsReusable As Boolean Implements IHttpHandler.IsReusable
        Get
            Return True
        End Get
    End Property

    Public Sub ProcessRequest(ByVal context As HttpContext) Implements IHttpHandler.ProcessRequest
        Dim userCode As String = context.Request("UserCode"), hospitalCode As String = context.Request("HoCode")
        If Len(userCode) > 0 AndAlso Len(hospitalCode) > 0 Then
            context.Session("UserCode") = userCode
            context.Session("HoCode") = hospitalCode
            context.Response.Redirect(If(Len(context.Request("ReturnUrl")) > 0, context.Request("ReturnUrl"), "~/IP/IPPackageDetails.aspx"), False)
            Return
        End If
        context.Response.ContentType = "text/html"
        context.Response.Write("<!DOCTYPE html><html><head><title>Sign in</title></head><body><form method=""post"">" &
            "<p>User code <input name=""UserCode""/></p><p>Hospital code <input name=""HoCode""/></p><button type=""submit"">Sign in</button></form></body></html>")
    End Sub
End Class
