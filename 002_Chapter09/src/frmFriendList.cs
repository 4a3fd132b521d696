/*
 * Reads one friend's names as typed, and phone and birth date as integers, after a modal dialog
 * closes.
 */
using System.Windows.Forms;

namespace Chapter_09
{
    public partial class frmFriendList : Form
    {
        public frmFriendList()
        {
            InitializeComponent();
        }

        public void ShowDialog(out string firstName, out string lastName, out int phone,
                               out int birthMonth, out int birthDay, out int birthYear)
        {
            ShowDialog();
            firstName = txtFirstName.Text;
            lastName = txtLastName.Text;
            // A field that is blank, non-numeric or beyond int range, such as a long phone number,
            // comes back as zero.
            int.TryParse(txtPhone.Text, out phone);
            int.TryParse(txtBirthMonth.Text, out birthMonth);
            int.TryParse(txtBirthDay.Text, out birthDay);
            int.TryParse(txtBirthYear.Text, out birthYear);
        }
    }
}
