/*
 * ImagePanel paints PanelImage behind its child controls, either repeated across the panel or
 * stretched to fill it, and then a one-pixel border when BorderColor is set. Each setter repaints
 * the panel.
 */
using System.Drawing;
using System.Windows.Forms;

namespace FZ_CustomControl
{
	/// <summary>How ImagePanel draws its image.</summary>
	public enum DrawMode
	{
		Tile = 0,
		Stretch = 1,
		/// <summary>
		/// BILINEAR shares the value 1 with Stretch, so it draws the same stretched image.
		/// </summary>
		BILINEAR = 1,
	}

	/// <summary>
	/// 画像パネル: a panel that draws PanelImage (tiled or stretched) under its controls, with a
	/// border of BorderColor.
	/// </summary>
	public partial class ImagePanel : Panel
	{
		private Image panelImage;
		private DrawMode imageDrawMode = DrawMode.Tile;
		private Color borderColor = Color.Empty;
		private bool transparentBackground;

		public Image PanelImage { get { return panelImage; } set { panelImage = value; Invalidate(); } }
		public DrawMode ImageDrawMode { get { return imageDrawMode; } set { imageDrawMode = value; Invalidate(); } }
		public Color BorderColor { get { return borderColor; } set { borderColor = value; Invalidate(); } }

		public bool TransparentBackground
		{
			get { return transparentBackground; }
			set
			{
				transparentBackground = value;
				if (value)
				{
					// The style is switched on first because a Control refuses a transparent
					// BackColor without SupportsTransparentBackColor.
					SetStyle(ControlStyles.SupportsTransparentBackColor, true);
					BackColor = Color.Transparent;
				}
			}
		}

		protected override void OnPaint(PaintEventArgs e)
		{
			base.OnPaint(e);
			if (panelImage != null)
			{
				// Tile repeats the image from the panel's origin through a TextureBrush; any other
				// value stretches it over the client area.
				if (imageDrawMode == DrawMode.Tile)
					using (TextureBrush brush = new TextureBrush(panelImage))
						e.Graphics.FillRectangle(brush, ClientRectangle);
				else
					e.Graphics.DrawImage(panelImage, ClientRectangle);
			}
			// An empty color draws no border; the edge sits one pixel in so it stays visible.
			if (!borderColor.IsEmpty)
				using (Pen pen = new Pen(borderColor))
					e.Graphics.DrawRectangle(pen, 0, 0, Width - 1, Height - 1);
		}
	}
}
