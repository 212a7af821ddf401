/*
 * Starts the Windows Forms app with visual styles and GDI+ text rendering, then runs the main
 * licence form until it closes.
 */
using System;
using System.Windows.Forms;

namespace FZ_FH_FJ_Licence_Tool
{
    static class Program
    {
        /// <summary>
        /// アプリケーションのメイン エントリ ポイントです。
        /// </summary>
        [STAThread]
        static void Main()
        {
            Application.EnableVisualStyles();
            Application.SetCompatibleTextRenderingDefault(false);
            Application.Run(new frmMain());
        }
    }
}
