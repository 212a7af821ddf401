/*
 * Drives the circle search window of unit 52. It checks the judgement tab's warnings when no
 * figure is set, overlap of controls on the measurement tab, the radius range and circle type, the
 * reference unit choice, and a model figure drawn by a mouse drag on the image.
 */
using System.Drawing;
using System.Windows.Forms;
using FZ_CustomControl;
using Xunit;

namespace CSTests
{
	/// <summary>046 EcCircleSearch_UI (EcCircleSearch_UI.exe 52): the circle search's setting window.</summary>
	public class EcCircleSearchUITests
	{
		private const int Unit = 52;

		[Fact]
		public void JudgementTabWithoutAFigureShowsTheWarningsInstead()
		{
			ItemUIRun.UseSampleData();
			ItemUIRun.Run("EcCircleSearch_UI", Unit, form =>
			{
				ItemUIRun.Find<TabControl>(form, "tcNormal").SelectedIndex = 4;
				Assert.True(ItemUIRun.Find<LabelEx>(form, "lblWarning").Visible);
				Assert.False(ItemUIRun.Find<GroupPanel>(form, "grpJudgeCondition").Visible);
				// Selecting tab 4 also sets the image window's subNo to 4.
				Assert.Equal(4, ItemUIRun.Find<SetupImageWindow>(form, "imgMain").subNo);
			});
		}

		[Fact]
		public void MeasurementTabCoversNoControlWithAnother()
		{
			ItemUIRun.UseSampleData();
			ItemUIRun.Run("EcCircleSearch_UI", Unit, form =>
			{
				TabControl tabs = ItemUIRun.Find<TabControl>(form, "tcNormal");
				tabs.SelectedIndex = 4;
				// The two measurement-condition groups take turns (single or multi search).
				foreach (Control one in tabs.SelectedTab.Controls)
					foreach (Control other in tabs.SelectedTab.Controls)
						if (one != other && !(one.Name.StartsWith("grpMeasureCondition") && other.Name.StartsWith("grpMeasureCondition")))
							Assert.False(one.Bounds.IntersectsWith(other.Bounds), one.Name + " covers " + other.Name);
			});
		}

		[Fact]
		public void RadiusOutOfRangeIsRefusedAndTheSettingIsKeptAfterOkOnly()
		{
			ItemUIRun.UseSampleData();
			ItemUIRun.Run("EcCircleSearch_UI", Unit, form =>
			{
				ItemUIRun.Find<TabControl>(form, "tcNormal").SelectedIndex = 4;
				ValueSetControl radius = ItemUIRun.Find<ValueSetControl>(form, "ValRadius1");
				// 10000 is beyond the radius range, so the value stays 50. The 120 typed next is
				// accepted and copied to ValRadius2.
				ItemUIRun.Type(radius, "10000");
				Assert.Equal(50, radius.Value);
				ItemUIRun.Type(radius, "120");
				Assert.Equal(120, ItemUIRun.Find<ValueSetControl>(form, "ValRadius2").Value);
				ItemUIRun.Click(form, "rdoCircleType2");
				ItemUIRun.Click(form, "btnOK");
			});
			Assert.Equal("120", ItemUIRun.FileValue(Unit, "setRadius"));
			Assert.Equal("2", ItemUIRun.FileValue(Unit, "circleType"));
			ItemUIRun.Run("EcCircleSearch_UI", Unit, form =>
			{
				ItemUIRun.Find<TabControl>(form, "tcNormal").SelectedIndex = 4;
				ItemUIRun.Click(form, "rdoCircleType1");
				ItemUIRun.Click(form, "btnCancel");
			});
			// The Cancel run's choice of type 1 is not written, so the file still holds type 2.
			Assert.Equal("2", ItemUIRun.FileValue(Unit, "circleType"));
		}

		[Fact]
		public void ReferenceUnitTypeEnablesTheUnitChoice()
		{
			ItemUIRun.UseSampleData();
			ItemUIRun.Run("EcCircleSearch_UI", Unit, form =>
			{
				ItemUIRun.Find<TabControl>(form, "tcNormal").SelectedIndex = 2;
				// Choosing the reference unit type enables the unit group and disables the
				// reference position setting. It is saved as refType 1.
				Assert.False(ItemUIRun.Find<GroupPanel>(form, "grpRefUnit").Enabled);
				ItemUIRun.Click(form, "rdoRefUnitType");
				Assert.True(ItemUIRun.Find<GroupPanel>(form, "grpRefUnit").Enabled);
				Assert.False(ItemUIRun.Find<StandardSet>(form, "stdsetRefPos").Enabled);
				ItemUIRun.Click(form, "btnOK");
			});
			Assert.Equal("1", ItemUIRun.FileValue(Unit, "refType"));
		}

		[Fact]
		public void ModelFigureDrawnAfterTheAreaTabIsTheModelsInItsPlace()
		{
			ItemUIRun.UseSampleData();
			ItemUIRun.Run("EcCircleSearch_UI", Unit, form =>
			{
				TabControl tabs = ItemUIRun.Find<TabControl>(form, "tcNormal");
				FigureSetControl figure = ItemUIRun.Find<FigureSetControl>(form, "figsetSetting");
				// Switching to the area tab and back must leave the figure control where it was.
				Point place = figure.Location;
				tabs.SelectedIndex = 1;
				tabs.SelectedIndex = 0;
				Assert.Equal(place, figure.Location);
				// Edit, a drag on the image from (20, 30) to (120, 90), End.
				ItemUIRun.Click(figure, "btnEdit");
				SetupImageWindow image = ItemUIRun.Find<SetupImageWindow>(form, "imgMain");
				// 0x201, 0x200 and 0x202 are the Win32 left-button-down, mouse-move and
				// left-button-up messages. The button goes down at (20, 30), then the move and the
				// release happen at (120, 90).
				foreach (int message in new int[] { 0x201, 0x200, 0x202 })
					ItemUIRun.MouseMessage(image, message, message == 0x201 ? new Point(20, 30) : new Point(120, 90));
				ItemUIRun.Click(figure, "btnEdit");
				// Pressing Edit a second time ends editing with one figure. That figure is saved
				// as Figure0, with no Figure1.
				Assert.Equal(1, figure.FigCount);
				ItemUIRun.Click(form, "btnOK");
			});
			Assert.NotNull(ItemUIRun.FileValue(Unit, "Figure0"));
			Assert.Null(ItemUIRun.FileValue(Unit, "Figure1"));
		}
	}
}
