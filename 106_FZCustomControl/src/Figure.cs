namespace FZ_CustomControl
{
	/// <summary>
	/// 図形: one figure of a FigureList, held in the platform's figure format (an integer array as
	/// GetUnitFigure/SetUnitFigure hand it).
	/// </summary>
	public class Figure
	{
		public int[] FigureData = new int[0];

		public Figure()
		{
		}

		public Figure(int[] figureData)
		{
			FigureData = figureData ?? new int[0];
		}
	}
}
