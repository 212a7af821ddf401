/*
 * Drives the Defect unit's window of unit 47. It checks the defect size pair whose two choices
 * move to stay ordered, a trial measurement's readout, and a static mask taken from another unit's
 * image.
 */
using System.Windows.Forms;
using FZ_CustomControl;
using Xunit;
using static CSTests.ItemUIRun;

namespace CSTests
{
	/// <summary>004 DefectUI: the Defect unit's parameters and mask (Defect_UI.exe 47).</summary>
	public class DefectUITests
	{
		private const int Unit = 47;

		[Fact]
		public void DefectSizeKeepsTheLowerUnderTheUpperAndIsKeptAfterOkNotAfterCancel()
		{
			UseSampleData();
			RunShown("Defect_UI", Unit, form =>
			{
				ComboBox upper = Find<ComboBox>(form, "cmbUpper");
				ComboBox lower = Find<ComboBox>(form, "cmbLower");
				Assert.Equal(3, upper.SelectedIndex);
				// The pair stays ordered. A lower of 5 above the upper of 3 lifts the upper to 5,
				// and an upper of 2 below that brings the lower down to 2.
				lower.SelectedIndex = 5;
				Assert.Equal(5, upper.SelectedIndex);
				upper.SelectedIndex = 2;
				Assert.Equal(2, lower.SelectedIndex);
				Find<ComboBox>(form, "cmbColor").SelectedIndex = 2;
				Click(form, "btnOK");
			});
			Assert.Equal("2", FileValue(Unit, "defectSizeUpper"));
			Assert.Equal("2", FileValue(Unit, "defectSizeLower"));
			Assert.Equal("2", FileValue(Unit, "defectColor"));
			RunShown("Defect_UI", Unit, form =>
			{
				Find<ComboBox>(form, "cmbUpper").SelectedIndex = 6;
				Click(form, "btnCancel");
			});
			// Cancel leaves the saved upper of 2, not the 6 chosen here.
			Assert.Equal("2", FileValue(Unit, "defectSizeUpper"));
		}

		[Fact]
		public void TrialMeasurementShowsTheDefectAndArea()
		{
			UseSampleData();
			// The stored results are shown with four decimals after the measure button: 1.5 as
			// 1.5000 and 20 as 20.0000.
			FZ_FormBase.FZ_FormBase.SetUnitData(Unit, "defect", 1.5);
			FZ_FormBase.FZ_FormBase.SetUnitData(Unit, "area", 20);
			FZPlatform.DataStore.Save();
			RunShown("Defect_UI", Unit, form =>
			{
				Click(form, "btnMeassure");
				Assert.Equal("1.5000", Find<LabelEx>(form, "lblDefect").Text);
				Assert.Equal("20.0000", Find<LabelEx>(form, "lblUpperAreaValue").Text);
			});
		}

		[Fact]
		public void MaskOfAnotherUnitsImageIsBoundToItsImages()
		{
			UseSampleData();
			RunShown("Defect_UI", Unit, form =>
			{
				Find<TabControl>(form, "tcNormal").SelectedIndex = 1;
				Find<CheckBox>(form, "chkMaskSet").CheckState = CheckState.Checked;
				Find<RadioButton>(form, "rdImgMask").Checked = true;
				Assert.True(Find<GroupPanel>(form, "grpStaticImgMask").Visible);
				Find<UnitComboBox>(form, "ucbStaticMaskUnit").ItemNo = 60;
				// Unit 60 holds four images, so 3 is the highest image number.
				Assert.Equal(3, Find<ValueSetControl>(form, "vscStaticImageNum").MaxValue);
				Find<ValueSetControl>(form, "vscStaticImageNum").Value = 2;
				Click(form, "btnOK");
			});
			Assert.Equal("1", FileValue(Unit, "isMask"));
			// The image mask radio saves staticMaskType 1, and the chosen unit and image are saved
			// with it.
			Assert.Equal("1", FileValue(Unit, "staticMaskType"));
			Assert.Equal("60", FileValue(Unit, "staticUnitNo"));
			Assert.Equal("2", FileValue(Unit, "staticImageNo"));
		}
	}
}
