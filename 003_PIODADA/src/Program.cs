/*
 * Starts the Windows Forms message loop with visual styles, showing Form1 as the main window.
 */
using System;
using System.Windows.Forms;

namespace PIODA_DA
{
    static class Program
    {
        [STAThread]
        static void Main()
        {
            Application.EnableVisualStyles();
            Application.SetCompatibleTextRenderingDefault(false);
            Application.Run(new Form1());
        }
    }
}
