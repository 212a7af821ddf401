namespace FZ_CustomControl
{
	/// <summary>
	/// The soft-keyboard input under its earlier name (056, 064, 025, ...): the same control as SoftKeyboard2.
	/// </summary>
	public class SoftKeyboard : SoftKeyboard2
	{
	}
}
