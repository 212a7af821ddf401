/*
 * Keeps an image window's cursor state and sets its mouse cursor to match: a cross for Pointer,
 * the default arrow for the other states.
 */
namespace FZ_CustomControl
{
	/// <summary>The cursor an image window shows over the image.</summary>
	public enum CursorState
	{
		None = 0, Standard = 1, Pointer = 2,
	}

	public partial class SetupImageWindow
	{
		private CursorState cursorState = CursorState.None;

		public CursorState CurrentCursorState
		{
			get { return cursorState; }
			set
			{
				cursorState = value;
				this.Cursor = value == CursorState.Pointer ? System.Windows.Forms.Cursors.Cross : System.Windows.Forms.Cursors.Default;
			}
		}
	}
}
