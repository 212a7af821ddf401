/*
 * Drives the circular scan edge width window of unit 51 with the window shown. It checks the line
 * count and pitch on the circumference and on the diameter, the differential edge level pair, and
 * the reverse button over a sorted line list.
 */
using System.Reflection;
using System.Windows.Forms;
using FZ_CustomControl;
using Xunit;
using static CSTests.ItemUIRun;

namespace CSTests
{
	/// <summary>035 CircularScanEdgeWidthUI: the scan lines and edge levels of unit 51 (CircularScanEdgeWidth_UI.exe 51).</summary>
	public class CircularScanEdgeWidthUITests
	{
		private const int Unit = 51;

		[Fact]
		public void LineCountOnTheCircumferenceSetsThePitchAndIsKeptAfterOkNotAfterCancel()
		{
			UseSampleData();
			RunShown("CircularScanEdgeWidth_UI", Unit, form =>
			{
				Assert.Equal(0, Find<ComboBox>(form, "cmbKind").SelectedIndex);
				Find<ValueSetControl>(form, "valScanLine").Value = 10;
				// The pitch follows the line count: 10 lines give 36, which is 360 / 10. Both
				// values are saved on OK.
				Assert.Equal(36, Find<ValueSetControl>(form, "valScanWidth").Value);
				// Fewer than 3 lines is refused on the circumference.
				Find<ValueSetControl>(form, "valScanLine").Value = 2;
				Assert.Equal(10, Find<ValueSetControl>(form, "valScanLine").Value);
				Click(form, "btnOK");
			});
			Assert.Equal("10", FileValue(Unit, "scan_num"));
			Assert.Equal("36", FileValue(Unit, "notch_angle"));
			RunShown("CircularScanEdgeWidth_UI", Unit, form =>
			{
				Find<ValueSetControl>(form, "valScanLine").Value = 20;
				Click(form, "btnCancel");
			});
			// Cancel leaves the count of 10 from the first run, not the 20 set here.
			Assert.Equal("10", FileValue(Unit, "scan_num"));
		}

		[Fact]
		public void DiameterTakesAnEvenLineCount()
		{
			UseSampleData();
			RunShown("CircularScanEdgeWidth_UI", Unit, form =>
			{
				Find<ComboBox>(form, "cmbKind").SelectedIndex = 1;
				Assert.True(Find<RadioButton>(form, "rdoOutToIn").Enabled);
				Find<ValueSetControl>(form, "valScanLine").Value = 9;
				// On the diameter, the odd count 9 is turned into 10. The pitch saved with it is
				// 36.
				Assert.Equal(10, Find<ValueSetControl>(form, "valScanLine").Value);
				Click(form, "btnOK");
			});
			Assert.Equal("1", FileValue(Unit, "kind"));
			Assert.Equal("10", FileValue(Unit, "scan_num"));
			Assert.Equal("36", FileValue(Unit, "notch_angle"));
		}

		[Fact]
		public void DifferentialEdgeLevelKeepsTheUpperAboveTheLower()
		{
			UseSampleData();
			RunShown("CircularScanEdgeWidth_UI", Unit, form =>
			{
				Find<RadioButton>(form, "rdoDiff").Checked = true;
				Find<TabControl>(form, "tcNormal").SelectedIndex = 2;
				LimitSlider level = Find<LimitSlider>(form, "limEdgeLevel");
				level.LowValue = 60;
				level.UppValue = 40;
				// An upper level set below the lower is pushed to one above it, so 40 under a
				// lower of 60 becomes 61.
				Assert.Equal(61, level.UppValue);
				Click(form, "btnOK");
			});
			Assert.Equal("1", FileValue(Unit, "measureType"));
			Assert.Equal("60", FileValue(Unit, "edgeLevel"));
			Assert.Equal("61", FileValue(Unit, "edgeLevelUpper"));
		}

		[Fact]
		public void ReverseTurnsTheLinesOfItsRangeAfterTheListIsSorted()
		{
			UseSampleData();
			RunShown("CircularScanEdgeWidth_UI", Unit, form =>
			{
				Find<TabControl>(form, "tcNormal").SelectedIndex = 2;
				ListView list = Find<ListView>(form, "listIndex");
				// The "No" header clicked twice sorts the lines from the last to the first.
				Control header = (Control)typeof(ListView).GetField("header_control", BindingFlags.Instance | BindingFlags.NonPublic).GetValue(list);
				for (int click = 0; click < 2; click++)
					foreach (int message in new int[] { 0x201, 0x202 })
						MouseMessage(header, message, new System.Drawing.Point(10, 5));
				Assert.Equal("7", list.Items[0].Text);
				LimitBox range = Find<LimitBox>(form, "limReverse");
				Type(range.Controls["boxLow"], "7");
				Type(range.Controls["boxUpp"], "7");
				Click(form, "btnReverse");
				foreach (ListViewItem line in list.Items)
					Assert.Equal(line.Text == "7" ? "OFF" : "ON", line.SubItems[1].Text);
			});
		}
	}
}
