using System;
using System.Drawing;
using System.Windows.Forms;

namespace FZ_CustomControl
{
	/// <summary>
	/// 色設定: picks a colour on ImageWindow. A click on the image, while the control is enabled,
	/// takes the small area around the point (GetFigureColor gives it in FigureSetControl's figure
	/// format) and raises ColorExtracted; the form has the unit measure that area and shows the
	/// colour it found in R/G/B and its range in GR/GG/GB.
	/// </summary>
	public partial class ColorSetControl : ControlBase
	{
		private SetupImageWindow imageWindow;
		private int[] figure = new int[0];
		private int r, g, b, gr, gg, gb;
		private Label labelColor;

		public event EventHandler ColorExtracted;

		public ColorSetControl()
		{
			labelColor = new Label();
			labelColor.Dock = DockStyle.Fill;
			labelColor.BorderStyle = BorderStyle.FixedSingle;
			this.Controls.Add(labelColor);
			this.Size = new Size(120, 28);
			ShowColor();
		}

		public int R { get { return r; } set { r = value; ShowColor(); } }
		public int G { get { return g; } set { g = value; ShowColor(); } }
		public int B { get { return b; } set { b = value; ShowColor(); } }
		public int GR { get { return gr; } set { gr = value; ShowColor(); } }
		public int GG { get { return gg; } set { gg = value; ShowColor(); } }
		public int GB { get { return gb; } set { gb = value; ShowColor(); } }

		public SetupImageWindow ImageWindow
		{
			get { return imageWindow; }
			set
			{
				if (imageWindow != null)
					imageWindow.MouseClick -= imageWindow_MouseClick;
				imageWindow = value;
				if (imageWindow != null)
					imageWindow.MouseClick += imageWindow_MouseClick;
			}
		}

		/// <summary>The area of the last pick (kind, x1, y1, x2, y2).</summary>
		public void GetFigureColor(ref int[] data)
		{
			data = (int[])figure.Clone();
		}

		private void ShowColor()
		{
			labelColor.BackColor = Color.FromArgb(Clamp(r), Clamp(g), Clamp(b));
			labelColor.Text = string.Format("{0},{1},{2} ±{3},{4},{5}", r, g, b, gr, gg, gb);
			labelColor.ForeColor = (r + g + b) > 384 ? Color.Black : Color.White;
		}

		private static int Clamp(int v)
		{
			return Math.Max(0, Math.Min(255, v));
		}

		private void imageWindow_MouseClick(object sender, MouseEventArgs e)
		{
			if (!this.Enabled || !this.Visible || e.Button != MouseButtons.Left)
				return;
			Point p = imageWindow.GetLawPoint(e.X, e.Y);
			figure = new int[] { 0, p.X - 1, p.Y - 1, p.X + 1, p.Y + 1 };
			if (ColorExtracted != null)
				ColorExtracted(this, EventArgs.Empty);
		}
	}
}
