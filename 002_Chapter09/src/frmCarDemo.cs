/*
 * Modal dialog that collects a car model and miles per gallon, returning them through out
 * parameters after it closes.
 */
using System.Windows.Forms;

namespace Chapter_09
{
    public partial class frmCarDemo : Form
    {
        public frmCarDemo()
        {
            InitializeComponent();
        }

        public void ShowDialog(out string model, out double mpg)
        {
            ShowDialog();
            model = txtModel.Text;
            // mpg becomes 0 when the text is not a number.
            double.TryParse(txtMpg.Text, out mpg);
        }
    }
}
