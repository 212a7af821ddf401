using System;
using System.Windows.Forms;
using ProcItemForm;

namespace SensitiveSearch_UI
{
    static class Program
    {
        /// <summary>Opens the setting window of the unit that the command line names ("&lt;exe&gt; unitNo [mode]"), then ends the setup.</summary>
        [STAThread]
        public static void Main()
        {
            // Any result other than 0 opens no window (the item has no nonstop window).
            if (Initialize.BeginSetupUnit() == 0)
                Application.Run(new NormalForm());
            // Runs after the window closes, and also when none opened.
            Initialize.EndSetupUnit();
        }
    }
}
