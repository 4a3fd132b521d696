/*
 * Shows a school dialog whose minimum-enrollment row can be hidden; name and enrollment come back
 * as out values, the minimum through MinEnrolled.
 */
using System.Windows.Forms;

namespace Chapter_09
{
    public partial class frmSchoolMinEnroll : Form
    {
        public frmSchoolMinEnroll()
        {
            InitializeComponent();
        }

        public int MinEnrolled
        {
            get
            {
                int minEnrolled;
                int.TryParse(txtMinEnrolled.Text, out minEnrolled);
                return minEnrolled;
            }
        }

        public void ShowDialog(out string name, out int enrolled, bool askMinEnrolled)
        {
            // These are set before ShowDialog blocks, so the dialog opens with them applied; a
            // hidden box still feeds MinEnrolled.
            lblMinEnrolled.Visible = askMinEnrolled;
            txtMinEnrolled.Visible = askMinEnrolled;
            ShowDialog();
            name = txtName.Text;
            int.TryParse(txtEnrolled.Text, out enrolled);
        }
    }
}
