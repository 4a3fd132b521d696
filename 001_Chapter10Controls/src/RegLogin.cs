/*
 * Renders either a login form or a registration form as raw HTML and handles their postbacks
 * against user records kept in Users.xml. Every input in both forms is named with the control's
 * UniqueID, so LoadPostData receives the typed values as one array in page order. It also picks
 * the mode from the posted event argument. RaisePostBackEvent then runs in that mode, registering
 * or verifying through the XML file and raising the matching event. Render runs after both, so the
 * mode, status message and register-link flag they set decide the HTML returned.
 */
namespace Chapter_10_Controls
{
	using System;
	using System.Data;
	using System.IO;
	using System.Text;
	using System.Web;
	using System.Web.UI;
	using System.Web.UI.WebControls;
	using System.Web.Security;
	using System.ComponentModel;
	using System.Collections.Specialized;

	// Code for Server-Side Data Validation section
	public enum RegLoginMode {Register, Login};

	/// <summary>
	/// Holds the posted credentials and the form mode in plain fields, so each request starts in
	/// Login mode with no values until LoadPostData fills them.
	/// </summary>
	[ToolboxData("<{0}:RegLogin runat=server></{0}:RegLogin>")]
	public class RegLogin : Control, IPostBackDataHandler, IPostBackEventHandler
	{
		private string _userName;
		private string _password;
		private string _passwordConfirm;
		private string _statusMessage;
		/// <summary>
		/// Set only when a login names an unknown user, which makes DisplayLoginUI add a Register
		/// link that posts back with the DisplayRegUI argument.
		/// </summary>
		private bool _displayRegLink = false;
		
		// Code for Server-Side Data Validation section
		private RegLoginMode _mode = RegLoginMode.Login;

		/// <summary>
		/// Raised from RaisePostBackEvent after VerifyCredentials has run, so StatusMessage already
		/// holds the outcome text when handlers see it.
		/// </summary>
		public event EventHandler AuthSuccess;
		public event EventHandler AuthFailure;
		// Code for Server-Side Data Validation section
		public event EventHandler RegSuccess;
		/// <summary>
		/// Raised after SaveCredentials has set StatusMessage; on failure the control stays in
		/// Register mode so the registration form is shown again.
		/// </summary>
		public event EventHandler RegFailure;


		/// <summary>
		/// Text describing the last login or registration attempt; it stays null until one of those
		/// has run in the current request.
		/// </summary>
		[Browsable(false),
		Bindable(false)]
		public string StatusMessage
		{
			get
			{
				return this._statusMessage;
			}
		}

		/// <summary>
		/// The mode read here is the one left by LoadPostData and RaisePostBackEvent earlier in the
		/// same request.
		/// </summary>
		protected override void Render(HtmlTextWriter output)
		{
			// Code for Server-Side Data Validation section
			switch(_mode)
			{
				case RegLoginMode.Register:
					DisplayRegUI(output);
					break;
				case RegLoginMode.Login:
					DisplayLoginUI(output);
					break;
			}
		}

