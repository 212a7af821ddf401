/*
 * Drives the coating track's setting window in the test process through ItemUIRun, on a fresh copy
 * of the sample data. Each test acts on the window's controls inside the callback and then reads
 * the saved values back from the scene file.
 */
using System.Windows.Forms;
using FZ_CustomControl;
using Xunit;

namespace CSTests
{
	/// <summary>091 EmbrocationTrack_UI (EmbrocationTrack_UI.exe 58): the coating track's setting window.</summary>
	public class EmbrocationTrackUITests
	{
		private const int Unit = 58;

		[Fact]
		public void ColorAreaAndInspectionKindAreKeptAfterOkAndNotAfterCancel()
		{
			ItemUIRun.UseSampleData();
			ItemUIRun.Run("EmbrocationTrack_UI", Unit, form =>
			{
				ItemUIRun.Click(form, "rdArea3");
				// The inspection-kind check below shows that lmtLenLong is enabled only once
				// cmbInspectionKind moves to index 1.
				ItemUIRun.Find<TabControl>(form, "tcNormal").SelectedIndex = 1;
				Assert.False(ItemUIRun.Find<LimitBox>(form, "lmtLenLong").Enabled);
				ItemUIRun.Find<ComboBoxEx>(form, "cmbInspectionKind").SelectedIndex = 1;
				Assert.True(ItemUIRun.Find<LimitBox>(form, "lmtLenLong").Enabled);
				ItemUIRun.Click(form, "btnOK");
			});
			// FileValue reads the scene file, so these values are there only because OK wrote
			// them.
			Assert.Equal("3", ItemUIRun.FileValue(Unit, "colorSetArea"));
			Assert.Equal("1", ItemUIRun.FileValue(Unit, "inspectionKind"));
			// The second run uses the same data copy, so it starts from the saved area 3.
			ItemUIRun.Run("EmbrocationTrack_UI", Unit, form =>
			{
				ItemUIRun.Click(form, "rdArea5");
				ItemUIRun.Click(form, "btnCancel");
			});
			// Picking rdArea5 and then pressing Cancel leaves the stored area at 3.
			Assert.Equal("3", ItemUIRun.FileValue(Unit, "colorSetArea"));
		}

		[Fact]
		public void RegionTabGivesTheFigureTheImageAndLabelingSwitchesItsLimits()
		{
			ItemUIRun.UseSampleData();
			ItemUIRun.Run("EmbrocationTrack_UI", Unit, form =>
			{
				TabControl tabs = ItemUIRun.Find<TabControl>(form, "tcNormal");
				tabs.SelectedIndex = 2;
				// The figure control must hold the very same image window instance as imgMain once
				// the region tab is shown.
				Assert.Same(ItemUIRun.Find<SetupImageWindow>(form, "imgMain"), ItemUIRun.Find<FigureSetControl>(form, "figsetEmbrocationTrack").ImageWindow);
				tabs.SelectedIndex = 3;
				Assert.False(ItemUIRun.Find<LimitBox>(form, "LimitBox1").Enabled);
				ItemUIRun.Click(form, "CheckBoxEx1");
				Assert.True(ItemUIRun.Find<LimitBox>(form, "LimitBox1").Enabled);
				ItemUIRun.Click(form, "btnOK");
			});
			Assert.Equal("1", ItemUIRun.FileValue(Unit, "labelingOnOff"));
		}
	}
}
