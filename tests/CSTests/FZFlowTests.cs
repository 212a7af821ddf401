/*
 * Tests the flow editor window in the test process on a copy of the sample data. Run hooks an
 * Application.Idle handler that answers each modal dialog, shows the form, gives the test the form
 * and its UnitFlow, and finally unhooks and closes. The title argument is both the rename text and
 * the file chosen in an open dialog. Unit order is checked by reading ItemIdent from the scene
 * file.
 */
using System;
using System.Reflection;
using System.Windows.Forms;
using FZ_CustomControl;
using Xunit;

namespace CSTests
{
	/// <summary>054 FZ-Flow (the flow editor FZ_PanDA starts): its window on a copy of the sample scene; its dialogs are answered as the user does.</summary>
	public class FZFlowTests
	{
		/// <summary>Opens the flow editor, runs user on it while every dialog it opens gets answered (Yes/OK; the rename dialog gets title, the file dialog to open title as the file, by its own OK), then closes it.</summary>
		private static void Run(Action<FZ_Flow.FZ_FlowForm, UnitFlow> user, string title = "")
		{
			ItemUIRun.UseSampleData();
			// The handler loops over a copy of OpenForms, because setting DialogResult closes a
			// modal dialog and changes the collection mid-loop.
			EventHandler answer = delegate(object sender, EventArgs e)
			{
				foreach (Form dialog in new System.Collections.ArrayList(Application.OpenForms))
				{
					// Non-modal forms, the editor itself among them, are skipped, and so is the
					// save progress form.
					if (!dialog.Modal || dialog is FZ_PanDA.SaveProgressForm)
						continue;
					if (dialog is FileExplorer)
					{
						// its own OK; a name it refuses cancels it
						if (((FileExplorer)dialog).ModeOpen)
							((FileExplorer)dialog).SelectedFile = title;
						ItemUIRun.Click(dialog, "btnOK");
						// A name the dialog refuses leaves DialogResult at None, so Cancel is
						// pressed to keep the modal loop from waiting forever.
						if (dialog.DialogResult == DialogResult.None)
							ItemUIRun.Click(dialog, "btnCancel");
						continue;
					}
					if (dialog is FZ_Flow.UnitRenameForm)
						((FZ_Flow.UnitRenameForm)dialog).Destination = title;
					dialog.DialogResult = dialog is FZ_Flow.DeleteConfirmForm || dialog is MessageDialog ? DialogResult.Yes : DialogResult.OK;
				}
			};
			// The handler is hooked before Show, so dialogs raised while the window opens are
			// answered too.
			Application.Idle += answer;
			using (FZ_Flow.FZ_FlowForm form = new FZ_Flow.FZ_FlowForm())
			{
				try
				{
					form.Show();
					Application.DoEvents();
					user(form, ItemUIRun.Find<UnitFlow>(form, "UnitFlow1"));
				}
				finally
				{
					// Application.Idle is static, so the handler is removed before Close to keep
					// it from answering dialogs in later tests.
					Application.Idle -= answer;
					form.Close();
				}
			}
		}

		/// <summary>
		/// The scene file is read, so this reflects what the editor saved, not what the list shows.
		/// </summary>
		private static string Ident(int unitNo)
		{
			return ItemUIRun.FileValue(unitNo, "ItemIdent");
		}

		private static void Select(UnitFlow flow, int unitNo)
		{
			flow.UnitSelect(unitNo);
		}

		[Fact]
		public void ShowsTheUnitsOfTheScene()
		{
			Run((form, flow) =>
			{
				Assert.Equal(FZ_FormBase.FZ_FormBase.GetUnitCount(), flow.UnitCount);
				Assert.Equal("If", flow.GetUnitFlowItem(3).Title);
			});
		}

		[Fact]
		public void InsertsAnItemAndAFolderWhichDeleteRemovesWithItsUnits()
		{
			Run((form, flow) =>
			{
				int count = flow.UnitCount;
				TreeView items = ItemUIRun.Find<TreeView>(form, "tvwItemList");
				items.SelectedNode = items.Nodes[0].Nodes[0];
				Select(flow, 2);
				ItemUIRun.Click(form, "btnInsert");
				Assert.Equal(items.SelectedNode.Text, Ident(2));
				// Inserting at 2 pushes the former unit 2 (CircularScanEdgePosition) down to 3.
				Assert.Equal("CircularScanEdgePosition", Ident(3));
				ItemUIRun.Click(form, "btnNewFolder");
				Assert.Equal("FolderStart", Ident(2));
				Assert.Equal("FolderEnd", Ident(3));
				// Adding one item and a two-unit folder gives count + 3.
				Assert.Equal(count + 3, flow.UnitCount);
				Select(flow, 2);
				// Deleting the selected FolderStart removes FolderStart and FolderEnd together,
				// leaving count + 1 and the inserted item back at 2.
				ItemUIRun.Click(form, "btnDelete");
				Assert.Equal(count + 1, flow.UnitCount);
				Assert.Equal(items.SelectedNode.Text, Ident(2));
				// The highest unit number from before the delete no longer exists in the file.
				Assert.Null(ItemUIRun.FileValue(count + 1, "ItemIdent"));
			});
		}

