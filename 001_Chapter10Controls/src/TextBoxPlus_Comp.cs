/*
 * Builds the same labelled, self-formatting text box as a composite of a Label and a TextBox
 * child. LabelText and Text read and write straight through to those children, calling
 * EnsureChildControls first so the children exist whatever the access order. On postback,
 * OnPreRender reformats the text before rendering when TextType asks for it.
 */
namespace Chapter_10_Controls
{
	using System;    
	using System.Web.UI; 
	using System.Web.UI.WebControls;
	using System.ComponentModel; 
	using System.Globalization;

	[DefaultProperty("Text"),
	ToolboxData("<{0}:TextBoxPlus_Comp runat=server></{0}:TextBoxPlus_Comp>")]   

	public class TextBoxPlus_Comp : WebControl     
	{     
		/// <summary>
		/// A plain field, so each request starts at PlainText until markup or code sets it.
		/// </summary>
		TextTypes textType = TextTypes.PlainText;
		Label label; 
		TextBox textBox;


		[Category("Appearance"),
		Bindable(true), DefaultValue("Label")] 
		public string LabelText
		{
			get
			{
				EnsureChildControls();
				return label.Text;
			}
			set
			{
				EnsureChildControls();
				label.Text = value;
			}
		}
		[Bindable(true), DefaultValue("PlainText"),
		Category("Appearance")]
		public TextTypes TextType   
		{    
			get 
			{  
				EnsureChildControls();  
				return textType;
			}
			set
			{
				EnsureChildControls();  
				textType = value;
			}
		}
		[Bindable(true), 
		Category("Appearance"),
		DefaultValue(" ")]   
		public string Text   
		{    
			get 
			{    
				EnsureChildControls();  
				return textBox.Text;  
			}    
			set    
			{       
				EnsureChildControls();  
				textBox.Text = value;
			}   
		} 

		

		/// <summary>
		/// EnsureChildControls calls this once; adding the label first makes it render before the
		/// text box.
		/// </summary>
		protected override void CreateChildControls()     
		{
			label = new Label(); 
			Controls.Add(label);
			textBox = new TextBox();
			Controls.Add(textBox);
		} 

		protected override void OnPreRender(EventArgs e)     
		{
			if (this.Page.IsPostBack
				&& textType != TextTypes.PlainText)
				FormatText();
			base.OnPreRender(e);
		}   

		protected void FormatText()
		{
			EnsureChildControls();
			double value;
			switch(textType)
			{
				case TextTypes.CurrencyText:
					if (double.TryParse(Text, NumberStyles.Currency,
						null, out value))
						Text = value.ToString("C");
					break;
				case TextTypes.DecimalText:
					// F uses the culture's default number of decimal digits, e.g. 3.14159 becomes
					// 3.14 under en-US.
					if (double.TryParse(Text, out value))
						Text = value.ToString("F");
					break;
			}
		}
	} 
} //endnamespace
