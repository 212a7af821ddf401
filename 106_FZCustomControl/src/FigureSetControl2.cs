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
				if (FigureChanging == null)
					return;
				// A handler may name the figure here (DataIdentNum_Figure, which reloads it): the change is
				// kept and written to the figure named unless a handler took it.
				int[] data = null;
				GetFigureData(ref data);
				FigureChangingEventArgs args = new FigureChangingEventArgs();
				FigureChanging(this, args);
				SetFigureData(data);
				if (!args.Handled && UnitNo >= 0 && DataIdentNum_Figure >= 0)
					FZ_FormBase.FZ_FormBase.SetUnitFigure(UnitNo, DataIdentNum_Figure, data);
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
