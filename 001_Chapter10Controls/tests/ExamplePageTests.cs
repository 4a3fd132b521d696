/*
 * Runs against the live page. Each test starts without the users file, acts through ExamplePage,
 * and checks the status text, the returned HTML, and the MD5 hex passwords stored in the users
 * XML.
 */
using System.IO;
using System.Linq;
using System.Security.Cryptography;
using System.Text;
using System.Xml.Linq;
using Xunit;

namespace Chapter_10_Controls.Tests
{
    public class ExamplePageTests
    {
        /// <summary>
        /// Href of the link that the page offers after a failed login.
        /// </summary>
        private const string RegisterLink = "javascript:__doPostBack('RegLogin1','DisplayRegUI')";
        /// <summary>
        /// Text that appears only while the register form is shown.
        /// </summary>
        private const string RegisterForm = "Confirm Password";

        public ExamplePageTests()
        {
            // xUnit builds a new instance per test, so every test starts with no users file.
            File.Delete(ExamplePage.UsersFile);
        }

        /// <summary>
        /// Uppercase hex, two characters per byte; for example, byte 10 becomes "0A".
        /// </summary>
        private static string Md5(string text)
        {
            using (MD5 md5 = MD5.Create())
                return string.Concat(md5.ComputeHash(Encoding.UTF8.GetBytes(text)).Select(b => b.ToString("X2")));
        }

        /// <summary>
        /// Returns null when no user has that name.
        /// </summary>
        private static string PasswordOf(string user)
        {
            return XDocument.Load(ExamplePage.UsersFile).Root.Elements("user")
                            .Where(u => (string)u.Element("username") == user).Select(u => (string)u.Element("password")).SingleOrDefault();
        }

        /// <summary>
        /// The register link appears only after a failed login, so the page logs in first and then
        /// follows the link.
        /// </summary>
        private static ExamplePage OpenRegisterForm()
        {
            var page = new ExamplePage();
            page.RegLogin("Login", "nobody", "x");
            page.RegLogin("DisplayRegUI", "nobody", "x");
            Assert.Contains(RegisterForm, page.Html);
            return page;
        }

        [Fact]
        public void UnknownNameIsNotFoundAndOffersRegisteringAndUsersFileIsCreated()
        {
            var page = new ExamplePage();

            // The quotes check that the posted name comes back HTML-encoded in its field.
            page.RegLogin("Login", "Jo \"JJ\" Smith", "x");

            Assert.Equal("Username not found. Have you registered?", page.Status);
            Assert.Contains("value=\"Jo &quot;JJ&quot; Smith\"", page.Html);
            Assert.Contains(RegisterLink, page.Html);
            // A failed login leaves a users file holding TempUser with the hash of "password".
            Assert.Equal(Md5("password"), PasswordOf("TempUser"));
        }

        [Fact]
        public void RegisteredUserLogsInOnlyWithThePassword()
        {
            ExamplePage page = OpenRegisterForm();

            // Passes username, password and confirmation as the three RegLogin1 values.
            page.RegLogin("Register", "bob", "secret", "secret");

            Assert.Equal("Registration succeeded. Please log in.", page.Status);
            Assert.DoesNotContain(RegisterForm, page.Html);
            Assert.Equal(Md5("secret"), PasswordOf("bob"));
            page.RegLogin("Login", "bob", "secret");
            Assert.Equal("Credentials Validated.", page.Status);
            page.RegLogin("Login", "bob", "wrong");
            Assert.Equal("Invalid Password.", page.Status);
            // A wrong password does not offer registering.
            Assert.DoesNotContain(RegisterLink, page.Html);
        }

        [Fact]
        public void NamesAndPasswordsMayHoldCommas()
        {
            ExamplePage page = OpenRegisterForm();

            page.RegLogin("Register", "Smith, Bob", "a,b", "a,b");

            Assert.Equal(Md5("a,b"), PasswordOf("Smith, Bob"));
            page.RegLogin("Login", "Smith, Bob", "a,b");
            Assert.Equal("Credentials Validated.", page.Status);
        }

        /// <summary>
        /// Three refusals: mismatched passwords, empty passwords, and the name TempUser, which the
        /// failed login in OpenRegisterForm created.
        /// </summary>
        [Theory]
        [InlineData("bob", "secret", "other", "No password entered or passwords do not match. Please re-enter.")]
        [InlineData("bob", "", "", "No password entered or passwords do not match. Please re-enter.")]
        [InlineData("TempUser", "secret", "secret", "An identical username exists. Please choose another.")]
        public void RegisteringIsRefused(string user, string password, string confirm, string message)
        {
            ExamplePage page = OpenRegisterForm();

            page.RegLogin("Register", user, password, confirm);

            Assert.Equal(message, page.Status);
            Assert.Contains(RegisterForm, page.Html);
            // The refused user must never reach the file.
            Assert.Null(PasswordOf("bob"));
        }

        [Fact]
        public void TextBoxesShowCurrencyAndDecimalOnEveryPostBack()
        {
            var page = new ExamplePage();

            // Price comes back as currency, Amount with two decimals, and Note unchanged.
            page.Submit("1234.5", "7", "7");
            Assert.Equal("$1,234.50", page.Price);
            Assert.Equal("7.00", page.Amount);
            Assert.Equal("7", page.Note);

            // Posting the formatted text back must give the same format, so "$1,234.50" has to
            // parse.
            page.Submit(page.Price, page.Amount, page.Note);
            Assert.Equal("$1,234.50", page.Price);
            Assert.Equal("7.00", page.Amount);
            Assert.Equal("7", page.Note);
        }

        [Fact]
        public void TextBoxesKeepTextThatIsNoNumber()
        {
            var page = new ExamplePage();

            // Text that is not a number is kept as typed rather than cleared.
            page.Submit("abc", "", "abc");

            Assert.Equal("abc", page.Price);
            Assert.Equal("", page.Amount);
            Assert.Equal("abc", page.Note);
        }
    }
}
