/*
 * Extends the standard text box with a caption written before it and number formatting applied on
 * postbacks. Render writes LabelText, reformats Text when TextType is not PlainText, then lets the
 * base class emit the input with the new value.
 */
namespace Chapter_10_Controls
{
	using System;  
	using System.Web.UI;
	using System.Web;
	using System.Web.UI.WebControls;
	using System.ComponentModel;
	using System.Globalization;
  
	[DefaultProperty("LabelText"), 
	ToolboxData("<{0}:TextBoxPlus runat=server></{0}:TextBoxPlus>")]  

	public class TextBoxPlus : TextBox   
	{    
		//private member variables
		private string _labelText;
		private TextTypes _textType = TextTypes.PlainText;

		//public member variables		
		[Category("Appearance"),
		Bindable(true), DefaultValue("")] 
		public string LabelText
		{
			get
			{
				return _labelText;
			}
			set
			{
				_labelText = value;
			}
		}
		[DefaultValue(TextTypes.PlainText),
		Bindable(true),
		Category("Appearance")]
		public TextTypes TextType   
		{    
			get 
			{    
				return _textType;
			}
			set
			{
				_textType = value;
			}
		}

		//methods
		protected override void Render(HtmlTextWriter output)   
		{
			output.Write(LabelText);

			if (this.Page.IsPostBack && _textType !=
				TextTypes.PlainText)
				FormatText();
			base.Render(output);
		} 

		protected void FormatText()
		{
			double value;
			switch(_textType)
			{
				case TextTypes.CurrencyText:
					// Parsing accepts currency symbols and separators under the current culture;
					// e.g. 1234.5 becomes $1,234.50 under en-US, and text that fails to parse is
					// left as typed.
					if (double.TryParse(Text, NumberStyles.Currency,
						null, out value))
						Text = value.ToString("C");
					break;
				case TextTypes.DecimalText:
					if (double.TryParse(Text, out value))
						Text = value.ToString("F");
					break;
			}
		}

	} //endclass 
} //endnamespace
