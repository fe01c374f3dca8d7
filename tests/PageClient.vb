' Drives the running page (./start.sh) as a browser does: a session cookie, the form's fields and postbacks.
Public Class PageClient

    Public Const Site As String = "http://127.0.0.1:8080"
    Public Const PagePath As String = "/PharmacyStore/StoreItemSearch.aspx"

    Private ReadOnly _client As New HttpClient(New HttpClientHandler With {.CookieContainer = New CookieContainer()})
    Public Property Html As String
    Public Property Response As HttpResponseMessage

    Public Function Open(ByVal path As String) As String
        Response = _client.GetAsync(Site & path).Result
        Html = Response.Content.ReadAsStringAsync().Result
        Return Html
    End Function

    Public Function SignIn(ByVal store As String) As String
        Return Send(Site & "/Login.aspx?ReturnUrl=" & Uri.EscapeDataString(PagePath), New Dictionary(Of String, String) From {{"StCode", store}})
    End Function

    ' Posts the form back as __doPostBack(target, argument) does, with the fields it holds now and the changes given.
    Public Function PostBack(ByVal target As String, Optional ByVal argument As String = "", Optional ByVal changes As Dictionary(Of String, String) = Nothing) As String
        Dim fields As New Dictionary(Of String, String)
        For Each input As Match In Regex.Matches(Html, "<input\b[^>]*>")
            Dim name As Match = Regex.Match(input.Value, "name=""([^""]*)""")
            Dim value As Match = Regex.Match(input.Value, "value=""([^""]*)""")
            If name.Success AndAlso Not input.Value.Contains("type=""button""") Then fields(name.Groups(1).Value) = WebUtility.HtmlDecode(value.Groups(1).Value)
        Next
        fields("__EVENTTARGET") = target
        fields("__EVENTARGUMENT") = argument
        If changes IsNot Nothing Then
            For Each change In changes
                fields(change.Key) = change.Value
            Next
        End If
        Return Send(Site & PagePath, fields)
    End Function

    ' Clicks Search with the fields given as name, value pairs, and the criteria not given empty; returns Items().
    Public Function Search(ByVal ParamArray namesAndValues() As String) As String()
        Dim changes As New Dictionary(Of String, String)
        For Each name As String In {"txtItemName", "txtCategory", "hidCateory", "txtGroup", "hidGroup", "txtRackName", "hidRack"}
            changes(name) = ""
        Next
        For i As Integer = 0 To namesAndValues.Length - 1 Step 2
            changes(namesAndValues(i)) = namesAndValues(i + 1)
        Next
        PostBack("btnSearch", "", changes)
        Return Items()
    End Function

    ' The items that the grid lists, by description; a highlighted one ends in " *".
    Public Function Items() As String()
        Return (From row As Match In Regex.Matches(Html, "<tr([^>]*)>(?:(?!</tr>).)*?hidItname""[^>]*value=""([^""]*)""", RegexOptions.Singleline)
                Select WebUtility.HtmlDecode(row.Groups(2).Value) & If(row.Groups(1).Value.Contains("DarkSeaGreen"), " *", "")).ToArray()
    End Function

    Private Function Send(ByVal url As String, ByVal fields As Dictionary(Of String, String)) As String
        Response = _client.PostAsync(url, New FormUrlEncodedContent(fields)).Result
        Html = Response.Content.ReadAsStringAsync().Result
        Return Html
    End Function

End Class
