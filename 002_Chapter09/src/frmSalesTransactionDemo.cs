/*
 * Exposes a salesperson's name, sale total and commission rate as read-only properties that read
 * the text boxes on each access, so values follow the current box text.
 */
using System.Windows.Forms;

namespace Chapter_09
{
    public partial class frmSalesTransactionDemo : Form
    {
        public frmSalesTransactionDemo()
        {
            InitializeComponent();
        }

        public string SpName
        {
            get { return txtSpName.Text; }
        }

        public double Sale
        {
            get
            {
                double sale;
                // Text that cannot be parsed gives 0.0.
                double.TryParse(txtSale.Text, out sale);
                return sale;
            }
        }

        public double CommissionRate
        {
            get
            {
                double rate;
                double.TryParse(txtCommissionRate.Text, out rate);
                return rate;
            }
        }
    }
}
