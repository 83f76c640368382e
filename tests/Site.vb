' The running site (./run.sh starts it), requested as a browser does, with its own session cookie.
Public Class Site
    Public Const PageUrl As String = "http://127.0.0.1:8080/PharmacyStore/StoreIssueListView.aspx"
    Public Const Prefix As String = "ctl00$DoctorContentPlaceHolder$"

    Private ReadOnly client As New HttpClient(New HttpClientHandler With {.CookieContainer = New CookieContainer()})

    Public Function GetPage() As String
        Return client.GetStringAsync(PageUrl).Result
    End Function

    ' Posts the page back as the browser does: the text and hidden fields it showed, its view state,
    ' the event target, and the given fields (names without the content prefix) as the user set them.
    Public Function PostBack(ByVal page As String, ByVal eventTarget As String, ByVal ParamArray fields() As String) As String
        Dim form As New Dictionary(Of String, String) From {
            {"__VIEWSTATE", Regex.Match(page, "id=""__VIEWSTATE"" value=""([^""]*)""").Groups(1).Value},
            {"__EVENTTARGET", eventTarget}, {"__EVENTARGUMENT", ""}}
        For Each field As Match In Regex.Matches(page, "<input name=""([^""]+)""[^>]*? type=""(?:text|hidden)""(?: value=""([^""]*)"")?")
            form(field.Groups(1).Value) = WebUtility.HtmlDecode(field.Groups(2).Value)
        Next
        For index As Integer = 0 To fields.Length - 1 Step 2
            form(Prefix & fields(index)) = fields(index + 1)
        Next
        Dim response = client.PostAsync(PageUrl, New FormUrlEncodedContent(form)).Result
        Return response.EnsureSuccessStatusCode().Content.ReadAsStringAsync().Result
    End Function

    Public Function CallPageMethod(ByVal name As String, ByVal json As String) As String
        Dim response = client.PostAsync(PageUrl & "/" & name, New StringContent(json, Text.Encoding.UTF8, "application/json")).Result
        Return response.EnsureSuccessStatusCode().Content.ReadAsStringAsync().Result
    End Function

    Public Shared Function IssueNumbers(ByVal page As String) As String()
        Return Regex.Matches(page, "data-sino='([^']*)'").Cast(Of Match)().Select(Function(m) m.Groups(1).Value).ToArray()
    End Function

    ' The summary boxes: Direct, Request, Cancelled, Total.
    Public Shared Function Counts(ByVal page As String) As Integer()
        Return {"DirectSub", "RequestSub", "CancelSub", "tot"}.Select(
            Function(box) CInt(Regex.Match(page, "class=""SummaryCount " & box & """>\s*(\d+)").Groups(1).Value)).ToArray()
    End Function

    Public Shared Function DaysAgo(ByVal days As Integer) As String
        Return Date.Today.AddDays(-days).ToString("dd/MM/yyyy", Globalization.CultureInfo.InvariantCulture)
    End Function
End Class
