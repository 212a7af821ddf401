using System;

namespace FZ_CustomControl
{
	/// <summary>Told of a figure change; Handled tells that a handler took it.</summary>
	public partial class FigureChangingEventArgs : EventArgs
	{
		public bool Handled;
	}

	/// <summary>
	/// 図形設定2: the figure setting of a tool window. It also tells the change before it is written
	/// (FigureChanging), the end of an edit (FigureEndEdit) and the opening or closing of its detail
	/// (IsExpand, ExpandChaned).
	/// </summary>
	public partial class FigureSetControl2 : FigureSetControl
	{
		private bool isExpand;

		public event EventHandler<FigureChangingEventArgs> FigureChanging;
		public event EventHandler FigureEndEdit;
		public event EventHandler ExpandChaned;

		public FigureSetControl2()
		{
			this.FigureChanged += delegate(object s, EventArgs e)
			{
				if (FigureChanging != null)
					FigureChanging(this, new FigureChangingEventArgs());
			};
			this.ModeChanged += delegate(object s, FigEditModeEventArgs e)
			{
				if (e.Mode == FigEditMode.None && FigureEndEdit != null)
					FigureEndEdit(this, EventArgs.Empty);
			};
		}

		public bool ApplyButtonVisible { get; set; }

		public bool IsExpand
		{
			get { return isExpand; }
			set
			{
				isExpand = value;
				if (ExpandChaned != null)
					ExpandChaned(this, EventArgs.Empty);
			}
		}
	}
}
