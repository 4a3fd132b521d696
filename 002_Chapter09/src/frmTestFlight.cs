/*
 * On OK, divides distance by speed and shows the flight time in hours, to two decimals, in a
 * message box.
 */
using System;
using System.Windows.Forms;

namespace Chapter_09
{
    public partial class frmTestFlight : Form
    {
        public frmTestFlight()
        {
            InitializeComponent();
        }

        private void btnOK_Click(object sender, EventArgs e)
        {
            double speed, distance;

            double.TryParse(txtSpeed.Text, out speed);
            double.TryParse(txtDistance.Text, out distance);

            // For example, 1250 miles at 500 mph gives 2.50; a speed of 0, or one that fails to
            // parse, makes the double division yield infinity or NaN instead of throwing.
            MessageBox.Show("Flight Time: " + (distance / speed).ToString("n2") + " hours",
                            "Test Flight",
                            MessageBoxButtons.OK);
        }
    }
}
