namespace FZ_CustomControl
{
	public partial class ControlBase
	{
		/// <summary>True where the program runs on a PC rather than on the controller: here the controller's stand-in.</summary>
		public static bool isPC()
		{
			return false;
		}
	}
}
