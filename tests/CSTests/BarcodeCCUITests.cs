/*
 * Drives the barcode reader's setting window of unit 56 through ItemUIRun. ItemUIRun opens the
 * window and hands it to a callback that finds controls by name and sets them. Afterwards,
 * FileValue reads back what was written to the unit's file. The tests cover saving on OK versus
 * Cancel, loading stored values into the combo boxes, the Detect button's readout, per-row
 * classification strings, and options that switch one another on or off.
 */
using System.Windows.Forms;
using FZ_CustomControl;
using Xunit;
using Base = FZ_FormBase.FZ_FormBase;

namespace CSTests
{
	/// <summary>075 BarcodeCC_UI (BarcodeCC_UI.exe 56): the barcode reader's setting window.</summary>
	public class BarcodeCCUITests
	{
		private const int Unit = 56;

		[Fact]
		public void CodeTypeAndTimeoutAreKeptAfterOkAndNotAfterCancel()
		{
			ItemUIRun.UseSampleData();
			ItemUIRun.Run("BarcodeCC_UI", Unit, form =>
			{
				ItemUIRun.Find<TabControl>(form, "tcNormal").SelectedIndex = 1;
				ItemUIRun.Find<ComboBoxEx>(form, "cmbCodeType").SelectedIndex = 5;
				ItemUIRun.Type(ItemUIRun.Find<ValueSetControl>(form, "valTimeOut"), "250");
				ItemUIRun.Click(form, "btnOK");
			});
			Assert.Equal("5", ItemUIRun.FileValue(Unit, "codeType"));
			Assert.Equal("250", ItemUIRun.FileValue(Unit, "timeout"));
			ItemUIRun.Run("BarcodeCC_UI", Unit, form =>
			{
				ItemUIRun.Find<TabControl>(form, "tcNormal").SelectedIndex = 1;
				ItemUIRun.Find<ComboBoxEx>(form, "cmbCodeType").SelectedIndex = 2;
				// 99999 is outside the timeout's range, so the typed text is refused. The value
				// stays at the 250 saved by the first run.
				ItemUIRun.Type(ItemUIRun.Find<ValueSetControl>(form, "valTimeOut"), "99999");
				Assert.Equal(250, ItemUIRun.Find<ValueSetControl>(form, "valTimeOut").Value);
				ItemUIRun.Click(form, "btnCancel");
			});
			// Cancel leaves the file as the first run's OK left it: code type 5, not the 2 chosen
			// here.
			Assert.Equal("5", ItemUIRun.FileValue(Unit, "codeType"));
		}

		[Fact]
		public void OkWithoutAChangeKeepsTheStoredCodeTypeAndDisplayColour()
		{
			ItemUIRun.UseSampleData();
			// The stored values are written and saved before the window opens. The combo boxes
			// must show them on load, and OK must write them back unchanged.
			FZPlatform.DataStore.SetUnitValue(Unit, "codeType", "4");
			FZPlatform.DataStore.SetUnitValue(Unit, "dispColor", "1");
			FZPlatform.DataStore.Save();
			ItemUIRun.Run("BarcodeCC_UI", Unit, form =>
			{
				Assert.Equal(4, ItemUIRun.Find<ComboBoxEx>(form, "cmbCodeType").SelectedIndex);
				Assert.Equal(1, ItemUIRun.Find<ComboBoxEx>(form, "cmbDispColor").SelectedIndex);
				ItemUIRun.Click(form, "btnOK");
			});
			Assert.Equal(new[] { "4", "1" }, new[] { ItemUIRun.FileValue(Unit, "codeType"), ItemUIRun.FileValue(Unit, "dispColor") });
		}

