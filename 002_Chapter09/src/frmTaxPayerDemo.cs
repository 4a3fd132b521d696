/*
 * A dialog whose ShowDialog overload shows it modally, then returns the typed SSN and the parsed
 * income.
 */
using System.Windows.Forms;

namespace Chapter_09
{
    public partial class frmTaxPayerDemo : Form
    {
        public frmTaxPayerDemo()
        {
            InitializeComponent();
        }

        /// <summary>
        /// Blocks until the dialog closes, so both out values hold what the user left in the boxes;
        /// an income that fails to parse comes back as 0.
        /// </summary>
        public void ShowDialog(out string ssn, out double income)
        {
            ShowDialog();
            ssn = txtSsn.Text;
            double.TryParse(txtIncome.Text, out income);
        }
    }
}
