using System;
using System.Collections;
using System.Windows.Forms;

namespace FZ_CustomControl
{
	/// <summary>
	/// 共通処理 of the controls and of the forms that use them.
	/// </summary>
	public class SharedClass
	{
		/// <summary>True where e is no mouse event or its button is button (a keyboard click counts).</summary>
		public static bool verifyMouseButtons(EventArgs e, MouseButtons button)
		{
			MouseEventArgs me = e as MouseEventArgs;
			return me == null || me.Button == button;
		}

		/// <summary>True where the platform's data can be reached (the data folder is there).</summary>
		public static bool verifyFusionForm()
		{
			return System.IO.Directory.Exists(FZPlatform.DataStore.DataFolder());
		}

		/// <summary>Reports an out-of-memory error; with showMessage the user is told in a dialog.</summary>
		public static void ExceptionOutOfMemory(OutOfMemoryException ex, bool showMessage = false)
		{
			System.Diagnostics.Trace.WriteLine("FZ_CustomControl: " + ex.ToString());
			GC.Collect();
			if (showMessage)
				MessageDialog.Show(ControlBase.GetControlText("OutOfMemory", ex.Message), "", MessageBoxButtons.OK);
		}

		/// <summary>Tells the user that a setting screen could not be opened.</summary>
		public static void ShowMsgScreenOpenErr()
		{
			MessageDialog.Show(ControlBase.GetControlText("ScreenOpenErr", "The setting screen could not be opened."), ControlBase.GetControlText("ErrorTitle", "Error"), MessageBoxButtons.OK);
		}

		/// <summary>
		/// Reads every name=value of a section of an INI-style file into keyList/dataList (in file
		/// order) and count, through the platform; 0 when read.
		/// </summary>
		public static int GetProfileData(string file, string section, ref ArrayList keyList, ref ArrayList dataList, ref int count)
		{
			keyList = new ArrayList();
			dataList = new ArrayList();
			return FZ_FormBase.FZ_FormBase.GetProfileData(file, section, ref keyList, ref dataList, ref count);
		}
	}
}
