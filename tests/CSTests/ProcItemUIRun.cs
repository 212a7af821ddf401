using System;
using System.IO;
using System.Reflection;
using System.Windows.Forms;
using Xunit;

namespace CSTests
{
	/// <summary>Runs a C# processing-item UI program as the setup starts it ("&lt;exe&gt; unitNo"), acting on its window as the user.</summary>
	public static class ProcItemUIRun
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

		/// <summary>The unit's value as the data file holds it.</summary>
		public static string FileValue(int unitNo, string name)
		{
			return FZPlatform.IniFile.Load(FZPlatform.DataStore.SceneFile(0)).GetValue("Unit" + unitNo.ToString(), name, null);
		}

		/// <summary>Runs the program's Main; user acts on its window (and ends it); a window still open is closed.</summary>
		public static void Run(string program, int unitNo, Action<Form> user)
		{
			string file = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, program + ".exe");
			MethodInfo main = Assembly.LoadFrom(file).GetType(program + ".Program").GetMethod("Main", BindingFlags.Public | BindingFlags.NonPublic | BindingFlags.Static);
			bool done = false;
			Exception failure = null;
			EventHandler act = delegate(object sender, EventArgs e)
			{
				if (done || Application.OpenForms.Count == 0)
					return;
				done = true;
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
			Assert.True(done);
			Assert.True(ProcItemForm.Initialize.SetupEnded);
		}

		/// <summary>The control of the window named name.</summary>
		public static T Find<T>(Control form, string name) where T : Control
		{
			return (T)form.Controls.Find(name, true)[0];
		}

		public static void Click(Control form, string name)
		{
			Control button = form.Controls.Find(name, true)[0];
			typeof(Control).GetMethod("OnClick", BindingFlags.NonPublic | BindingFlags.Instance).Invoke(button, new object[] { EventArgs.Empty });
		}
	}
}
