Imports System.Net
Imports System.Text
Imports Xunit

Public Class UseAnimalsTests

    <Fact>
    Public Sub WritesTheCatsThenTheDogsEatAndSleepLines()
        ' UTF-8 decoding makes the ellipsis characters in the page compare equal to those in the
        ' expected text.
        Dim client = New WebClient() With {.Encoding = Encoding.UTF8}
        Dim page = client.DownloadString("http://127.0.0.1:" & If(Environment.GetEnvironmentVariable("PORT"), "8090") & "/Chapter03/UseAnimals.aspx")

        ' StartsWith pins the order too: the cat lines must come before the dog lines.
        Assert.StartsWith("Yum, Yum…Meow, Meow!<br/>Zzzzz…<br/>Yum!<br/>Zzzzzz…woofwoofwoofwoof…zzzzzz!<br/>", page)
    End Sub

End Class
