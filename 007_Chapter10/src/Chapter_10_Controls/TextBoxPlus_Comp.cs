using System;
using System.Web.UI;
using System.Web.UI.WebControls;
using System.ComponentModel;
using System.Drawing.Design;

namespace Chapter_10_Controls {
    /// <summary>
    /// Composite control that pairs a Label caption with a TextBox, reformatting the entered value
    /// on postback according to TextType.
    /// </summary>
    [DefaultProperty("Text")]
    [ToolboxData("<{0}:TextBoxPlus_Comp runat=server></{0}:TextBoxPlus_Comp>")]
    public class TextBoxPlus_Comp : WebControl {
        private TextTypes textType;
        private Label label;
        private TextBox textBox;

        [Bindable(true)]
        [Category("Appearance")]
        [DefaultValue("Label")]
        public string LabelText {
            get {
                // label and textBox exist only after CreateChildControls, so every accessor must
                // ensure they are built first.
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
            Controls.Add(label);

            textBox = new TextBox();
            Controls.Add(textBox);
        }

        protected override void OnPreRender(EventArgs e) {
            // Formatting runs only on postback, since a first render has no submitted value yet;
            // HTML keeps its text untouched.
            if ((Page.IsPostBack) && (textType != TextTypes.HTML))
                FormatText();
        }

        protected void FormatText() {
            EnsureChildControls();

            switch (textType) {
                case TextTypes.Currency:
                    // Double.Parse throws on empty or non-numeric input; "C" uses the current
                    // culture's currency symbol and decimals.
                    Text = Double.Parse(Text).ToString("C");
                    break;
                case TextTypes.Integer:
                    // "F" gives two decimal places, so 42 becomes "42.00".
                    Text = Convert.ToInt32(Text).ToString("F");
                    break;
            }
        }
    }
}