		private void DisplayLoginUI(HtmlTextWriter output)
		{
			output.WriteLine("\t<table>");
			output.WriteLine("\t\t<tr>");
			output.WriteLine("\t\t\t<td>");
			output.WriteLine("\t\t\t\tUsername: ");
			output.WriteLine("\t\t\t</td>");
			output.WriteLine("\t\t\t<td>");

			output.Write("\t\t\t\t");
			output.WriteBeginTag("input");
			// All inputs share this name, so the posted user name and password arrive under one
			// key, user name first and password second, the order LoadLoginPostData reads them in.
			output.WriteAttribute("name", this.UniqueID);
			output.WriteAttribute("type", "text");
			// The third argument HTML-encodes the posted user name before echoing it into the
			// attribute; the password box gets no value, so it is always rendered empty.
			output.WriteAttribute("value", this._userName, true);
			output.WriteLineNoTabs(" />");
			output.WriteLine("\t\t\t</td>");
			output.WriteLine("\t\t</tr>");

			output.WriteLine("\t\t<tr>");
			output.WriteLine("\t\t\t<td>");
			output.WriteLine("\t\t\t\tPassword: ");
			output.WriteLine("\t\t\t</td>");
			output.WriteLine("\t\t\t<td>");

			output.Write("\t\t\t\t");
			output.WriteBeginTag("input");
			output.WriteAttribute("name", this.UniqueID);
			output.WriteAttribute("type", "password");
			output.WriteLineNoTabs(" />");
			output.WriteLine("\t\t\t</td>");
			output.WriteLine("\t\t</tr>");
			output.WriteLine("\t\t<tr>");
			output.WriteLine("\t\t\t<td>");

			output.Write("\t\t\t\t");
			output.WriteBeginTag("input");
			output.WriteAttribute("name", this.UniqueID);
			output.WriteAttribute("type", "button");
			output.WriteAttribute("value", "Submit");

			// Calls the page's postback script with Login as the event argument, which
			// LoadPostData reads back to choose the login path.
			output.WriteAttribute("OnClick", "javascript:" +
				Page.GetPostBackEventReference(this, "Login"));

			output.WriteLineNoTabs(" />");
			output.WriteLine("\t\t\t</td>");
			output.WriteLine("\t\t\t<td>");
			output.Write("\t\t\t\t");
			output.WriteBeginTag("input");
			output.WriteAttribute("name", this.UniqueID);
			output.WriteAttribute("type", "reset");
			output.WriteLineNoTabs(" />");
			output.WriteLine("\t\t\t</td>");
			output.WriteLine("\t\t</tr>");

			// Code for Server-Side Data Validation section
			if (_displayRegLink == true)
			{
				output.WriteLine("\t\t<tr>");
				output.WriteLine("\t\t\t<td colspan='2'>");
				output.WriteBeginTag("a");
				output.WriteAttribute("name", "RegLink");
				// Posts back with DisplayRegUI, which switches to the registration form without
				// checking any credentials.
				output.WriteAttribute("href", "javascript:" +
					Page.GetPostBackEventReference(this, "DisplayRegUI"));
				output.Write('>');
				output.Write("Register");
				output.WriteEndTag("a");
				output.WriteLine("\t\t\t</td>");
				output.WriteLine("\t\t</tr>");
			}

			output.WriteLine("\t</table>");
		}

	/// <summary>
	/// Builds the registration form as one string; its user name, password and confirmation inputs
	/// share UniqueID, so their values post in that order.
	/// </summary>
	private void DisplayRegUI(HtmlTextWriter output)
	{
		StringBuilder outputHTML = new StringBuilder();
		outputHTML.Append("	<table>\n");
		outputHTML.Append("		<tr>\n");
		outputHTML.Append("			<td>\n");
		outputHTML.Append("			Username: \n");
		outputHTML.Append("			</td>\n");
		outputHTML.Append("			<td>\n");
		// HtmlAttributeEncode keeps quotes in a previously posted user name from ending the value
		// attribute early.
		outputHTML.Append("			<input type='text' name='" + 
							this.UniqueID + 
							"' value=\"" + 
							HttpUtility.HtmlAttributeEncode(this._userName) +
							"\"/>\n");
		outputHTML.Append("			</td>\n");
		outputHTML.Append("		</tr>\n");
		outputHTML.Append("		<tr>\n");
		outputHTML.Append("			<td>\n");
		outputHTML.Append("			Password: \n");
		outputHTML.Append("			</td>\n");
		outputHTML.Append("			<td>\n");
		outputHTML.Append("			<input type='password' name='" + 
			this.UniqueID + "'/>\n");
		outputHTML.Append("			</td>\n");
		outputHTML.Append("		</tr>\n");
		outputHTML.Append("			<td>\n");
		outputHTML.Append("			Confirm Password: \n");
		outputHTML.Append("			</td>\n");
		outputHTML.Append("			<td>\n");
		outputHTML.Append("			<input type='password' name='" + 
			this.UniqueID + "'/>\n");
		outputHTML.Append("			</td>\n");
		outputHTML.Append("		</tr>\n");
		outputHTML.Append("		<tr>\n");
		outputHTML.Append("			<td>\n");
		// The Register argument makes LoadPostData read three values and RaisePostBackEvent
		// attempt SaveCredentials.
		outputHTML.Append("			<input type='button' value='Submit' OnClick=\"jscript:" +
			Page.GetPostBackEventReference(this, "Register") +
			"\">\n");
		outputHTML.Append("			</td>\n");
		outputHTML.Append("			<td>\n");
		outputHTML.Append("			<input type='reset'/>\n");
		outputHTML.Append("			</td>\n");
		outputHTML.Append("		</tr>\n");
		outputHTML.Append("	</table>\n");
		output.Write(outputHTML);
	}

