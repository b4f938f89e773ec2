/*
 * Runs the reservation form as the main window, with visual styles enabled, until it closes.
 */
using System;
using System.Windows.Forms;

namespace Sass
{
    static class Program
    {
        [STAThread]
        static void Main()
        {
            Application.EnableVisualStyles();
            Application.Run(new frmReservation());
        }
    }
}
