/*
 * Returns a school's name as typed and its enrollment parsed to an integer, zero if unparsable,
 * after the dialog closes.
 */
using System.Windows.Forms;

namespace Chapter_09
{
    public partial class frmSchoolsDemo : Form
    {
        public frmSchoolsDemo()
        {
            InitializeComponent();
        }

        public void ShowDialog(out string name, out int enrolled)
        {
            ShowDialog();
            name = txtName.Text;
            int.TryParse(txtEnrolled.Text, out enrolled);
        }
    }
}
