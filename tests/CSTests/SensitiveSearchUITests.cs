/*
 * Runs the setting window for unit 57 and checks that checking each result radio immediately
 * changes the image window's subNo.
 */
using FZ_CustomControl;
using Xunit;

namespace CSTests
{
	/// <summary>077 SensitiveSearch_UI: the result shown in the image follows the chosen radio.</summary>
	public class SensitiveSearchUITests
	{
		[Fact]
		public void ChosenResultSetsTheImagesDisplayKind()
		{
			ItemUIRun.UseSampleData();
			ItemUIRun.Run("SensitiveSearch_UI", 57, form =>
			{
				SetupImageWindow img = ItemUIRun.Find<SetupImageWindow>(form, "imgMain");
				ItemUIRun.Find<RadioButtonEx>(form, "rdoDeviation").Checked = true;
				// The deviation radio gives 10000 + 1000 + 2 = 11002, and the area-number radio
				// gives 11003.
				Assert.Equal(10000 + 1000 + 2, img.subNo);
				ItemUIRun.Find<RadioButtonEx>(form, "rdoAreaNum").Checked = true;
				Assert.Equal(10000 + 1000 + 3, img.subNo);
			});
		}
	}
}
