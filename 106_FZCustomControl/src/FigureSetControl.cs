/*
 * Keeps the figures of one figure number of a unit as a flat list of words, five per figure,
 * reloading them when UnitNo, DataIdent or DataIdentNum_Figure changes, and draws them over an
 * image window whose Paint and mouse events it subscribes to. In the drawing mode a left-button
 * drag builds a rectangle in image points; on release it is appended, and Changed writes the whole
 * list back behind a header word, redraws and raises FigureChanged. The Edit button switches the
 * mode, Delete removes the last figure, and Cancel reloads the unit's figures and leaves the mode.
 */
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Windows.Forms;

namespace FZ_CustomControl
{
	/// <summary>図形編集モード: None shows the figures, FigMakeMode (Edit, MEASURE: the region being drawn) draws them.</summary>
	public enum FigEditMode
	{
		/// <summary>
		/// SwitchEditMode toggles the mode between 0 and 1; names that share a value are the same
		/// mode, so Edit and MEASURE both mean FigMakeMode.
		/// </summary>
		None = 0, SELECT_MODE = 0,
		FigMakeMode = 1, Edit = 1, MEASURE = 1,
		Delete = 2,
	}

	public partial class FigEditModeEventArgs : EventArgs
	{
		public FigEditMode Mode;

		public FigEditModeEventArgs(FigEditMode mode)
		{
			Mode = mode;
		}
	}

	/// <summary>
	/// 図形設定: the figures (up to FigureMax) of figure number DataIdentNum_Figure of unit UnitNo,
	/// drawn over ImageWindow. In the edit mode (SwitchEditMode) a drag on the image draws a new
	/// figure of FigureKind (0 rectangle, 1 circle), the delete button drops the last one; each change
	/// is written to the unit (SetUnitFigure) and raises FigureChanged. The data of the figures is
	/// one integer array: a header word (the number of figures in the upper 16 bits, the size of
	/// the figure words in bytes in the lower 16), then five words a figure: kind, x1, y1, x2, y2
	/// (image points). No figure is {0}.
	/// </summary>
	public partial class FigureSetControl : ControlBase
	{
		public const int FIGURE_SIZE = 5;
		/// <summary>
		/// The figure words without their header word; the length stays a multiple of FIGURE_SIZE,
		/// because SetFigureData trims to whole figures and each edit adds or removes five words.
		/// </summary>
		private List<int> figures = new List<int>();
		private SetupImageWindow imageWindow;
		private FigEditMode mode = FigEditMode.None;
		/// <summary>
		/// At -1, LoadFigure and Changed leave the unit untouched.
		/// </summary>
		private int figureNo = -1;
		private Point dragStart;
		/// <summary>
		/// The shape being dragged, in image points, with Left &lt;= Right and Top &lt;= Bottom;
		/// Empty until the mouse moves.
		/// </summary>
		private Rectangle dragRect = Rectangle.Empty;
		private bool dragging;
		private Button btnEdit;
		private Button btnDelete;
		private Button btnCancel;

		public event EventHandler FigureChanged;
		public event EventHandler FigureCanceled;
		public event EventHandler<FigEditModeEventArgs> ModeChanged;

		public FigureSetControl()
		{
			btnEdit = new Button();
			btnDelete = new Button();
			btnCancel = new Button();
			btnEdit.Name = "btnEdit";
			btnDelete.Name = "btnDelete";
			btnCancel.Name = "btnCancel";
			btnEdit.Text = GetControlText("FigureEdit", "Edit");
			btnDelete.Text = GetControlText("FigureDelete", "Delete");
			btnCancel.Text = GetControlText("FigureCancel", "Cancel");
			// A control added later is docked first, so Edit lands leftmost and the row reads
			// Edit, Delete, Cancel.
			foreach (Button b in new Button[] { btnCancel, btnDelete, btnEdit })
			{
				b.Dock = DockStyle.Left;
				b.Width = 64;
				this.Controls.Add(b);
			}
			btnEdit.Click += delegate(object s, EventArgs e) { SwitchEditMode(); };
			btnDelete.Click += delegate(object s, EventArgs e) { DeleteLast(); };
			btnCancel.Click += delegate(object s, EventArgs e) { CancelEdit(); };
			this.FigureMax = 8;
			this.Size = new Size(200, 28);
			// Starts the buttons in their None state, with Delete and Cancel disabled.
			ShowMode();
		}

