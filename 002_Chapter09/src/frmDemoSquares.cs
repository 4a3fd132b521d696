/*
 * Form that squares the typed side length and shows the area in a message box each time OK is
 * pressed.
 */
using System;
using System.Windows.Forms;

namespace Chapter_09
{
    public partial class frmDemoSquares : Form
    {
        public frmDemoSquares()
        {
            InitializeComponent();
        }

        private void btnOK_Click(object sender, EventArgs e)
        {
            double side;

            // Unparsable text leaves side at 0, which shows as "Area: 0.00".
            double.TryParse(txtSide.Text, out side);

            // "n2" adds group separators and two decimals, so side 40 shows "1,600.00" under the
            // current culture.
            MessageBox.Show("Area: " + (side * side).ToString("n2"),
                            "Square",
                            MessageBoxButtons.OK);
        }
    }
}
