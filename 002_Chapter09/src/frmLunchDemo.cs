/*
 * Returns the entree, side dish and drink text exactly as typed once the modal dialog closes,
 * however it was dismissed.
 */
using System.Windows.Forms;

namespace Chapter_09
{
    public partial class frmLunchDemo : Form
    {
        public frmLunchDemo()
        {
            InitializeComponent();
        }

        public void ShowDialog(out string entree, out string sideDish, out string drink)
        {
            ShowDialog();
            entree = txtEntree.Text;
            sideDish = txtSideDish.Text;
            drink = txtDrink.Text;
        }
    }
}