		public void RaisePostDataChangedEvent()
		{
			// Required by IPostBackDataHandler
			// Leave empty
		}


		/// <summary>
		/// Runs before RaisePostBackEvent, so the mode set here decides which branch that method
		/// takes; GetValues returns every value posted under the control's name, in form order, and
		/// any other argument leaves the mode at Login and returns false.
		/// </summary>
		public bool LoadPostData(string postDataKey,
			NameValueCollection postCollection)
		{
			string[] newValues = postCollection.GetValues(postDataKey);
			bool valuesChanged = false;

			// Code for Server-Side Data Validation section
			switch(Page.Request.Form["__EVENTARGUMENT"])
			{
				case "DisplayRegUI":
					_mode = RegLoginMode.Register;
					break;
				case "Login":
					valuesChanged = 
						LoadLoginPostData(newValues);
					break;
				case "Register":
					_mode = RegLoginMode.Register;
					valuesChanged = 
						LoadRegisterPostData(newValues);
				break;
			}

			return valuesChanged;
		}

		/// <summary>
		/// In Register mode a DisplayRegUI postback only switches forms, so registration is
		/// attempted only for the Register argument.
		/// </summary>
		public void RaisePostBackEvent(string eventArgument)
		{
			// Code for Server-Side Data Validation section
			switch(_mode)
			{
				case RegLoginMode.Register:
					if(eventArgument!="DisplayRegUI")
						if(!SaveCredentials(this._userName, this._password, this._passwordConfirm))
						{
							if(this.RegFailure != null)
								this.RegFailure(this, EventArgs.Empty);
							_mode = RegLoginMode.Register;
						}
						else
						{							
							if(this.RegSuccess != null)
								this.RegSuccess(this, EventArgs.Empty);
							_mode=RegLoginMode.Login;
						}
					break;
				case RegLoginMode.Login:
					if(!VerifyCredentials(this._userName, this._password))
					{
						if(this.AuthFailure != null)
							this.AuthFailure(this, EventArgs.Empty);
					}
					else
					{
						if(this.AuthSuccess != null)
							this.AuthSuccess(this, EventArgs.Empty);
						// false makes the forms-authentication cookie last only for the browser
						// session.
						FormsAuthentication.SetAuthCookie(this._userName, false);
					}
				break;
			}
		}

		// Code for Server-Side Data Validation section
		private bool LoadLoginPostData(string[] newValues)
		{
			string newLoginUsername = "";
			string newLoginPassword = "";
			// Index 0 is the user name box and index 1 the password box, matching their order in
			// DisplayLoginUI.
			newLoginUsername = newValues[0];
			newLoginPassword = newValues[1];
			if(newLoginUsername != this._userName || 
				newLoginPassword != this._password)
			{
				this._userName = newLoginUsername;
				this._password = newLoginPassword;
				// A true result makes the page call RaisePostDataChangedEvent, which does nothing
				// here.
				return true;
			}
			return false;
		}

		/// <summary>
		/// Stores all three registration values and always returns false, so no data-changed
		/// notification follows.
		/// </summary>
		private bool LoadRegisterPostData(string[] newValues)
		{
			this._userName = newValues[0];
			this._password = newValues[1];
			this._passwordConfirm = newValues[2];

			return false;
		}

		/// <summary>
		/// Doubles single quotes so the value can sit inside a quoted DataTable.Select filter
		/// literal, e.g. a'b becomes a''b; null becomes an empty string.
		/// </summary>
		private static string EscapeFilterValue(string value)
		{
			return (value ?? "").Replace("'", "''");
		}