		[Fact]
		public void CopiesAUnitAndPastesItBeforeTheSelection()
		{
			Run((form, flow) =>
			{
				int count = flow.UnitCount;
				Select(flow, 3);
				ItemUIRun.Click(form, "btnCopy");
				Select(flow, 1);
				ItemUIRun.Click(form, "btnPaste");
				// Pasting with unit 1 selected puts If at 1, shifts ScanEdgeWidth to 2 and the
				// original If from 3 to 4.
				Assert.Equal("If", Ident(1));
				Assert.Equal("ScanEdgeWidth", Ident(2));
				Assert.Equal("If", Ident(4));
				Assert.Equal(count + 1, flow.UnitCount);
			});
		}

		[Fact]
		public void MovesAUnitAndAFolderWithItsUnits()
		{
			Run((form, flow) =>
			{
				Select(flow, 1);
				ItemUIRun.Click(form, "btnMoveDown");
				// Moving unit 1 down swaps it with unit 2, and the selection follows to 2.
				Assert.Equal("CircularScanEdgePosition", Ident(1));
				Assert.Equal("ScanEdgeWidth", Ident(2));
				Assert.Equal(2, flow.SelectUnitNo);
				// a folder holding unit 2, moved up above unit 0
				FZ_PanDAForm.FZ_PanDAForm.InsertUnit(3, "FolderEnd");
				FZ_PanDAForm.FZ_PanDAForm.InsertUnit(2, "FolderStart");
				flow.MakeUnitFlow();
				Select(flow, 2);
				ItemUIRun.Click(form, "btnMoveUp");
				Select(flow, 1);
				// The first move up puts the folder at 1..3; moving it up again puts it above
				// ScanEdgePosition.
				ItemUIRun.Click(form, "btnMoveUp");
				Assert.Equal("FolderStart", Ident(0));
				Assert.Equal("ScanEdgeWidth", Ident(1));
				Assert.Equal("FolderEnd", Ident(2));
				Assert.Equal("ScanEdgePosition", Ident(3));
			});
		}

		[Fact]
		public void SavesAUnitToAFileAndLoadsItAtTheSelection()
		{
			Run((form, flow) =>
			{
				int count = flow.UnitCount;
				Select(flow, 3);
				ItemUIRun.Click(form, "btnSaveUnit");
				// The unit is saved as S0_U3_If.unt in the work folder; Run passes the same name,
				// so the open dialog picks this file.
				Assert.True(System.IO.File.Exists(FZ_PanDA.FZ_SharedClass.GetFolderPath(FZ_PanDA.FZ_SharedClass.FOLDERNAME.WORK) + "S0_U3_If.unt"));
				Select(flow, 0);
				ItemUIRun.Click(form, "btnLoadUnit");
				Assert.Equal(count + 1, flow.UnitCount);
				// Loading with unit 0 selected puts If at 0 and moves ScanEdgePosition to 1.
				Assert.Equal("If", Ident(0));
				Assert.Equal("ScanEdgePosition", Ident(1));
			}, "S0_U3_If.unt");
		}

		[Fact]
		public void DragsAUnitBeforeAnother()
		{
			Run((form, flow) =>
			{
				// what the list raises when unit 4 is dropped on unit 1
				Delegate drop = (Delegate)typeof(UnitFlow).GetField("itemDragDrop", BindingFlags.Instance | BindingFlags.NonPublic).GetValue(flow);
				drop.DynamicInvoke(flow.GetUnitFlowItem(4), flow.GetUnitFlowItem(1));
				// Dropping unit 4 (Select) on unit 1 shifts ScanEdgeWidth to 2 and the If unit
				// from 3 to 4.
				Assert.Equal("Select", Ident(1));
				Assert.Equal("ScanEdgeWidth", Ident(2));
				Assert.Equal("If", Ident(4));
				Assert.Equal(1, flow.SelectUnitNo);
			});
		}

		[Fact]
		public void PropertyStartsTheUnitsSettingProgram()
		{
			Run((form, flow) =>
			{
				// the unit's UI program, started by the platform's setup of unit 3, ends
				string program = System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "If_UI.exe");
				string args = null;
				// The thread polls /proc/<pid>/cmdline every 100 ms, up to 300 times, for a
				// process whose command line contains the If_UI.exe path. NUL separators become
				// spaces, the text after the path is kept as args, and that process is killed.
				System.Threading.Thread ui = new System.Threading.Thread(() =>
				{
					for (int i = 0; i < 300 && args == null; i++, System.Threading.Thread.Sleep(100))
						foreach (System.Diagnostics.Process p in System.Diagnostics.Process.GetProcesses())
						{
							string cmdline = "/proc/" + p.Id + "/cmdline";
							string text = System.IO.File.Exists(cmdline) ? System.IO.File.ReadAllText(cmdline).Replace('\0', ' ').Trim() : "";
							if (text.Contains(program)) { args = text.Substring(text.IndexOf(program) + program.Length).Trim(); p.Kill(); break; }
						}
				});
				ui.Start();
				Select(flow, 3);
				ItemUIRun.Click(form, "btnProperty");
				// Join waits for the search to end; if no process was found, args stays null and
				// the assertion fails.
				ui.Join();
				Assert.Equal("3 0", args);
			});
		}

		[Fact]
		public void RenamesAUnit()
		{
			Run((form, flow) =>
			{
				Select(flow, 3);
				ItemUIRun.Click(form, "btnRename");
				Assert.Equal("Check A", ItemUIRun.FileValue(3, "UnitTitle"));
				// The rename shows up both in the scene file and on the selected list item.
				Assert.Equal("Check A", flow.SelectItem.Title);
			}, "Check A");
		}
	}
}
