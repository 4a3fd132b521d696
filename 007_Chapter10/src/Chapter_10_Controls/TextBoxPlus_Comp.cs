/*
 * Pairs a label with a text box and, on postback, rewrites the entered text as currency or as a
 * number with two decimals according to TextType. Each property calls EnsureChildControls so the
 * child controls exist before their values are read or set, even when that happens before the page
 * builds them. OnPreRender runs the formatting just before the control renders.
 */
using System;
using System.Web.UI;
using System.Web.UI.WebControls;
using System.ComponentModel;
using System.Globalization;
using System.Drawing.Design;

namespace Chapter_10_Controls {
    [DefaultProperty("Text")]
    [ToolboxData("<{0}:TextBoxPlus_Comp runat=server></{0}:TextBoxPlus_Comp>")]
    public class TextBoxPlus_Comp : WebControl {
        /// <summary>
        /// Unlike LabelText and Text, this value is held in a field of this control rather than in
        /// a child control.
        /// </summary>
        private TextTypes textType;
        private Label label;
        private TextBox textBox;

        [Bindable(true)]
        [Category("Appearance")]
        [DefaultValue("Label")]
        public string LabelText {
            get {
                // EnsureChildControls runs CreateChildControls at most once, so label is not null
                // here.
                EnsureChildControls();
                return label.Text;
            }
            set {
                EnsureChildControls();
                label.Text = value;
            }
        }

        [Bindable(true)]
        [Category("Appearance")]
        [DefaultValue("PlainText")]
        public TextTypes TextType {
            get {
                EnsureChildControls();
                return textType;
            }
            set {
                EnsureChildControls();
                textType = value;
            }
        }

        [Bindable(true)]
        [Category("Appearance")]
        [DefaultValue(" ")]
        public string Text {
            get {
                EnsureChildControls();
                return textBox.Text;
            }
            set {
                EnsureChildControls();
                textBox.Text = value;
            }
        }

        protected override void CreateChildControls() {
            label = new Label();
            // Children render in the order they are added, so the label appears before the text
            // box.
            Controls.Add(label);

            textBox = new TextBox();
            Controls.Add(textBox);
        }

        protected override void OnPreRender(EventArgs e) {
            // Only text sent back by a postback is reformatted, and HTML text is left as typed.
            if ((Page.IsPostBack) && (textType != TextTypes.HTML))
                FormatText();
            base.OnPreRender(e);
        }

        protected void FormatText() {
            EnsureChildControls();
            double currency;
            int integer;

            // Any other type leaves Text unchanged.
            switch (textType) {
                case TextTypes.Currency:
                    // Empty or non-numeric input is left as it is; "C" uses the current
                    // culture's currency symbol and decimals, and is read back on the next postback.
                    if (Double.TryParse(Text, NumberStyles.Currency, null, out currency))
                        Text = currency.ToString("C");
                    break;
                case TextTypes.Integer:
                    // "F" gives two decimal places, so 42 becomes "42.00", which reads back as 42.
                    if (Int32.TryParse(Text, NumberStyles.Number, null, out integer))
                        Text = integer.ToString("F");
                    break;
            }
        }
    }
}
