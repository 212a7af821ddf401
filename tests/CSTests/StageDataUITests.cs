using Xunit;

namespace CSTests
{
	/// <summary>113 StageData_UI and 064 DateVerification_UI: the start opens the window of the unit; OK ends the setup as done.</summary>
	public class StageDataUITests
	{
		[Fact]
		public void StartOpensTheWindowOfTheUnitOrNone()
		{
			ItemUIRun.UseSampleData();
			foreach (var program in new[] { new { Name = "StageData_UI", Unit = 59 }, new { Name = "DateVerification_UI", Unit = 53 } })
			{
				Assert.True(ItemUIRun.Run(program.Name, program.Unit, form =>
				{
					Assert.Equal(program.Name + ".NormalForm", form.GetType().FullName);
					ItemUIRun.Click(form, "btnOK");
				}));
				Assert.True(ProcItemForm.Initialize.SetupOK);
				Assert.False(ItemUIRun.Run(program.Name, 99, form => { }));
			}
		}
	}
}
