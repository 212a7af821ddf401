namespace FZ_CustomControl
{
	/// <summary>The kind of figure the editor draws (FigureKind).</summary>
	public enum FigureKindType
	{
		Dump = 0, Rectangle = 0, Circle = 1,
	}

	/// <summary>How the editor draws a circle (CircleMode).</summary>
	public enum CircleModeType
	{
		Fluctuate = 0, Fixed = 1,
	}
}
