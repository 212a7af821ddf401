/*
 * LabelEx is a read-only caption control. Its Text is refreshed from GetData during the base data
 * processing, and OnPaint draws it (or a mask of PasswordChar characters) with the alignment
 * mapped by ToTextFormat. ToTextFormat is also used by ImageButton to align its text.
 */
using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace FZ_CustomControl
{
	/// <summary>
	/// ラベル: shows its text (TextIdent's caption, or the bound unit value as text).
	/// </summary>
	public class LabelEx : ControlBase
	{
		private ContentAlignment textAlign = ContentAlignment.TopLeft;
		private char passwordChar = '\0';

		public LabelEx()
		{
			this.SetStyle(ControlStyles.ResizeRedraw | ControlStyles.SupportsTransparentBackColor, true);
			// A label takes no tab stop, so tabbing passes over it.
			this.TabStop = false;
		}

		[Browsable(true)]
		public override string Text
		{
			get { return base.Text; }
			set { base.Text = value; this.Invalidate(); }
		}

		public ContentAlignment TextAlign
		{
			get { return textAlign; }
			set { textAlign = value; this.Invalidate(); }
		}

		/// <summary>Where set, each character of the text shows as this one.</summary>
		public char PasswordChar
		{
			get { return passwordChar; }
			set { passwordChar = value; this.Invalidate(); }
		}

		/**************/
		/*  データ取得  */
		/**************/
		protected override void GetDataProc()
		{
			// Text is replaced by what GetData returns for the current Text before the base data
			// processing runs.
			this.Text = GetData(this.Text);
			base.GetDataProc();
		}

		/********/
		/*  描く  */
		/********/
		protected override void OnPaint(PaintEventArgs e)
		{
			try
			{
				base.OnPaint(e);
				Color fore = this.Enabled ? this.ForeColor : SystemColors.GrayText;
				// '\0' means no mask. Otherwise the mask has the same length, so "abc" with '*'
				// shows "***".
				string text = passwordChar == '\0' ? this.Text : new string(passwordChar, this.Text.Length);
				TextRenderer.DrawText(e.Graphics, text, this.Font, this.ClientRectangle, fore, ToTextFormat(textAlign) | TextFormatFlags.WordBreak);
			}
			catch (OutOfMemoryException exp)
			{
				SharedClass.ExceptionOutOfMemory(exp);
			}
		}

		/// <summary>
		/// Horizontal and vertical flags are chosen separately. Left and Top are the zero flags, so
		/// they need no case. NoPrefix makes "&amp;" show literally, so MiddleRight gives NoPrefix
		/// | Right | VerticalCenter.
		/// </summary>
		internal static TextFormatFlags ToTextFormat(ContentAlignment align)
		{
			TextFormatFlags flags = TextFormatFlags.NoPrefix;
			switch (align)
			{
				case ContentAlignment.TopCenter: case ContentAlignment.MiddleCenter: case ContentAlignment.BottomCenter:
					flags |= TextFormatFlags.HorizontalCenter; break;
				case ContentAlignment.TopRight: case ContentAlignment.MiddleRight: case ContentAlignment.BottomRight:
					flags |= TextFormatFlags.Right; break;
			}
			switch (align)
			{
				case ContentAlignment.MiddleLeft: case ContentAlignment.MiddleCenter: case ContentAlignment.MiddleRight:
					flags |= TextFormatFlags.VerticalCenter; break;
				case ContentAlignment.BottomLeft: case ContentAlignment.BottomCenter: case ContentAlignment.BottomRight:
					flags |= TextFormatFlags.Bottom; break;
			}
			return flags;
		}
	}
}
