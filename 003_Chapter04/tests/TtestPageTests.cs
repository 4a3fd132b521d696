/*
 * Downloads TtestPage.aspx from a server running locally and checks that the page reports its
 * ViewStateUserKey as Foo!.
 */
using System;
using System.Net;
using Xunit;

namespace Chapter_04.Tests
{
    public class TtestPageTests
    {
        [Fact]
        public void ShowsTheViewStateUserKey()
        {
            // The PORT variable overrides the default port 8090.
            string port = Environment.GetEnvironmentVariable("PORT") ?? "8090";

            string page = new WebClient().DownloadString("http://127.0.0.1:" + port + "/Chapter04/TtestPage.aspx");

            Assert.Contains("<span id=\"Message\">Page.ViewStateUserKey = Foo!</span>", page);
        }
    }
}
