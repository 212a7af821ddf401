/*
 * Drives the HDR camera image window of unit 55. It checks the camera and lens values kept on OK,
 * white balance values that follow the camera's timer and are dropped on Cancel, and a stored
 * camera number beyond the listed cameras.
 */
using System.Windows.Forms;
using FZ_CustomControl;
using Xunit;

namespace CSTests
{
	/// <summary>074 CameraImageHDR_UI (CameraImageHDR_UI.exe 55): the HDR camera image's setting window.</summary>
	public class CameraImageHDRUITests
	{
		private const int Unit = 55;

		[Fact]
		public void CameraAndLensAreKeptAfterOkAndTheWindowMarksTheSetupOpen()
		{
			ItemUIRun.UseSampleData();
			ItemUIRun.Run("CameraImageHDR_UI", Unit, form =>
			{
				// While the window is open, setupDisp reads 1. After OK, the file holds 0 again.
				Assert.Equal("1", FZPlatform.DataStore.GetUnitValue(Unit, "setupDisp"));
				ComboBoxEx camera = ItemUIRun.Find<ComboBoxEx>(form, "cmbCameraNo");
				Assert.Equal(4, camera.Items.Count);
				camera.SelectedIndex = 2;
				ItemUIRun.Find<TabControl>(form, "tcNormal2").SelectedIndex = 3;
				SliderSet zoom = ItemUIRun.Find<SliderSet>(form, "sldZoom");
				// The zoom slider refuses 2000 and then reads 0. The later 300 is accepted and
				// saved.
				ItemUIRun.Type(zoom, "2000");
				Assert.Equal(0, zoom.Value);
				ItemUIRun.Type(zoom, "300");
				ItemUIRun.Click(form, "btnOK");
			});
			Assert.Equal("2", ItemUIRun.FileValue(Unit, "cameraNo"));
			Assert.Equal("300", ItemUIRun.FileValue(Unit, "zoom"));
			Assert.Equal("0", ItemUIRun.FileValue(Unit, "setupDisp"));
		}

		[Fact]
		public void WhiteBalanceTabShowsTheCamerasValuesAndLimitsKeepsTheValueSetAndCancelKeepsNone()
		{
			ItemUIRun.UseSampleData();
			ItemUIRun.Run("CameraImageHDR_UI", Unit, form =>
			{
				ItemUIRun.Find<TabControl>(form, "tcNormal2").SelectedIndex = 4;
				SliderSet red = ItemUIRun.Find<SliderSet>(form, "sldRed");
				Assert.Equal(7.999, red.MaxValue);
				Assert.Equal(1.0, red.Value);
				ItemUIRun.Type(red, "2.5");
				// The tab's timer shows what the camera reports twice a second: the value set.
				for (System.Diagnostics.Stopwatch wait = System.Diagnostics.Stopwatch.StartNew(); wait.ElapsedMilliseconds < 700; System.Threading.Thread.Sleep(20))
					Application.DoEvents();
				// The loop above pumps the message queue for 700 ms. That is longer than the
				// timer's half-second tick, so the refresh has run before this check.
				Assert.Equal(2.5, red.Value);
				Assert.Equal("2.5", FZPlatform.DataStore.GetUnitValue(Unit, "whiteBalanceR"));
				ItemUIRun.Click(form, "btnCancel");
			});
			// Cancel puts the file back to the 1 read at open, even though the store held 2.5
			// while the window was open.
			Assert.Equal("1", ItemUIRun.FileValue(Unit, "whiteBalanceR"));
		}

		[Fact]
		public void CameraNumberBeyondTheCamerasGetsItsOwnEntry()
		{
			ItemUIRun.UseSampleData();
			FZ_FormBase.FZ_FormBase.SetUnitData(Unit, "cameraNo", 6.0);
			FZPlatform.DataStore.Save();
			ItemUIRun.Run("CameraImageHDR_UI", Unit, form =>
			{
				ComboBoxEx camera = ItemUIRun.Find<ComboBoxEx>(form, "cmbCameraNo");
				// The four listed cameras plus an entry for the stored camera 6 make five items,
				// and entry 6 is selected.
				Assert.Equal(5, camera.Items.Count);
				Assert.Equal(6, camera.SelectedValue);
				ItemUIRun.Click(form, "btnOK");
			});
			Assert.Equal("6", ItemUIRun.FileValue(Unit, "cameraNo"));
		}
	}
}
