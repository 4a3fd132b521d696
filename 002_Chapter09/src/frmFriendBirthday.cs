/*
 * Fills a combo box with friends' full names and shows the chosen friend's birthday; combo
 * positions match array positions, so the stored array is indexed directly.
 */
using System;
using System.Windows.Forms;

namespace Chapter_09
{
    public partial class frmFriendBirthday : Form
    {
        private Friend[] friends;

        public frmFriendBirthday()
        {
            InitializeComponent();
        }

        public void Show(string list, Friend[] friends)
        {
            ShowFriends(list, friends);
            Show();
        }

        public void ShowDialog(string list, Friend[] friends, out Friend selected)
        {
            ShowFriends(list, friends);
            ShowDialog();
            // With nothing selected, SelectedIndex is -1, so Math.Max falls back to the first
            // friend; an empty array throws here.
            selected = friends[Math.Max(cboFriends.SelectedIndex, 0)];
        }

        private void ShowFriends(string list, Friend[] friends)
        {
            this.friends = friends;
            lblList.Text = list;
            lblBirthday.Text = "";
            cboFriends.Items.Clear();
            foreach (Friend friend in friends)
                cboFriends.Items.Add(friend.FName + " " + friend.LName);
        }

        private void cboFriends_SelectedIndexChanged(object sender, EventArgs e)
        {
            // SelectedIndex is -1 when nothing is selected, which would be out of range for the
            // array.
            if (cboFriends.SelectedIndex < 0)
                return;

            Friend friend = friends[cboFriends.SelectedIndex];
            lblBirthday.Text = "Birthday: " + friend.BMonth + "-" + friend.BDay + "-" + friend.BYear;
        }
    }
}
