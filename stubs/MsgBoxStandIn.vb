' STAND-IN for Visual Basic's MsgBox, which throws on a web server (it needs a desktop).
' Unqualified MsgBox calls in the global namespace find this one first: it shows the title and prompt
' to the page's user as a client alert and answers with the style's default button, as Enter would.
Public Module MsgBoxStandIn
    Public Function MsgBox(ByVal Prompt As Object, Optional ByVal Buttons As MsgBoxStyle = MsgBoxStyle.OkOnly, Optional ByVal Title As Object = Nothing) As MsgBoxResult
        Dim page As Page = TryCast(HttpContext.Current.Handler, Page)
        If page IsNot Nothing Then
            ScriptManager.RegisterClientScriptBlock(page, page.GetType(), Guid.NewGuid().ToString(), "alert('" & HttpUtility.JavaScriptStringEncode(Title & vbLf & Prompt) & "');", True)
        End If
        Dim answers As MsgBoxResult()() = {
            New MsgBoxResult() {MsgBoxResult.Ok}, New MsgBoxResult() {MsgBoxResult.Ok, MsgBoxResult.Cancel},
            New MsgBoxResult() {MsgBoxResult.Abort, MsgBoxResult.Retry, MsgBoxResult.Ignore},
            New MsgBoxResult() {MsgBoxResult.Yes, MsgBoxResult.No, MsgBoxResult.Cancel},
            New MsgBoxResult() {MsgBoxResult.Yes, MsgBoxResult.No}, New MsgBoxResult() {MsgBoxResult.Retry, MsgBoxResult.Cancel}}
        Dim buttonSet() As MsgBoxResult = answers(Buttons And 7)
        Return buttonSet(Math.Min((Buttons And &H300) >> 8, buttonSet.Length - 1))
    End Function
End Module
