/*
 * Holds a point as two NumericBox children, each with its own data ident but both given this
 * control's unit number in OnChangeDataIdent. A change in either box invalidates the bound image
 * window and raises ValueChanged unless StopChangeEvent is set, once for each box event. Setting
 * ImageWindow moves the click handler from the old window to the new one. A left click turns the
 * window point into an image point with GetLawPoint and writes X, then Y.
 */
using System;
using System.Drawing;
using System.Windows.Forms;

namespace FZ_CustomControl
{
	/// <summary>
	/// 基準位置設定: a point (PositionX, PositionY) between MinX..MaxX and MinY..MaxY, each bound to
	/// the unit's value of DataIdentPosX/DataIdentPosY; a click on ImageWindow, while the control is
	/// enabled, sets it to the image point clicked.
	/// </summary>
	public partial class StandardSet : ControlBase
	{
		private NumericBox boxX;
		private NumericBox boxY;
		private SetupImageWindow imageWindow;

		public event EventHandler ValueChanged;

		public StandardSet()
		{
			boxX = new NumericBox();
			boxY = new NumericBox();
			boxX.Name = "boxX";
			boxY.Name = "boxY";
			// on the bottom line, below the labels that the item's window puts over the top of the control
			this.Size = new Size(170, 22);
			boxX.Anchor = AnchorStyles.Left | AnchorStyles.Bottom;
			boxY.Anchor = AnchorStyles.Right | AnchorStyles.Bottom;
			boxY.Left = 90;
			// These are the default limits of both boxes; MinX, MaxX, MinY and MaxY replace them.
			boxX.MinValue = boxY.MinValue = -99999;
			boxX.MaxValue = boxY.MaxValue = 99999;
			boxX.ValueChanged += Changed;
			boxY.ValueChanged += Changed;
			this.Controls.Add(boxX);
			this.Controls.Add(boxY);
		}

		public string DataIdentPosX { get { return boxX.DataIdent; } set { boxX.DataIdent = value; } }
		public string DataIdentPosY { get { return boxY.DataIdent; } set { boxY.DataIdent = value; } }
		public double PositionX { get { return boxX.Value; } set { boxX.Value = value; } }
		public double PositionY { get { return boxY.Value; } set { boxY.Value = value; } }
		/// <summary>
		/// The cast drops the fraction toward zero: 12.7 gives 12 and -3.7 gives -3.
		/// </summary>
		public Point Position { get { return new Point((int)PositionX, (int)PositionY); } set { PositionX = value.X; PositionY = value.Y; } }
		public double MinX { get { return boxX.MinValue; } set { boxX.MinValue = value; } }
		public double MaxX { get { return boxX.MaxValue; } set { boxX.MaxValue = value; } }
		public double MinY { get { return boxY.MinValue; } set { boxY.MinValue = value; } }
		public double MaxY { get { return boxY.MaxValue; } set { boxY.MaxValue = value; } }
		public int DecimalDigits { get { return boxX.DecimalDigits; } set { boxX.DecimalDigits = value; boxY.DecimalDigits = value; } }
		public double PushChange { get; set; }
		public int Interval { get; set; }
		public int PushMargin { get; set; }

		public SetupImageWindow ImageWindow
		{
			get { return imageWindow; }
			set
			{
				// The handler is taken off the old window first, so clicks there no longer move
				// this point.
				if (imageWindow != null)
					imageWindow.MouseClick -= imageWindow_MouseClick;
				imageWindow = value;
				if (imageWindow != null)
					imageWindow.MouseClick += imageWindow_MouseClick;
			}
		}

		private void Changed(object sender, EventArgs e)
		{
			if (imageWindow != null)
				imageWindow.Invalidate();
			if (!StopChangeEvent && ValueChanged != null)
				ValueChanged(this, e);
		}

		private void imageWindow_MouseClick(object sender, MouseEventArgs e)
		{
			if (!this.Enabled || !this.Visible || e.Button != MouseButtons.Left)
				return;
			// With magnification 2 and origin (10, 20), a click at (7, 5) gives (floor(3.5)+10,
			// floor(2.5)+20) = (13, 22).
			Point p = imageWindow.GetLawPoint(e.X, e.Y);
			PositionX = p.X;
			PositionY = p.Y;
		}

		protected override void OnChangeDataIdent()
		{
			// Both boxes take the unit number before the base handling runs.
			boxX.UnitNo = UnitNo;
			boxY.UnitNo = UnitNo;
			base.OnChangeDataIdent();
		}

		protected override void OnEnabledChanged(EventArgs e)
		{
			boxX.Enabled = boxY.Enabled = this.Enabled;
			base.OnEnabledChanged(e);
		}
	}
}