		/// <summary>
		/// If this is set before UnitNo, LoadFigure returns early; the UnitNo setter then loads the
		/// figures through OnChangeDataIdent.
		/// </summary>
		public int DataIdentNum_Figure { get { return figureNo; } set { figureNo = value; LoadFigure(); } }
		public int FigureMax { get; set; }
		public int FigureKind { get; set; }
		public bool DeleteDisable { get; set; }
		public bool OrNotEnabled { get; set; }
		public string CautionMessage { get; set; }
		public Font CautionMessageFont { get; set; }
		public int CircleMode { get; set; }
		public bool LineArrowMode { get; set; }
		public bool NotOnlyFigureEnabled { get; set; }
		public bool ExclusionMode { get; set; }
		public FigEditMode EditMode { get { return mode; } }

		public SetupImageWindow ImageWindow
		{
			get { return imageWindow; }
			set
			{
				// Unhooking the old window first means no window gets a second set of handlers
				// when a window is assigned again.
				if (imageWindow != null)
				{
					imageWindow.Paint -= imageWindow_Paint;
					imageWindow.MouseDown -= imageWindow_MouseDown;
					imageWindow.MouseMove -= imageWindow_MouseMove;
					imageWindow.MouseUp -= imageWindow_MouseUp;
				}
				imageWindow = value;
				if (imageWindow != null)
				{
					imageWindow.Paint += imageWindow_Paint;
					imageWindow.MouseDown += imageWindow_MouseDown;
					imageWindow.MouseMove += imageWindow_MouseMove;
					imageWindow.MouseUp += imageWindow_MouseUp;
					imageWindow.Invalidate();
				}
			}
		}

		public int FigCount
		{
			get { return figures.Count / FIGURE_SIZE; }
		}

		public void GetFigureData(ref int[] data)
		{
			data = ToFigureData(figures);
		}

		public void SetFigureData(int[] data)
		{
			figures = new List<int>();
			if (data != null && data.Length > 0)
			{
				// The low 16 bits give the figure words in bytes, rounded up to words and capped
				// at the array's length; the count in the upper half is not read. For example,
				// 0x00020028 gives 40 bytes, so 10 words and two figures, while a header of 28
				// bytes gives 7 words, trimmed to 5; {0} gives no figure.
				int words = Math.Min(data.Length - 1, ((data[0] & 0xFFFF) + 3) / 4);
				words -= words % FIGURE_SIZE;
				for (int i = 1; i <= words; i++)
					figures.Add(data[i]);
			}
			if (imageWindow != null)
				imageWindow.Invalidate();
		}

		/// <summary>The figure data of the figure words: the header, then the words.</summary>
		public static int[] ToFigureData(IList<int> words)
		{
			int[] data = new int[words.Count + 1];
			// For two figures, 10 words give (2 << 16) | 40 = 0x00020028; an empty list gives {0}.
			data[0] = ((words.Count / FIGURE_SIZE) << 16) | (words.Count * 4);
			words.CopyTo(data, 1);
			return data;
		}

		/// <summary>Switches between showing the figures and drawing them.</summary>
		public void SwitchEditMode()
		{
			mode = mode == FigEditMode.None ? FigEditMode.FigMakeMode : FigEditMode.None;
			ShowMode();
			if (ModeChanged != null)
				ModeChanged(this, new FigEditModeEventArgs(mode));
		}

		/// <summary>Shows CautionMessage.</summary>
		public void Caution()
		{
			if (!string.IsNullOrEmpty(CautionMessage))
				MessageDialog.Show(CautionMessage, "", MessageBoxButtons.OK);
		}

		private void ShowMode()
		{
			btnEdit.Text = mode == FigEditMode.None ? GetControlText("FigureEdit", "Edit") : GetControlText("FigureEnd", "End");
			// DeleteDisable is read only here, so a change to it shows at the next ShowMode.
			btnDelete.Enabled = mode != FigEditMode.None && !DeleteDisable;
			btnCancel.Enabled = mode != FigEditMode.None;
		}

		private void LoadFigure()
		{
			// Without both numbers the current list is kept as it is.
			if (UnitNo < 0 || figureNo < 0)
				return;
			int kind = 0;
			int[] data = new int[0];
			// A figure number the unit doesn't hold is no figure.
			SetFigureData(FZ_FormBase.FZ_FormBase.GetUnitFigure(UnitNo, figureNo, ref kind, ref data) == FZ_FormBase.FZ_FormBase.NORMAL_END ? data : null);
		}

		protected override void OnChangeDataIdent()
		{
			LoadFigure();
			base.OnChangeDataIdent();
		}

