/*
 * A bar of seven buttons that drive the SetupImageWindow set in ImageWindow. Two buttons zoom it
 * by ZoomRatio, one fits the whole image, and four shift its origin by MoveLength image points.
 * Each action does nothing while no window is set.
 */
using System;
using System.Drawing;
using System.Windows.Forms;

namespace FZ_CustomControl
{
	/// <summary>
	/// 画像ウィンドウ操作バー: zooms the image window ImageWindow in and out by ZoomRatio (between
	/// ZoomMin and ZoomMax), fits it, and moves its origin by MoveLength image points.
	/// </summary>
	public partial class SetupImageWindowToolStrip : ControlBase
	{
		private SetupImageWindow imageWindow;

		public SetupImageWindowToolStrip()
		{
			ZoomMax = 16;
			ZoomMin = 0.01;
			ZoomRatio = 0.1;
			MoveLength = 20;
			AddButton("+", delegate { Zoom(1 + ZoomRatio); });
			// Zooming out divides by the same factor, so "+" then "-" gives back the
			// magnification: with ZoomRatio 0.1, 1.0 becomes 1.1 and then 1.0 again.
			AddButton("-", delegate { Zoom(1 / (1 + ZoomRatio)); });
			AddButton("[ ]", delegate { if (imageWindow != null) imageWindow.SetZoomFit(); });
			AddButton("<", delegate { Move(-MoveLength, 0); });
			AddButton(">", delegate { Move(MoveLength, 0); });
			AddButton("^", delegate { Move(0, -MoveLength); });
			AddButton("v", delegate { Move(0, MoveLength); });
			this.Size = new Size(240, 31);
		}

		public SetupImageWindow ImageWindow { get { return imageWindow; } set { imageWindow = value; } }
		public double ZoomMax { get; set; }
		public double ZoomMin { get; set; }
		public double ZoomRatio { get; set; }
		public int MoveLength { get; set; }
		public bool MoveMode { get; set; }
		public bool HandMode { get; set; }
		public bool ThumbnailVisible { get; set; }

		private void AddButton(string text, EventHandler click)
		{
			Button b = new Button();
			b.Text = text;
			b.Width = 32;
			b.Dock = DockStyle.Left;
			b.Click += click;
			this.Controls.Add(b);
			// BringToFront moves each new button to the front, and with left docking that puts it
			// right of the earlier ones, so the buttons read left to right in the order they were
			// added.
			b.BringToFront();
		}

		private void Zoom(double rate)
		{
			if (imageWindow != null)
				imageWindow.magnification = Math.Max(ZoomMin, Math.Min(ZoomMax, imageWindow.magnification * rate));
		}

		private void Move(int dx, int dy)
		{
			if (imageWindow != null)
				imageWindow.origin = new Point(imageWindow.origin.X + dx, imageWindow.origin.Y + dy);
		}
	}
}
