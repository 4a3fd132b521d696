/*
 * Collects a whole part, numerator and denominator as integers from a modal dialog.
 */
using System.Windows.Forms;

namespace Chapter_09
{
    public partial class frmFractionDemo : Form
    {
        public frmFractionDemo()
        {
            InitializeComponent();
        }

        public void ShowDialog(out int whole, out int numerator, out int denominator)
        {
            ShowDialog();
            // Text that is blank or not an integer comes back as zero, the denominator included.
            int.TryParse(txtWhole.Text, out whole);
            int.TryParse(txtNumerator.Text, out numerator);
            int.TryParse(txtDenominator.Text, out denominator);
        }
    }
}
