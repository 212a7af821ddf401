using System;
using System.Drawing;
using System.Windows.Forms;

namespace FZ_CustomControl
{
	/// <summary>
	/// 設定用画像ウィンドウ: shows the image of unit unitNo (display kind subNo) at magnification
	/// from origin, with the figures that the controls bound to it draw (Paint). The controller's
	/// image is a blank image of ImageSize here; GetLawPoint turns a point of the window into one of
	/// the image.
	/// </summary>
	public partial class SetupImageWindow : Control
	{
		private int _unitNo = -1;
		private int _subNo = 0;
		private double _magnification = 1.0;
		private Point _origin = Point.Empty;
		private int updating = 0;
		private System.EventHandler displayUpdate;

		public event System.EventHandler DisplayUpdate
		{
			add { displayUpdate = (System.EventHandler)System.Delegate.Combine(displayUpdate, value); }
			remove { displayUpdate = (System.EventHandler)System.Delegate.Remove(displayUpdate, value); }
		}

		public SetupImageWindow()
		{
			this.SetStyle(ControlStyles.AllPaintingInWmPaint | ControlStyles.OptimizedDoubleBuffer | ControlStyles.ResizeRedraw | ControlStyles.UserPaint, true);
			this.BackColor = Color.Black;
			this.Size = new Size(320, 240);
			this.ImageSize = FZPlatform.Measurement.ImageSize();
			this.DrawColor = Color.Yellow;
			this.DrawWidth = 1;
		}

		public int unitNo { get { return _unitNo; } set { _unitNo = value; Redraw(); } }
		public int subNo { get { return _subNo; } set { _subNo = value; Redraw(); } }
		public double magnification { get { return _magnification; } set { _magnification = value > 0 ? value : 1.0; Redraw(); } }
		public Point origin { get { return _origin; } set { _origin = value; Redraw(); } }
		public bool throughDisp { get; set; }
		public Size ImageSize { get; set; }
		public Color DrawColor { get; set; }
		public int DrawWidth { get; set; }
		public Color FrameColor { get; set; }
		public bool FrameVisible { get; set; }
		public uint FrameWidth { get; set; }
		public int ZoomPosX { get; set; }
		public int ZoomPosY { get; set; }
		public double ZoomRate { get { return magnification * 100; } set { magnification = value / 100; } }
		public bool HandMode { get; set; }
		public bool IgnoreHandMode { get; set; }
		public bool TransparentBackground { get; set; }
		public Image Image { get; set; }

		public double GetMagnification()
		{
			return _magnification;
		}

		/// <summary>The magnification that shows the whole image in the window.</summary>
		public void SetZoomFit()
		{
			_origin = Point.Empty;
			magnification = Math.Min((double)ClientSize.Width / ImageSize.Width, (double)ClientSize.Height / ImageSize.Height);
		}

		/// <summary>The image point under the window point (x, y).</summary>
		public Point GetLawPoint(int x, int y)
		{
			return new Point((int)Math.Floor(x / _magnification) + _origin.X, (int)Math.Floor(y / _magnification) + _origin.Y);
		}

		/// <summary>The window point of the image point (x, y).</summary>
		public Point GetWindowPoint(double x, double y)
		{
			return new Point((int)Math.Round((x - _origin.X) * _magnification), (int)Math.Round((y - _origin.Y) * _magnification));
		}

		public void BeginUpdate()
		{
			updating++;
		}

		public void EndUpdate()
		{
			if (updating > 0)
				updating--;
			Redraw();
		}

		public void Redraw()
		{
			if (updating > 0)
				return;
			this.Invalidate();
			if (displayUpdate != null)
				displayUpdate(this, EventArgs.Empty);
		}

		/// <summary>Draws a line between two image points over the image.</summary>
		public void DrawLine(double x1, double y1, double x2, double y2)
		{
			using (Graphics g = this.CreateGraphics())
			using (Pen pen = new Pen(DrawColor, Math.Max(1, DrawWidth)))
				g.DrawLine(pen, GetWindowPoint(x1, y1), GetWindowPoint(x2, y2));
		}

		protected override void OnPaint(PaintEventArgs e)
		{
			Point p0 = GetWindowPoint(0, 0);
			Point p1 = GetWindowPoint(ImageSize.Width, ImageSize.Height);
			Rectangle rect = new Rectangle(p0.X, p0.Y, p1.X - p0.X, p1.Y - p0.Y);
			if (Image != null)
				e.Graphics.DrawImage(Image, rect);
			else
				e.Graphics.FillRectangle(Brushes.DimGray, rect);
			if (FrameVisible && FrameWidth > 0)
				using (Pen pen = new Pen(FrameColor, FrameWidth))
					e.Graphics.DrawRectangle(pen, 0, 0, Width - 1, Height - 1);
			base.OnPaint(e);
		}
	}
}
