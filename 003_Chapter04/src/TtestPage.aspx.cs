/*
 * Sets the page's view-state user key during Init and shows it in the Message label during Load;
 * the constructor subscribes both handlers, and Init fires first.
 */
using System;
using System.ComponentModel;
using System.Web;
using System.Web.UI;
using System.Web.UI.WebControls;
using System.Web.UI.HtmlControls;

namespace Chapter_04{	
	public class TtestPage : System.Web.UI.Page {

		protected virtual System.Web.UI.WebControls.Label Message { get; set; }

		private void Page_Init(object sender, EventArgs e) {
			InitializeComponent();
			// Assigned in Init so the key is in place before view state is processed and before
			// Page_Load reads it.
			this.Page.ViewStateUserKey = "Foo!";
		}
		
		private void Page_Load(object sender, System.EventArgs e) {
			Message.Text = "Page.ViewStateUserKey = " + this.Page.ViewStateUserKey;
		}

		[System.Diagnostics.DebuggerStepThrough()]
		private void InitializeComponent() {
		}

		#region " Web Form Designer Generated Code "

		private Object designerPlaceholderDeclaration;


		public TtestPage() {
			Init += Page_Init;
			Load += new System.EventHandler(Page_Load);
		}

		#endregion
	}
}