		[Fact]
		public void DetectShowsTheReadCodeAndAnErrorOfTheMeasurement()
		{
			ItemUIRun.UseSampleData();
			ItemUIRun.Run("BarcodeCC_UI", Unit, form =>
			{
				// What the reader finds in the image.
				Base.SetUnitData(Unit, "getErrorCode", 3.0);
				Base.SetUnitData(Unit, "decodeCharNum", 4.0);
				Base.SetUnitData(Unit, "decodeCharStr", "AB12");
				Base.SetUnitData(Unit, "codeType", 6.0);
				ItemUIRun.Find<TabControl>(form, "tcNormal").SelectedIndex = 1;
				// Detect reads these unit data back. Error code 3 becomes the message below, the
				// count 4 and the string fill their labels, and code type 6 selects combo box
				// entry 6.
				ItemUIRun.Click(form, "btnDetectType");
				Assert.Equal("No code was detected in the region.", ItemUIRun.Find<LabelEx>(form, "lblErrorMessage").Text);
				Assert.Equal("4", ItemUIRun.Find<LabelEx>(form, "lblDecodeCharNum").Text);
				Assert.Equal("AB12", ItemUIRun.Find<LabelEx>(form, "lbCompStrOut").Text);
				Assert.Equal(6, ItemUIRun.Find<ComboBoxEx>(form, "cmbCodeType").SelectedIndex);
			});
		}

		[Fact]
		public void ClassificationStringOfTheSelectedRowIsStored()
		{
			ItemUIRun.UseSampleData();
			ItemUIRun.Run("BarcodeCC_UI", Unit, form =>
			{
				ItemUIRun.Find<TabControl>(form, "tcNormal").SelectedIndex = 2;
				ListView list = ItemUIRun.Find<ListView>(form, "listIndex");
				Assert.Equal(8, list.Items.Count);
				// Row 0 starts out selected. Moving the selection to row 2 makes the soft keyboard
				// edit that row, which is saved as compString2.
				list.Items[0].Selected = false;
				list.Items[2].Selected = true;
				ItemUIRun.Type(ItemUIRun.Find<SoftKeyboard>(form, "sftKeyResultCompString"), "LOT-7");
				Assert.Equal("LOT-7", list.Items[2].SubItems[1].Text);
				ItemUIRun.Click(form, "btnOK");
			});
			Assert.Equal("LOT-7", ItemUIRun.FileValue(Unit, "compString2"));
		}

		[Fact]
		public void OutputAndGradeSwitchesEnableAndClearTheirOptions()
		{
			ItemUIRun.UseSampleData();
			ItemUIRun.Run("BarcodeCC_UI", Unit, form =>
			{
				ItemUIRun.Find<TabControl>(form, "tcNormal").SelectedIndex = 3;
				Assert.False(ItemUIRun.Find<CheckBoxEx>(form, "chkErrorOut").Enabled);
				// Turning the output flag on enables the error output check box. The flag is saved
				// as outputFlag 1.
				ItemUIRun.Click(form, "chkOutputFlag");
				Assert.True(ItemUIRun.Find<CheckBoxEx>(form, "chkErrorOut").Enabled);
				ItemUIRun.Find<TabControl>(form, "tcNormal").SelectedIndex = 2;
				ItemUIRun.Click(form, "cbIntegratedQuality");
				ItemUIRun.Click(form, "cbDefectGrade");
				Assert.True(ItemUIRun.Find<CheckBoxEx>(form, "cbDefectGrade").Checked);
				// Turning integrated quality off again clears the defect grade box and disables
				// the display settings group. As a result, defectGradeDispSet is saved as 0.
				ItemUIRun.Click(form, "cbIntegratedQuality");
				Assert.False(ItemUIRun.Find<CheckBoxEx>(form, "cbDefectGrade").Checked);
				Assert.False(ItemUIRun.Find<GroupPanel>(form, "gpDispSetting").Enabled);
				ItemUIRun.Click(form, "btnOK");
			});
			Assert.Equal("1", ItemUIRun.FileValue(Unit, "outputFlag"));
			Assert.Equal("0", ItemUIRun.FileValue(Unit, "defectGradeDispSet"));
		}
	}
}
