''' <summary>
''' Page helpers for the web layer: they register client script, send users without a session code
''' to the sign-in page, append errors to a log file under App_Data, and read the caller's IP. Each
''' works on the current request through HttpContext.Current or the page it is given.
''' </summary>
Public Class GenFunction
    Public Sub RunScript(ByVal page As Page, ByVal Script As String, Optional ByVal addScriptTag As Boolean = False)
        If (addScriptTag) Then
            ' Wrapping in jQuery's ready handler delays the script until the page's elements
            ' exist.
            Script = "$(document).ready(function() {   " & Script & "});"
        End If
        ' A fresh Guid key keeps each call's script separate instead of merging it with an earlier
        ' block under the same key.
        ScriptManager.RegisterClientScriptBlock(page, page.GetType(), Guid.NewGuid().ToString(), Script, True)
    End Sub

    Public Sub CheckSession()
        Dim context As HttpContext = HttpContext.Current
        ' Len of a missing session value is 0, so both an absent and an empty UserCode redirect.
        If Len(context.Session("UserCode")) = 0 Then
            context.Response.Redirect("~/Login.aspx?ReturnUrl=" & HttpUtility.UrlEncode(context.Request.RawUrl), False)
            ' End the page after its Load handler: under Mono an abort that handler catches does not always stop the page.
            AddHandler CType(context.Handler, Page).Form.Load, Sub() context.Response.End()
        End If
    End Sub

    Public Sub AddToLogFile(ByVal message As String, ByVal ex As Exception, ByVal source As String, ByVal detail As String)
        Dim folder As String = HttpContext.Current.Server.MapPath("~/App_Data")
        IO.Directory.CreateDirectory(folder)
        ' Creating the folder first lets the first append succeed on a site without App_Data.
        IO.File.AppendAllText(IO.Path.Combine(folder, "ErrorLog.txt"), Now.ToString("yyyy-MM-dd HH:mm:ss") & " " & message & " " & source & " " & detail & vbCrLf & ex.ToString() & vbCrLf)
    End Sub

    Public Function GetClientIPAddress() As String
        Dim request As HttpRequest = HttpContext.Current.Request
        Dim forwarded As String = request.ServerVariables("HTTP_X_FORWARDED_FOR")
        If Len(forwarded) > 0 Then
            ' Only the first entry of a comma-separated forwarded list is kept, trimmed: "a, b"
            ' gives "a".
            Return forwarded.Split(","c)(0).Trim()
        End If
        Return request.UserHostAddress
    End Function
End Class
