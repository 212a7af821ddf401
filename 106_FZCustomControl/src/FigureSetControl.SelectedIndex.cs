namespace FZ_CustomControl
{
	public partial class FigureSetControl
	{
		/// <summary>The figure selected in the list (-1: none).</summary>
		public int SelectedIndex { get; set; }
	}
}
