Imports System.IO
Imports System.Net
Imports Xunit

Public Class PageTests

    Private Shared ReadOnly Host As String = "http://127.0.0.1:" & If(Environment.GetEnvironmentVariable("PORT"), "8090") & "/Chapter14/"

    <Fact>
    Public Sub DivByZeroFailsWithTheOverflowExceptionOnTheErrorPage()
        ' WebClient raises a WebException on an error status, so the error page is read from the
        ' exception's Response instead of a return value.
        Dim failure = Assert.Throws(Of WebException)(Function() New WebClient().DownloadString(Host & "DivByZero.aspx"))
        Dim response = DirectCast(failure.Response, HttpWebResponse)
        Dim page = New StreamReader(response.GetResponseStream()).ReadToEnd()

        Assert.Equal(HttpStatusCode.InternalServerError, response.StatusCode)
        Assert.Contains("System.OverflowException", page)
        Assert.DoesNotContain("Got past the error.", page)
    End Sub

    <Fact>
    Public Sub TraceWriteWritesToTheTraceOutput()
        Dim page = New WebClient().DownloadString(Host & "TraceWrite.aspx")
        ' IndexOf returns -1 when the trace block is absent, so the check below requires a
        ' positive index.
        Dim traceStart = page.IndexOf("<div id=""__asptrace"">")

        Assert.Contains("<span id=""Label1"">Writing 'Hello from Page!' to Trace Log...</span>", page)
        Assert.True(traceStart > 0)
        ' Searching only from traceStart keeps the label text above from matching, and the trace
        ' section is expected to show the spaces as &nbsp;.
        Assert.Contains("Hello&nbsp;from&nbsp;Page!", page.Substring(traceStart))
    End Sub

    <Fact>
    Public Sub WebForm1IsTheBlankPageWithLabel1()
        Dim page = New WebClient().DownloadString(Host & "WebForm1.aspx")

        Assert.Contains("<span id=""Label1""></span>", page)
    End Sub

End Class
