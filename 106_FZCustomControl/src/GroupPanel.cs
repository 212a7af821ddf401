/*
 * A panel that paints its own frame and title. The title comes from TitleText or, when the form's
 * table has text for TextIdent, from that text. That text is read when the key is set and again
 * when the control is created. OnPaint measures the title, draws the frame so that its top edge
 * runs through the middle of the title, and then draws the title over the frame near the left
 * edge.
 */
using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace FZ_CustomControl
{
	/// <summary>
	/// グループパネル: a panel framed in FrameColor with its title (TitleText, or TextIdent's text
	/// from the opening form's table) on the frame.
	/// </summary>
	public class GroupPanel : Panel
	{
		private string titleText = "";
		private string textIdent = "";
		private Color frameColor = Color.Gray;
		private int frameWidth = 1;
		private Color titleColor = Color.Black;
		private Font titleFont;
		private bool transparentBackground = false;

		public GroupPanel()
		{
			this.SetStyle(ControlStyles.ResizeRedraw | ControlStyles.SupportsTransparentBackColor | ControlStyles.OptimizedDoubleBuffer, true);
		}

		public string TitleText { get { return titleText; } set { titleText = value ?? ""; this.Invalidate(); } }
		public Color FrameColor { get { return frameColor; } set { frameColor = value; this.Invalidate(); } }
		/// <summary>
		/// A negative width is clamped to 0, and a width of 0 draws no frame at all.
		/// </summary>
		public int FrameWidth { get { return frameWidth; } set { frameWidth = Math.Max(0, value); this.Invalidate(); } }
		public Color TitleColor { get { return titleColor; } set { titleColor = value; this.Invalidate(); } }
		/// <summary>
		/// Without its own font the title uses the panel's Font.
		/// </summary>
		public Font TitleFont { get { return titleFont ?? this.Font; } set { titleFont = value; this.Invalidate(); } }

		public string TextIdent
		{
			get { return textIdent; }
			set { textIdent = value ?? ""; RefreshText(); }
		}

		public bool TransparentBackground
		{
			get { return transparentBackground; }
			// Setting this to false leaves BackColor as it is.
			set { transparentBackground = value; if (value) this.BackColor = Color.Transparent; }
		}

		private void RefreshText()
		{
			// Empty text from the table keeps the current TitleText; setting TitleText also
			// repaints.
			string text = ControlBase.GetFormText(this, textIdent);
			if (!string.IsNullOrEmpty(text))
				TitleText = text;
		}

		protected override void OnCreateControl()
		{
			base.OnCreateControl();
			RefreshText();
			// RefreshText is handed to RefreshTextAfterLoad as the callback for this key, besides
			// the read done here at creation.
			ControlBase.RefreshTextAfterLoad(this, textIdent, RefreshText);
		}

		/// <summary>
		/// Mono disables the window behind a modal dialog through its Enabled: that is no change of
		/// the panel's state, so it raises no EnabledChanged here (as on .NET).
		/// </summary>
		protected override void OnParentEnabledChanged(EventArgs e)
		{
			Form form = this.FindForm();
			if (form != null && !form.Enabled)
				return;
			base.OnParentEnabledChanged(e);
		}

		protected override void OnPaint(PaintEventArgs e)
		{
			try
			{
				base.OnPaint(e);
				Size title = titleText.Length > 0 ? TextRenderer.MeasureText(e.Graphics, titleText, TitleFont) : Size.Empty;
				// The frame's top sits at half the title height, so a title 16 pixels high puts it
				// at 8. With no title it sits at 0.
				int top = title.Height / 2;
				if (frameWidth > 0)
				{
					using (Pen pen = new Pen(frameColor, frameWidth))
					{
						// A pen is centred on its line, so shifting by half the width keeps the
						// whole stroke inside. For example, width 2 draws at 1 with size Width-2.
						float half = frameWidth / 2f;
						e.Graphics.DrawRectangle(pen, half, top + half, this.Width - frameWidth, this.Height - top - frameWidth);
					}
				}
				if (titleText.Length > 0)
				{
					Rectangle r = new Rectangle(8, 0, title.Width, title.Height);
					// An opaque back color blanks the frame line behind the text. With a
					// transparent one the line shows through the title.
					if (this.BackColor != Color.Transparent)
						using (SolidBrush brush = new SolidBrush(this.BackColor))
							e.Graphics.FillRectangle(brush, r);
					TextRenderer.DrawText(e.Graphics, titleText, TitleFont, r, titleColor, TextFormatFlags.NoPrefix);
				}
			}
			catch (OutOfMemoryException exp)
			{
				// Out-of-memory errors while painting go to SharedClass.ExceptionOutOfMemory
				// rather than leaving OnPaint.
				SharedClass.ExceptionOutOfMemory(exp);
			}
		}
	}
}
