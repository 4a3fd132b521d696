/*
 * Modal dialog that collects a job's description, hours and rate, returning them through out
 * parameters after it closes.
 */
using System.Windows.Forms;

namespace Chapter_09
{
    public partial class frmDemoJobs : Form
    {
        public frmDemoJobs()
        {
            InitializeComponent();
        }

        public void ShowDialog(out string description, out double hours, out double rate)
        {
            ShowDialog();
            description = txtDescription.Text;
            // Hours and rate each become 0 when their text is not a number.
            double.TryParse(txtHours.Text, out hours);
            double.TryParse(txtRate.Text, out rate);
        }
    }
}
