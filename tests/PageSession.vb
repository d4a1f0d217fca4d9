' Drives the page over HTTP as a browser does: a cookie session, and postbacks that send
' every enabled input of the last page (checkboxes only when ticked) with the event target.
Public Class PageSession
    Public Const Site As String = "http://127.0.0.1:8080"
    Public Const PageUrl As String = "/IP/IPPackageDetails.aspx"
    Private ReadOnly client As New Net.Http.HttpClient(New Net.Http.HttpClientHandler With {.AllowAutoRedirect = False, .CookieContainer = New Net.CookieContainer()})
    Public Html As String
    Public Location As String

    Public Shared Function SignedIn() As PageSession
        Dim session As New PageSession
        session.Open("/Login.aspx?UserCode=TESTER&HoCode=0TS")
        session.Open(PageUrl)
        Return session
    End Function

    Public Function Open(ByVal url As String) As String
        Return Read(client.GetAsync(Site & url).Result)
    End Function

    ' Posts the form back; extra holds the event target or button and the boxes the user filled or ticked.
    Public Function PostBack(ByVal ParamArray extra() As String) As String
        Dim fields As New Dictionary(Of String, String)
        For Each tag As Text.RegularExpressions.Match In Text.RegularExpressions.Regex.Matches(Html, "<input[^>]*>")
            Dim name As String = Attribute(tag.Value, "name"), type As String = Attribute(tag.Value, "type")
            If name IsNot Nothing AndAlso type <> "submit" AndAlso type <> "button" AndAlso type <> "checkbox" AndAlso Not tag.Value.Contains("disabled=") Then
                fields(name) = If(Attribute(tag.Value, "value"), "")
            End If
        Next
        For i As Integer = 0 To extra.Length - 1 Step 2
            fields(extra(i)) = extra(i + 1)
        Next
        Return Read(client.PostAsync(Site & PageUrl, New Net.Http.FormUrlEncodedContent(fields)).Result)
    End Function

    Private Function Read(ByVal response As Net.Http.HttpResponseMessage) As String
        Location = If(response.Headers.Location Is Nothing, Nothing, response.Headers.Location.ToString())
        Html = response.Content.ReadAsStringAsync().Result
        Return Html
    End Function

    Public Shared Function Attribute(ByVal tag As String, ByVal name As String) As String
        Dim m = Text.RegularExpressions.Regex.Match(tag, "\s" & name & "=""([^""]*)""")
        Return If(m.Success, Net.WebUtility.HtmlDecode(m.Groups(1).Value), Nothing)
    End Function

    ' The value of the input with this id.
    Public Function Value(ByVal id As String) As String
        Dim m = Text.RegularExpressions.Regex.Match(Html, "<input[^>]*\sid=""" & id & """[^>]*>")
        Return Attribute(m.Value, "value")
    End Function

    Public Function LabelText(ByVal id As String) As String
        Return Net.WebUtility.HtmlDecode(Text.RegularExpressions.Regex.Match(Html, "<span id=""" & id & """[^>]*>([^<]*)</span>").Groups(1).Value)
    End Function

    ' The tags of the inputs whose id contains idPart, in page order.
    Public Function Inputs(ByVal idPart As String) As List(Of String)
        Return Text.RegularExpressions.Regex.Matches(Html, "<input[^>]*\sid=""[^""]*" & idPart & "[^""]*""[^>]*>").Cast(Of Text.RegularExpressions.Match).Select(Function(m) m.Value).ToList()
    End Function
End Class
