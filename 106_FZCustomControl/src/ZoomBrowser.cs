/*
 * Three buttons docked to the left change the magnification of an attached SetupImageWindow. The
 * plus button doubles it, the minus button halves it, and the bracket button asks the window to
 * fit its image. If no window is attached, Zoom and FitImage do nothing.
 */
using System;
using System.Drawing;
using System.Windows.Forms;

namespace FZ_CustomControl
{
	/// <summary>
	/// ズームブラウザ: zooms the image window ImageWindow in or out, or fits it (FitImage).
	/// </summary>
	public partial class ZoomBrowser : ControlBase
	{
		private SetupImageWindow imageWindow;

		public ZoomBrowser()
		{
			Button btnIn = new Button();
			Button btnOut = new Button();
			Button btnFit = new Button();
			btnIn.Text = "+";
			btnOut.Text = "-";
			btnFit.Text = "[ ]";
			foreach (Button b in new Button[] { btnFit, btnOut, btnIn })
			{
				b.Dock = DockStyle.Left;
				b.Width = 32;
				this.Controls.Add(b);
			}
			btnIn.Click += delegate(object s, EventArgs e) { Zoom(2.0); };
			btnOut.Click += delegate(object s, EventArgs e) { Zoom(0.5); };
			btnFit.Click += delegate(object s, EventArgs e) { FitImage(); };
			this.Size = new Size(100, 28);
		}

		public SetupImageWindow ImageWindow { get { return imageWindow; } set { imageWindow = value; } }

		/// <summary>
		/// Multiplies the current magnification by rate, with no limit applied here. For example,
		/// 1.5 becomes 3.0 with rate 2.0 and 0.75 with rate 0.5.
		/// </summary>
		private void Zoom(double rate)
		{
			if (imageWindow != null)
				imageWindow.magnification = imageWindow.magnification * rate;
		}

		public void FitImage()
		{
			if (imageWindow != null)
				imageWindow.SetZoomFit();
		}
	}
}
