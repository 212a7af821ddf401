/*
 * Opens the ColorData window of unit 48 twice. With the sample data, the mask group is enabled and
 * no memory error shows. After CheckModelData and modelMemoryError are set to -1 and saved, the
 * mask group is disabled and both error labels are visible.
 */
using FZ_CustomControl;
using Xunit;
using static CSTests.ItemUIRun;

namespace CSTests
{
	/// <summary>021 ColorData_UI: the mask and memory state of the ColorData unit (ColorData_UI.exe 48).</summary>
	public class ColorDataUITests
	{
		private const int Unit = 48;

		[Fact]
		public void ModelAndMemoryErrorsOfTheUnitDisableTheMaskAndShow()
		{
			UseSampleData();
			RunShown("ColorData_UI", Unit, form =>
			{
				Assert.True(Find<GroupPanel>(form, "grpMaskSetting").Enabled);
				Assert.False(Find<LabelEx>(form, "lblMemoryError").Visible);
			});
			FZ_FormBase.FZ_FormBase.SetUnitData(Unit, "CheckModelData", -1);
			FZ_FormBase.FZ_FormBase.SetUnitData(Unit, "modelMemoryError", -1);
			FZPlatform.DataStore.Save();
			RunShown("ColorData_UI", Unit, form =>
			{
				Assert.False(Find<GroupPanel>(form, "grpMaskSetting").Enabled);
				Assert.True(Find<LabelEx>(form, "lblStaticErrorMes").Visible);
				Assert.True(Find<LabelEx>(form, "lblMemoryError").Visible);
			});
		}
	}
}