		private void Changed()
		{
			if (UnitNo >= 0 && figureNo >= 0)
				FZ_FormBase.FZ_FormBase.SetUnitFigure(UnitNo, figureNo, ToFigureData(figures));
			if (imageWindow != null)
				imageWindow.Invalidate();
			// While StopChangeEvent is set, the figures are still written and redrawn; only the
			// event is suppressed.
			if (!StopChangeEvent && FigureChanged != null)
				FigureChanged(this, EventArgs.Empty);
		}

		private void DeleteLast()
		{
			if (FigCount == 0)
				return;
			// The FigCount check above guarantees at least five words.
			figures.RemoveRange(figures.Count - FIGURE_SIZE, FIGURE_SIZE);
			Changed();
		}

		/// <summary>Leaves the edit mode keeping the unit's figures.</summary>
		private void CancelEdit()
		{
			// Each add or delete was already written by Changed, so this reload includes those
			// edits.
			LoadFigure();
			if (FigureCanceled != null)
				FigureCanceled(this, EventArgs.Empty);
			if (mode != FigEditMode.None)
				SwitchEditMode();
		}

		private void imageWindow_MouseDown(object sender, MouseEventArgs e)
		{
			if (mode == FigEditMode.None || !this.Enabled || e.Button != MouseButtons.Left)
				return;
			dragging = true;
			// Stored through GetLawPoint and drawn back through GetWindowPoint in DrawFigure.
			dragStart = imageWindow.GetLawPoint(e.X, e.Y);
			dragRect = Rectangle.Empty;
		}

		private void imageWindow_MouseMove(object sender, MouseEventArgs e)
		{
			if (!dragging)
				return;
			Point p = imageWindow.GetLawPoint(e.X, e.Y);
			// For example, a start of (50,40) and a current point of (20,60) give L20 T40 R50 B60.
			dragRect = Rectangle.FromLTRB(Math.Min(dragStart.X, p.X), Math.Min(dragStart.Y, p.Y), Math.Max(dragStart.X, p.X), Math.Max(dragStart.Y, p.Y));
			imageWindow.Invalidate();
		}

		private void imageWindow_MouseUp(object sender, MouseEventArgs e)
		{
			if (!dragging)
				return;
			dragging = false;
			imageWindow_MouseMove(sender, e);
			// A click without movement leaves dragRect Empty, as does a drag of zero width or
			// height, and nothing is added.
			if (dragRect.Width <= 0 || dragRect.Height <= 0)
				return;
			// At the limit the shape is dropped and CautionMessage is shown.
			if (FigCount >= FigureMax)
			{
				Caution();
				return;
			}
			// FigureKind is stored unchecked: in DrawFigure, 1 draws an ellipse and any other
			// value a rectangle.
			figures.AddRange(new int[] { FigureKind, dragRect.Left, dragRect.Top, dragRect.Right, dragRect.Bottom });
			dragRect = Rectangle.Empty;
			Changed();
		}

		private void imageWindow_Paint(object sender, PaintEventArgs e)
		{
			using (Pen pen = new Pen(this.Enabled ? Color.Lime : Color.Gray, 1))
			{
				// The loop bound skips a trailing partial figure.
				for (int i = 0; i + FIGURE_SIZE <= figures.Count; i += FIGURE_SIZE)
					DrawFigure(e.Graphics, pen, figures[i], Rectangle.FromLTRB(figures[i + 1], figures[i + 2], figures[i + 3], figures[i + 4]));
				if (dragging && !dragRect.IsEmpty)
					DrawFigure(e.Graphics, Pens.Yellow, FigureKind, dragRect);
			}
		}

		private void DrawFigure(Graphics g, Pen pen, int kind, Rectangle image)
		{
			Point p0 = imageWindow.GetWindowPoint(image.Left, image.Top);
			Point p1 = imageWindow.GetWindowPoint(image.Right, image.Bottom);
			Rectangle rect = Rectangle.FromLTRB(p0.X, p0.Y, p1.X, p1.Y);
			if (kind == 1)
				g.DrawEllipse(pen, rect);
			else
				g.DrawRectangle(pen, rect);
		}

		protected override void OnEnabledChanged(EventArgs e)
		{
			// Enabling every child would also turn on Delete and Cancel, so ShowMode restores
			// their mode-based state.
			foreach (Control c in this.Controls)
				c.Enabled = this.Enabled;
			if (this.Enabled)
				ShowMode();
			if (imageWindow != null)
				imageWindow.Invalidate();
			base.OnEnabledChanged(e);
		}
	}
}
