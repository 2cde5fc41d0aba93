using System;
using System.Windows.Forms;

namespace PingSweeper
{
    static class Program
    {
        /// <summary>Starts Ping Sweeper with its main form.</summary>
        [STAThread]
        static void Main()
        {
            Application.EnableVisualStyles();
            Application.SetCompatibleTextRenderingDefault(false);
            Application.Run(new MainForm());
        }
    }
}
