Imports System.Collections.Generic
Imports System.Net
Imports System.Net.Http
Imports System.Text.RegularExpressions
Imports Xunit

Public Class ViewStateUserKeyTests

    <Fact>
    Public Sub ShowsTheSessionIdAndAcceptsAPostBackInTheSameSession()
        Dim url = New Uri("http://127.0.0.1:" & If(Environment.GetEnvironmentVariable("PORT"), "8090") & "/Chapter10/ViewStateUserKey.aspx")
        Dim cookies = New CookieContainer()
        ' One CookieContainer keeps the ASP.NET_SessionId cookie from the GET, so the later POST
        ' is sent in the same session.
        Dim client = New HttpClient(New HttpClientHandler() With {.CookieContainer = cookies})

        Dim page = client.GetStringAsync(url).Result
        ' If the cookie is missing, the indexer yields Nothing and reading Value throws, which
        ' fails the test.
        Dim sessionId = cookies.GetCookies(url)("ASP.NET_SessionId").Value
        Assert.Contains("<span id=""Label1"">" & sessionId & "</span>", page)

        ' Including Button1 makes the post back look like a click of that button.
        Dim fields = New List(Of KeyValuePair(Of String, String)) From {New KeyValuePair(Of String, String)("Button1", "Post back")}
        ' Copies each hidden input's name and value, such as the view state, unchanged, but only
        ' when its attributes appear in exactly this order.
        For Each hidden As Match In Regex.Matches(page, "<input type=""hidden"" name=""(\w+)"" id=""\w+"" value=""([^""]*)""")
            fields.Add(New KeyValuePair(Of String, String)(hidden.Groups(1).Value, hidden.Groups(2).Value))
        Next
        Dim response = client.PostAsync(url, New FormUrlEncodedContent(fields)).Result

        Assert.Equal(HttpStatusCode.OK, response.StatusCode)
        Assert.Contains("<span id=""Label1"">" & sessionId & "</span>", response.Content.ReadAsStringAsync().Result)
    End Sub

End Class
