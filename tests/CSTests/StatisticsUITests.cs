/*
 * Runs the statistics setting window for unit 49 through RunShown, with ItemUIRun's members
 * imported statically. The tests check the graph range controls, the auto-range message and the
 * values saved to the scene file.
 */
using System.Windows.Forms;
using FZ_CustomControl;
using Xunit;
using static CSTests.ItemUIRun;

namespace CSTests
{
	/// <summary>030 StatisticsUI: the graph and judgement ranges and the expressions of unit 49 (Statistics_UI.exe 49).</summary>
	public class StatisticsUITests
	{
		private const int Unit = 49;

		[Fact]
		public void GraphRangeMovesByTheStepKeepsTheLowerBelowTheUpperAndIsKeptAfterOkNotAfterCancel()
		{
			UseSampleData();
			RunShown("Statistics_UI", Unit, form =>
			{
				LimitBox range = Find<LimitBox>(form, "limGraphArea");
				Find<NumericBox>(form, "numButton").Value = 5;
				// With the step set to 5, one MoveUp leaves the range at 5..105.
				Click(form, "btnMoveUp");
				Assert.Equal(5, range.LowValue);
				Assert.Equal(105, range.UppValue);
				Assert.Equal(50, Find<TrackBar>(form, "trkAreaMin").Value);
				// A lower limit at or above the upper one is put just under it.
				range.LowValue = 200;
				// 200 is not below the upper limit of 105, so the lower limit becomes 105 - 0.0001
				// = 104.9999.
				Assert.Equal(104.9999, range.LowValue);
				Click(form, "btnOK");
			});
			Assert.Equal("104.9999", FileValue(Unit, "dispMin"));
			Assert.Equal("105", FileValue(Unit, "dispMax"));
			// A second run moves the range and then cancels, so the file keeps dispMax 105.
			RunShown("Statistics_UI", Unit, form =>
			{
				Click(form, "btnMoveUp");
				Click(form, "btnCancel");
			});
			Assert.Equal("105", FileValue(Unit, "dispMax"));
		}

		[Fact]
		public void AutoRangeNeedsTwoData()
		{
			UseSampleData();
			RunShown("Statistics_UI", Unit, form =>
			{
				// On the sample data, auto range does not change the range and only shows the
				// message label.
				Click(form, "btnGlaphAuto");
				Assert.True(Find<LabelEx>(form, "lblmsg").Visible);
			});
		}

		[Fact]
		public void CommentViewOfTheChosenExpressionIsKept()
		{
			UseSampleData();
			RunShown("Statistics_UI", Unit, form =>
			{
				ListView list = Find<ListView>(form, "listCalcucate");
				// The third expression is selected first, so the comment flag is saved under index
				// 2 as commentView2.
				list.Items[2].Selected = true;
				Find<CheckBox>(form, "chkViewCmt").CheckState = CheckState.Checked;
				Click(form, "btnOK");
			});
			Assert.Equal("1", FileValue(Unit, "commentView2"));
		}
	}
}
