using System;
using System.IO;
using System.Reflection;
using System.Windows.Forms;
using Xunit;

namespace CSTests
{
	/// <summary>Runs a C# processing-item UI program the way the setup of a unit starts it, on a copy of the sample data.</summary>
	public static class ItemUIRun
	{
		/// <summary>Each test runs on its own copy of the sample data (stubs/data), pointed at by FZ_DATA_DIR.</summary>
		public static void UseSampleData()
		{
			string source = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "stubs", "data"));
			string folder = Path.Combine(Path.GetTempPath(), "fzdata-" + Guid.NewGuid().ToString("N"));
			Directory.CreateDirectory(folder);
			foreach (string file in Directory.GetFiles(source))
				File.Copy(file, Path.Combine(folder, Path.GetFileName(file)));
			Environment.SetEnvironmentVariable(FZPlatform.DataStore.ENV_DATA_DIR, folder);
			FZPlatform.DataStore.Reload();
		}

		/// <summary>Runs program's Main as Run does; the window must have opened.</summary>
		public static void RunShown(string program, int unitNo, Action<Form> user)
		{
			Assert.True(Run(program, unitNo, user));
		}

		/// <summary>Runs program's Main for "&lt;exe&gt; unitNo"; user acts on the window it opens (and ends it); a window still open is closed. False where none opened.</summary>
		public static bool Run(string program, int unitNo, Action<Form> user)
		{
			MethodInfo main = Assembly.LoadFrom(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, program + ".exe")).GetType(program + ".Program").GetMethod("Main");
			bool shown = false;
			Exception failure = null;
			EventHandler act = delegate(object sender, EventArgs e)
			{
				if (shown || Application.OpenForms.Count == 0)
					return;
				shown = true;
				Form form = Application.OpenForms[0];
				try
				{
					user(form);
				}
				catch (Exception ex)
				{
					failure = ex;
				}
				if (!form.IsDisposed && form.Visible)
					form.Close();
			};
			ProcItemForm.Initialize.CommandLineArgs = new string[] { program + ".exe", unitNo.ToString() };
			Application.Idle += act;
			try
			{
				main.Invoke(null, null);
			}
			finally
			{
				Application.Idle -= act;
				ProcItemForm.Initialize.CommandLineArgs = null;
			}
			if (failure != null)
				throw new Exception(failure.Message, failure);
			Assert.True(ProcItemForm.Initialize.SetupEnded);
			return shown;
		}

		/// <summary>The control of the window named name.</summary>
		public static T Find<T>(Control form, string name) where T : Control
		{
			return (T)form.Controls.Find(name, true)[0];
		}

		/// <summary>The unit's value as the data file holds it (null where it holds none).</summary>
		public static string FileValue(int unitNo, string name)
		{
			return FZPlatform.IniFile.Load(FZPlatform.DataStore.SceneFile(0)).GetValue("Unit" + unitNo.ToString(), name, null);
		}

		/// <summary>Clicks the window's button (a Button or an FZ_CustomControl.ImageButton) named name.</summary>
		public static void Click(Control form, string name)
		{
			Control button = form.Controls.Find(name, true)[0];
			typeof(Control).GetMethod("OnClick", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(button, new object[] { EventArgs.Empty });
		}

		/// <summary>Sends the control a mouse message (0x200 move, 0x201 left press, 0x202 left release) at the point, as the mouse does.</summary>
		public static void MouseMessage(Control control, int message, System.Drawing.Point at)
		{
			Message m = Message.Create(control.Handle, message, (IntPtr)(message == 0x202 ? 0 : 1), (IntPtr)(at.Y << 16 | at.X));
			typeof(Control).GetMethod("WndProc", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(control, new object[] { m });
		}

		/// <summary>Types text into a NumericBox-based control's field and presses Enter, as the user does.</summary>
		public static void Type(Control box, string text)
		{
			Control field = box.Controls["textValue"];
			field.Text = text;
			typeof(Control).GetMethod("OnKeyDown", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(field, new object[] { new KeyEventArgs(Keys.Enter) });
		}
	}
}
