/*
 * Prices a classified ad when OK is clicked: word count times nine cents, shown with the category
 * and word count in a message box.
 */
using System;
using System.Windows.Forms;

namespace Chapter_09
{
    public partial class frmTestClassifiedAd : Form
    {
        private const double PricePerWord = 0.09;

        public frmTestClassifiedAd()
        {
            InitializeComponent();
        }

        private void btnOK_Click(object sender, EventArgs e)
        {
            int words;

            // Text that isn't a whole number leaves words at 0, so the price shows as zero; for
            // example, 10 words give 10 × 0.09 = 0.90.
            int.TryParse(txtWords.Text, out words);

            MessageBox.Show("Category: " + txtCategory.Text +
                            "\nNumber of Words: " + words +
                            "\nPrice: " + (words * PricePerWord).ToString("c2"),
                            "Classified Ad",
                            MessageBoxButtons.OK);
        }
    }
}