	// Code for Server-Side Data Validation section
	private bool SaveCredentials(string Username, 
		string Password, string PasswordConfirm)
	{
		// Reads the whole user file, and the lookups below use its first table, one row per user
		// element.
		DataSet UsersDS = new DataSet();
		UsersDS.ReadXml(Page.Server.MapPath("Users.xml"));

		// Only a user name with no matching row may be registered.
		if (UsersDS.Tables[0].Select("username='" +
			EscapeFilterValue(Username) + "'").Length == 0)
		{
			//go ahead, save
			if(_password == "" || _password != _passwordConfirm)
			{
				// An empty password, or a confirmation that differs from it, rejects the request
				// before anything is written.
				this._statusMessage = "No password entered or" +
					" passwords do not match. Please re-enter.";
				return false;
			}

			DataRow newRow;
			newRow = UsersDS.Tables[0].NewRow();
			newRow["username"] = this._userName;
			// Stores the text hash from HashPasswordForStoringInConfigFile, and VerifyCredentials
			// hashes entered passwords the same way before comparing.
			newRow["password"] = FormsAuthentication.
				HashPasswordForStoringInConfigFile(
				this._password, "MD5");
			newRow["registerDate"] = 
				DateTime.Today.ToShortDateString();

			UsersDS.Tables[0].Rows.Add(newRow);
			// Rewrites the entire file with the new row appended.
			UsersDS.WriteXml(Page.Server.MapPath("Users.xml"));

			this._statusMessage = "Registration succeeded. "+
				"Please log in.";
			return true;
		}
		else
		{
			//user exists, kick 'em out
			this._statusMessage = "An identical username "+
				"exists. Please choose another.";
			return false;
		}
	}

	// Code for Server-Side Data Validation section
	private bool VerifyCredentials(string Username, 
		string Password)
	{
		DataSet myDS = new DataSet();
		try
		{
			// A missing file is replaced by a seeded one and read again, so Tables[0] exists for
			// the lookups below.
			myDS.ReadXml(Page.Server.MapPath("Users.xml"));
		}
		catch(System.IO.FileNotFoundException)
		{
			CreateBlankUsersFile();
			myDS.ReadXml(Page.Server.MapPath("Users.xml"));
		}

		if (myDS.Tables[0].Select("username='" +
			EscapeFilterValue(Username) + "'").Length > 0)
		{
			DataRow[] returnDR;
			returnDR = myDS.Tables[0].Select("username='" +
				EscapeFilterValue(Username) + "'");
			//user exists, check password
			if(returnDR[0]["password"].ToString() ==
				FormsAuthentication.
				HashPasswordForStoringInConfigFile(
					Password, "MD5"))
			{
				this._statusMessage= "Credentials Validated.";
				return true;
			}
			else
			{
				this._statusMessage = "Invalid Password.";
				return false;
			}
		}
		else
		{
			this._statusMessage = "Username not found. "+
				"Have you registered?";
			// The Render that follows in this request then includes the Register link.
			_displayRegLink = true;
			return false;
		}
	}

	/// <summary>
	/// Writes a users file holding one seed user dated today with a hashed password. ReadXml turns
	/// its user elements into a table with registerDate, username and password columns.
	/// </summary>
	public void CreateBlankUsersFile()
	{
		StreamWriter myWriter = File.CreateText(
			Page.Server.MapPath("Users.xml"));
		myWriter.WriteLine(@"<users>");
		myWriter.WriteLine(@"   <user>");
		myWriter.WriteLine(@"      <registerDate>" +
			DateTime.Today.ToShortDateString() +
			"</registerDate>");
		myWriter.WriteLine(@"      <username>" +
			"TempUser" +
			"</username>");
		myWriter.WriteLine(@"      <password>" +
			FormsAuthentication.HashPasswordForStoringInConfigFile(
				"password", "MD5") +
			"</password>");
		myWriter.WriteLine(@"   </user>");
		myWriter.WriteLine(@"</users>");
		myWriter.Close();
	}
	}
}
