/*
 * Tests FZ_CustomControl controls bound to unit data, in the test process. Each test copies the
 * sample data to a temp folder, points FZ_DATA_DIR at it and reloads the store. It then writes a
 * value through FZ_FormBase, binds a control through DataType, DataIdent and UnitNo, and reads the
 * stored value back. Controls are shown on a plain Form so their handles exist, and key presses
 * and validation are reached by reflection.
 */
using System;
using System.IO;
using System.Reflection;
using System.Windows.Forms;
using FZ_CustomControl;
using Xunit;
using Base = FZ_FormBase.FZ_FormBase;

namespace CSTests
{
	/// <summary>FZ_CustomControl (106): controls bound to a unit's data of the sample scene.</summary>
	public class FZCustomControlTests
	{
		// Unit 6 of the sample scene is a Loop unit, unit 5 a Select Case unit (its "value").
		private const int Unit = 6;
		private const int CaseUnit = 5;

		/// <summary>Each test runs on its own copy of the sample data (stubs/data), pointed at by FZ_DATA_DIR.</summary>
		private static void UseSampleData()
		{
			// Only the top-level files of stubs/data are copied; subfolders are not.
			string source = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "stubs", "data"));
			string folder = Path.Combine(Path.GetTempPath(), "fzdata-" + Guid.NewGuid().ToString("N"));
			Directory.CreateDirectory(folder);
			foreach (string file in Directory.GetFiles(source))
				File.Copy(file, Path.Combine(folder, Path.GetFileName(file)));
			// The variable is set before Reload, so the store rereads the new copy instead of the
			// previous test's folder.
			Environment.SetEnvironmentVariable(FZPlatform.DataStore.ENV_DATA_DIR, folder);
			FZPlatform.DataStore.Reload();
		}

		/// <summary>
		/// GetUnitData must return 0, so a failed read fails the test rather than yielding null;
		/// values come back as text, so 4.0 is read as "4".
		/// </summary>
		private static string Stored(string name, int unit = Unit)
		{
			string value = null;
			Assert.Equal(0, Base.GetUnitData(unit, name, ref value));
			return value;
		}

		/// <summary>Types text into the box's field and presses Enter, as the user does.</summary>
		private static void Type(Control box, string text)
		{
			Control field = box.Controls["textValue"];
			field.Text = text;
			// OnKeyDown is protected, so reflection calls it with Enter, and the control's own key
			// handling commits the text.
			typeof(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic | BindingFlags.Instance).Invoke(field, new object[] { new KeyEventArgs(Keys.Enter) });
		}

		/// <summary>A form showing the control, so that it is created as on a setting window.</summary>
		private static Form Show(Control control)
		{
			Form form = new Form();
			form.ShowInTaskbar = false;
			form.Controls.Add(control);
			// Showing the form creates the control's handle;
			// ChangeEventsWaitUntilTheControlIsCreated depends on this.
			form.Show();
			return form;
		}

		[Fact]
		public void BoundCalculationBoxShowsTheStoredExpressionAndStoresTheDialogsEdit()
		{
			UseSampleData();
			Base.SetUnitData(Unit, "expression_loopCount", "U0.X+1");
			CalculationBox box = new CalculationBox();
			box.StopChangeEvent = true;
			box.DataType = DATATYPE.STRING;
			box.DataIdent = "expression_loopCount";
			box.UnitNo = Unit;
			// The stored expression is already shown once DataIdent and UnitNo are set, before the
			// box is shown.
			Assert.Equal("U0.X+1", box.CalculateStr);

			int changed = 0;
			box.CalculateChanged += delegate { changed++; };
			using (Form form = Show(box))
			using (CalcDialog dlg = new CalcDialog())
			{
				// OwnerControl links the dialog to the box, so the dialog's OK updates both the
				// stored value and CalculateStr.
				dlg.OwnerControl = box;
				dlg.CalculateStr = "U0.X*2";
				dlg.Show();
				((Button)dlg.Controls["btnOK"]).PerformClick();
			}
			Assert.Equal("U0.X*2", Stored("expression_loopCount"));
			Assert.Equal("U0.X*2", box.CalculateStr);
			Assert.True(changed > 0);
		}

		[Fact]
		public void NumberTypedBoxRefusesTextThatIsNoNumberAndShowsTheStoredValueAgain()
		{
			UseSampleData();
			Base.SetUnitData(Unit, "expression_loopCount", 4.0);
			TextBoxEx box = new TextBoxEx();
			box.DataType = DATATYPE.REAL_TYPE;
			box.DataIdent = "expression_loopCount";
			box.UnitNo = Unit;
			// OnValidated is called directly, so no focus change is needed to trigger validation.
			var validated = typeof(Control).GetMethod("OnValidated", System.Reflection.BindingFlags.NonPublic | System.Reflection.BindingFlags.Instance);
			using (Form form = Show(box))
			{
				box.Text = "abc";
				validated.Invoke(box, new object[] { EventArgs.Empty });
				// "abc" is refused, so the stored value stays "4" and the box shows it again.
				Assert.Equal("4", Stored("expression_loopCount"));
				Assert.Equal("4", box.Text);
				box.Text = "2.5";
				validated.Invoke(box, new object[] { EventArgs.Empty });
				Assert.Equal("2.5", Stored("expression_loopCount"));
			}
		}

		[Fact]
		public void BoundValueSetControlShowsTheStoredValueAndStoresATypedOne()
		{
			UseSampleData();
			Base.SetUnitData(CaseUnit, "value", 5);
			ValueSetControl val = new ValueSetControl();
			val.StopChangeEvent = true;
			val.MaxValue = 10;
			val.MinValue = 0;
			val.DataType = DATATYPE.FZ_MONDATSUCTRL_TYPEDATA;
			val.DataIdent = "value";
			val.UnitNo = CaseUnit;
			Assert.Equal(5.0, val.Value);

			int changed = 0;
			val.ValueChanged += delegate { changed++; };
			using (Form form = Show(val))
			{
				Type(val, "7");
				// Typing 7 into the 0..10 range stores it and raises ValueChanged exactly once.
				Assert.Equal("7", Stored("value", CaseUnit));
				Assert.Equal(1, changed);

				// Out of range (and no number): refused, the stored value and the box stay.
				Type(val, "11");
				Type(val, "x");
				Assert.Equal("7", Stored("value", CaseUnit));
				Assert.Equal(7.0, val.Value);
				Assert.Equal("7", val.Controls["textValue"].Text);
				// Neither refused entry raises ValueChanged.
				Assert.Equal(1, changed);
			}
		}

		[Fact]
		public void ChangeEventsWaitUntilTheControlIsCreated()
		{
			UseSampleData();
			Base.SetUnitData(CaseUnit, "value", 1);
			NumericBox num = new NumericBox();
			num.StopChangeEvent = true;
			num.DataIdent = "value";
			num.UnitNo = CaseUnit;
			num.Value = 2;
			// The Value assignment made before the control is shown does not reach the store, and
			// after showing the control reads 1 back from it.
			Assert.Equal("1", Stored("value", CaseUnit));
			using (Form form = Show(num))
			{
				Assert.Equal(1.0, num.Value);
				num.Value = 3;
				Assert.Equal("3", Stored("value", CaseUnit));
			}
		}

		[Fact]
		public void BoxOfAParameterWithAVariableAssignedShowsCyanTheOthersWhite()
		{
			UseSampleData();
			// The assigned-variable key is the KEY_ASSIGNED_VARIABLE prefix followed by the
			// parameter name, so only the expression_loopCount box sees it.
			FZPlatform.DataStore.SetUnitValue(Unit, VariableManager.Unit.KEY_ASSIGNED_VARIABLE + "expression_loopCount", "LoopVar", -1);
			CalculationBox assigned = new CalculationBox();
			assigned.DataIdent = "expression_loopCount";
			assigned.UnitNo = Unit;
			CalculationBox plain = new CalculationBox();
			plain.DataIdent = "expression_other";
			plain.UnitNo = Unit;
			// Both colours are checked without showing any form.
			Assert.Equal(System.Drawing.Color.Cyan, assigned.Controls["textCalculate"].BackColor);
			Assert.Equal(System.Drawing.Color.White, plain.Controls["textCalculate"].BackColor);
		}

		[Fact]
		public void TextIdentTakesTheCaptionFromTheTableOpenedLast()
		{
			// This test copies no data; LoginTitle resolves against the FZ_CustomControl text
			// table opened just before.
			Base.OpenTextData("FZ_CustomControl");
			LabelEx label = new LabelEx();
			label.TextIdent = "LoginTitle";
			Assert.Equal("Login", label.Text);
		}
	}
}
