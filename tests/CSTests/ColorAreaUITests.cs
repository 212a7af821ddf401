/*
 * Drives the ColorArea unit's mask settings of unit 46. It checks that a static image mask is kept
 * on OK and not on Cancel, and that the image number is bound to the reference unit's image count.
 * It also covers a freehand paint press on the image and the binary extraction choice.
 */
using System.Windows.Forms;
using FZ_CustomControl;
using Xunit;
using static CSTests.ItemUIRun;

namespace CSTests
{
	/// <summary>002 ColorAreaUI: the mask settings of the ColorArea unit (ColorArea_UI.exe 46).</summary>
	public class ColorAreaUITests
	{
		private const int Unit = 46;

		[Fact]
		public void StaticMaskOfAnAreaIsKeptAfterOkAndNotAfterCancel()
		{
			UseSampleData();
			RunShown("ColorArea_UI", Unit, form =>
			{
				// Each choice maps to a saved value. The mask on gives isMask 1, the image mask
				// gives maskType 0, the any-mask radio gives staticMaskType 0, and reversal gives
				// InvertMask 1.
				Find<CheckBox>(form, "chkMaskSet").CheckState = CheckState.Checked;
				Find<RadioButton>(form, "rdImgMask").Checked = true;
				Find<RadioButton>(form, "rdAnyMask").Checked = true;
				Find<CheckBox>(form, "chkMaskReverse").CheckState = CheckState.Checked;
				Assert.True(Find<GroupPanel>(form, "grpMaskSetting").Enabled);
				Click(form, "btnOK");
			});
			Assert.Equal("1", FileValue(Unit, "isMask"));
			Assert.Equal("0", FileValue(Unit, "maskType"));
			Assert.Equal("0", FileValue(Unit, "staticMaskType"));
			Assert.Equal("1", FileValue(Unit, "InvertMask"));
			RunShown("ColorArea_UI", Unit, form =>
			{
				// The second run reopens with the saved choices, so the mask group is enabled from
				// the start. Unchecking it is then dropped by Cancel.
				Assert.True(Find<RadioButton>(form, "rdAnyMask").Checked);
				Assert.True(Find<GroupPanel>(form, "grpMaskSetting").Enabled);
				Find<CheckBox>(form, "chkMaskSet").CheckState = CheckState.Unchecked;
				Click(form, "btnCancel");
			});
			Assert.Equal("1", FileValue(Unit, "isMask"));
		}

		[Fact]
		public void ImageNumberOfTheReferenceUnitIsBoundToItsImages()
		{
			UseSampleData();
			RunShown("ColorArea_UI", Unit, form =>
			{
				Find<CheckBox>(form, "chkMaskSet").CheckState = CheckState.Checked;
				Find<RadioButton>(form, "rdImgMask").Checked = true;
				ValueSetControl number = Find<ValueSetControl>(form, "vscStaticImageNum");
				// Unit 60 holds 4 images: 0..3 may be chosen.
				Find<UnitComboBox>(form, "ucbStaticMaskUnit").ItemNo = 60;
				Assert.Equal("60.Camera Image PS", Find<UnitComboBox>(form, "ucbStaticMaskUnit").Text);
				Assert.True(number.Enabled);
				// The highest image number is the reference unit's image count less one: 4 images
				// give 3.
				Assert.Equal(3, number.MaxValue);
				number.Value = 3;
				// Unit 6 holds none: the reference is dropped.
				Find<UnitComboBox>(form, "ucbStaticMaskUnit").ItemNo = 6;
				Assert.False(number.Enabled);
				Click(form, "btnOK");
			});
			// Dropping the reference saves unit -1 and resets the chosen image number from 3 to 0.
			Assert.Equal("-1", FileValue(Unit, "StaticUnitNo"));
			Assert.Equal("0", FileValue(Unit, "StaticImageNo"));
		}
		[Fact]
		public void FreeHandPaintingWritesThePointsDraggedOnTheImage()
		{
			UseSampleData();
			RunShown("ColorArea_UI", Unit, form =>
			{
				Find<CheckBox>(form, "chkMaskSet").CheckState = CheckState.Checked;
				Click(form, "btnFreeHandEdit");
				Assert.True(Find<Panel>(form, "pnlFreeHandEdit").Visible);
				Find<ValueSetControl>(form, "ValSetFreeHandEdit").Value = 5;
				Find<RadioButton>(form, "rdoFreeHandEditNOT").Checked = true;
				Control image = Find<Control>(form, "imgMain");
				// OnMouseDown is protected, so it is called through reflection to press the left
				// button on the image at (50, 40).
				System.Reflection.MethodInfo down = typeof(Control).GetMethod("OnMouseDown", System.Reflection.BindingFlags.NonPublic | System.Reflection.BindingFlags.Instance);
				down.Invoke(image, new object[] { new MouseEventArgs(MouseButtons.Left, 1, 50, 40, 0) });
				Click(form, "btnOK");
			});
			// The paint size 5 and the NOT radio are saved with the pressed point. The NOT radio
			// is stored as paintVal 0.
			Assert.Equal("5", FileValue(Unit, "paintSize"));
			Assert.Equal("0", FileValue(Unit, "paintVal"));
			Assert.Equal("50", FileValue(Unit, "paintX"));
			Assert.Equal("40", FileValue(Unit, "paintY"));
		}

		[Fact]
		public void BinaryExtractionDisablesTheExtractedImage()
		{
			UseSampleData();
			RunShown("ColorArea_UI", Unit, form =>
			{
				// Choosing index 1 for the extraction disables the extracted image check box. The
				// choice is saved as chkChoose 1.
				Find<ComboBox>(form, "chkchoose").SelectedIndex = 1;
				Assert.False(Find<CheckBox>(form, "chkExtractImg").Enabled);
				Click(form, "btnOK");
			});
			Assert.Equal("1", FileValue(Unit, "chkChoose"));
		}
	}
}
