using System.Windows.Forms;

namespace FZ_CustomControl
{
	/// <summary>The designer's look of the slider of a LimitSlider (the values stay in the boxes).</summary>
	public partial class LimitSlider
	{
		public ARRAYSTYLE SliderStyle { get; set; }
		public bool SliderPosReverse { get; set; }
		public TickStyle TickStyle { get; set; }
		public int TickFrequency { get; set; }
		public int LargeChange { get; set; }
		public int Interval { get; set; }
		public int PushMargin { get; set; }
	}
}
