namespace FZ_CustomControl
{
	/// <summary>The category of processing items a unit list shows (FilterCategory); None: all.</summary>
	public enum UnitCategory
	{
		None = 0,
	}
}
