using System;
using System.Windows.Forms;

namespace Defect_UI
{
	/// <summary>The setting program of a unit: "Defect_UI.exe &lt;unitNo&gt; [mode]".</summary>
	public static class Program
	{
		[STAThread]
		public static void Main()
		{
			// Any result other than 0 opens no screen (the item has no nonstop window).
			if (ProcItemForm.Initialize.BeginSetupUnit() == 0)
				Application.Run(new NormalForm());
			ProcItemForm.Initialize.EndSetupUnit();
		}
	}
}
