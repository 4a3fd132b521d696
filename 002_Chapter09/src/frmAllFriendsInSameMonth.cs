/*
 * Modal dialog that shows a ready-made text in its auto-sized label.
 */
using System.Windows.Forms;

namespace Chapter_09
{
    public partial class frmAllFriendsInSameMonth : Form
    {
        public frmAllFriendsInSameMonth()
        {
            InitializeComponent();
        }

        /// <summary>
        /// The label is set before ShowDialog, because that call blocks until the dialog closes.
        /// </summary>
        public void ShowDialog(string list)
        {
            lblList.Text = list;
            ShowDialog();
        }
    }
}
