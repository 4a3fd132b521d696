/*
 * Starts the Windows Forms app on an STA thread, with frmSelector as its main form.
 */
using System;
using System.Windows.Forms;

namespace Chapter_09
{
    static class Program
    {
        [STAThread]
        static void Main()
        {
            Application.Run(new frmSelector());
        }
    }
}
