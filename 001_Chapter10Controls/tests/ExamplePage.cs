/*
 * Drives the example page over HTTP the way a browser would. The constructor GETs the page, and
 * each post sends the typed values together with the page's current hidden and text inputs. The
 * response then replaces Html, so Status, Price, Amount and Note always read the latest page. Each
 * post rebuilds its fields from the previous Html, so calls on one instance must run in sequence.
 */
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Net;
using System.Net.Http;
using System.Text.RegularExpressions;

namespace Chapter_10_Controls.Tests
{
    // The example page in the running web host, posted back as a browser posts it: every hidden and
    // text field of the page as it stands, with the values that the test types in.
    class ExamplePage
    {
        /// <summary>
        /// Goes two directories up from the test binaries and into src, so the tests can inspect or
        /// delete the store the page writes.
        /// </summary>
        public static readonly string UsersFile =
            Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "src", "Users.xml");

        /// <summary>
        /// The PORT environment variable overrides the default port 8090.
        /// </summary>
        private static readonly string Url =
            "http://127.0.0.1:" + (Environment.GetEnvironmentVariable("PORT") ?? "8090") + "/Chapter10Controls/Example.aspx";

        /// <summary>
        /// Static, so one client serves every page instance and test.
        /// </summary>
        private static readonly HttpClient Client = new HttpClient();

        public ExamplePage()
        {
            // Blocks on the GET, so the page is loaded before the constructor returns.
            Html = Client.GetStringAsync(Url).Result;
        }

        public string Html { get; private set; }

        public string Status
        {
            // Non-greedy match of the first Status span, HTML-decoded. It yields an empty string
            // when no such span exists.
            get { return WebUtility.HtmlDecode(Regex.Match(Html, "<span id=\"Status\">(.*?)</span>").Groups[1].Value); }
        }

        public string Price
        {
            // Price is posted under its own id, unlike the composite boxes below.
            get { return Field("Price"); }
        }

        public string Amount
        {
            get { return Field(CompName("Amount")); }
        }

        public string Note
        {
            get { return Field(CompName("Note")); }
        }

        // TextBoxPlus_Comp's text box has a generated name.
        private string CompName(string id)
        {
            // Takes the first name attribute after the span opens. It returns an empty string if
            // none is found.
            return Regex.Match(Html, "<span id=\"" + id + "\">.*?name=\"(\\w+)\"").Groups[1].Value;
        }

        // Presses one of RegLogin's buttons or links, with the values of its username and password fields.
        public void RegLogin(string argument, params string[] values)
        {
            // Every value goes under the same name RegLogin1, in the given order. The event fields
            // reproduce what __doPostBack sends.
            Post(values.Select(v => Pair("RegLogin1", v))
                       .Concat(new[] { Pair("__EVENTTARGET", "RegLogin1"), Pair("__EVENTARGUMENT", argument) }));
        }

        public void Submit(string price, string amount, string note)
        {
            // Posting the Submit pair is what the server sees as a click of that button.
            Post(new[] { Pair("Price", price), Pair(CompName("Amount"), amount), Pair(CompName("Note"), note), Pair("Submit", "Submit") });
        }

        private string Field(string name)
        {
            // Single throws when no input, or more than one, carries the name.
            return Inputs().Single(i => i.Key == name).Value;
        }

        private void Post(IEnumerable<KeyValuePair<string, string>> typed)
        {
            var fields = typed.ToList();
            // Typed names win over the page's own values. The page's RegLogin1 inputs are skipped
            // entirely, because the typed values stand in for them.
            fields.AddRange(Inputs().Where(i => i.Key != "RegLogin1" && !fields.Any(f => f.Key == i.Key)));
            HttpResponseMessage response = Client.PostAsync(Url, new FormUrlEncodedContent(fields)).Result;
            // Html is replaced before the status check, so an error page stays readable after
            // EnsureSuccessStatusCode throws.
            Html = response.Content.ReadAsStringAsync().Result;
            response.EnsureSuccessStatusCode();
        }

        private IEnumerable<KeyValuePair<string, string>> Inputs()
        {
            // Parsed again from the current Html on each enumeration. Only named hidden and text
            // inputs are kept, and a missing value attribute becomes an empty string.
            return from Match input in Regex.Matches(Html, "<input ([^>]*)>")
                   let attributes = Regex.Matches(input.Groups[1].Value, "(\\w+)=\"([^\"]*)\"").Cast<Match>()
                                         .ToDictionary(a => a.Groups[1].Value, a => WebUtility.HtmlDecode(a.Groups[2].Value))
                   where attributes.ContainsKey("name") && (attributes["type"] == "hidden" || attributes["type"] == "text")
                   select Pair(attributes["name"], attributes.ContainsKey("value") ? attributes["value"] : "");
        }

        private static KeyValuePair<string, string> Pair(string name, string value)
        {
            return new KeyValuePair<string, string>(name, value);
        }
    }
}
