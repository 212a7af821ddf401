/*
 * A button painted from its images: one while disabled, one while the left button is held
 * (pressed), and one otherwise. An optional icon goes in the middle, then a border and the text. A
 * click first moves focus away from the focused input box and back, then raises Click, then may
 * open DropDownMenu below the button. Space or Enter released while the button has key input run
 * the same click path. Every appearance setter repaints at once.
 */
using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace FZ_CustomControl
{
	/// <summary>
	/// 画像ボタン: a push button drawn with its images (OFF normally, ON while pressed, Disabled when
	/// off) or, where they are not set, as a plain button. A DropDownMenu opens below it on a click.
	/// </summary>
	public class ImageButton : ControlBase
	{
		private ButtonStyle buttonStyle = ButtonStyle.Normal;
		private Color borderColor = Color.Empty;
		private ContentAlignment textAlign = ContentAlignment.MiddleCenter;
		private Image imageEnabledON, imageEnabledOFF, imageDisabled, icon, iconDisabled;
		private ContextMenu dropDownMenu;
		/// <summary>
		/// Set by a left mouse-down and cleared by any mouse-up. It picks the ON image or the
		/// pushed look and shifts the text by one pixel.
		/// </summary>
		private bool pressed;

		public ImageButton()
		{
			this.SetStyle(ControlStyles.ResizeRedraw | ControlStyles.SupportsTransparentBackColor | ControlStyles.OptimizedDoubleBuffer, true);
			// A click leaves the focus where it is (the forms ask which list has it).
			this.SetStyle(ControlStyles.Selectable, false);
		}

		[Browsable(true)]
		public override string Text
		{
			get { return base.Text; }
			set { base.Text = value; this.Invalidate(); }
		}

		public ButtonStyle ButtonStyle { get { return buttonStyle; } set { buttonStyle = value; this.Invalidate(); } }
		public Color BorderColor { get { return borderColor; } set { borderColor = value; this.Invalidate(); } }
		public ContentAlignment TextAlign { get { return textAlign; } set { textAlign = value; this.Invalidate(); } }
		public Image ImageEnabledON { get { return imageEnabledON; } set { imageEnabledON = value; this.Invalidate(); } }
		public Image ImageEnabledOFF { get { return imageEnabledOFF; } set { imageEnabledOFF = value; this.Invalidate(); } }
		public Image ImageDisabled { get { return imageDisabled; } set { imageDisabled = value; this.Invalidate(); } }
		public Image Icon { get { return icon; } set { icon = value; this.Invalidate(); } }
		public Image IconDisabled { get { return iconDisabled; } set { iconDisabled = value; this.Invalidate(); } }
		public ContextMenu DropDownMenu { get { return dropDownMenu; } set { dropDownMenu = value; } }

		/******************/
		/*  マウス操作    */
		/******************/
		protected override void OnMouseDown(MouseEventArgs e)
		{
			if (e.Button == MouseButtons.Left)
			{
				pressed = true;
				this.Invalidate();
			}
			base.OnMouseDown(e);
		}

		protected override void OnMouseUp(MouseEventArgs e)
		{
			pressed = false;
			this.Invalidate();
			base.OnMouseUp(e);
		}

		protected override void OnClick(EventArgs e)
		{
			// The box that has the focus first takes what was typed, as leaving it would; the focus then goes back to it.
			Form form = this.FindForm();
			Control box = form;
			// The walk goes down the chain of ActiveControl through nested containers to the
			// innermost focused control. A control that is not a container ends it.
			while (box is ContainerControl && ((ContainerControl)box).ActiveControl != null)
				box = ((ContainerControl)box).ActiveControl;
			// Nothing is done when no control is active, or when the button itself is; otherwise
			// the focus switch runs before base.OnClick, so Click handlers see the text already
			// taken.
			if (box != null && box != form && box != this)
			{
				form.ActiveControl = this;
				box.Focus();
			}
			base.OnClick(e);
			// The menu opens at the button's bottom-left corner, Point(0, Height), and only when
			// SharedClass.verifyMouseButtons accepts the event for the left button.
			if (dropDownMenu != null && SharedClass.verifyMouseButtons(e, MouseButtons.Left))
				dropDownMenu.Show(this, new Point(0, this.Height));
		}

		protected override void OnKeyUp(KeyEventArgs e)
		{
			base.OnKeyUp(e);
			// The key release calls OnClick with EventArgs.Empty, so the focus step and Click run
			// as for a mouse click.
			if (e.KeyCode == Keys.Space || e.KeyCode == Keys.Enter)
				this.OnClick(EventArgs.Empty);
		}

		/********/
		/*  描く  */
		/********/
		protected override void OnPaint(PaintEventArgs e)
		{
			try
			{
				base.OnPaint(e);
				Rectangle rect = this.ClientRectangle;
				// Disabled uses ImageDisabled, falling back to OFF. Pressed uses ON, falling back
				// to OFF. Otherwise OFF is used. With no image, a system button is drawn in the
				// matching state, unless the control has zero width or height.
				Image back = !this.Enabled ? (imageDisabled ?? imageEnabledOFF) : (pressed ? (imageEnabledON ?? imageEnabledOFF) : imageEnabledOFF);
				if (back != null)
					e.Graphics.DrawImage(back, rect);
				else if (rect.Width > 0 && rect.Height > 0)
					ControlPaint.DrawButton(e.Graphics, rect, !this.Enabled ? ButtonState.Inactive : (pressed ? ButtonState.Pushed : ButtonState.Normal));

				// The icon is centred at its own size: a 16x16 icon on a 48x32 button lands at
				// (16, 8).
				Image ico = this.Enabled ? icon : (iconDisabled ?? icon);
				if (ico != null)
					e.Graphics.DrawImage(ico, (rect.Width - ico.Width) / 2, (rect.Height - ico.Height) / 2, ico.Width, ico.Height);

				// Empty or Transparent means no border. The rectangle is one pixel smaller so that
				// its right and bottom edges fall inside the control.
				if (borderColor != Color.Empty && borderColor != Color.Transparent)
				{
					using (Pen pen = new Pen(borderColor))
						e.Graphics.DrawRectangle(pen, 0, 0, rect.Width - 1, rect.Height - 1);
				}

				Color fore = this.Enabled ? this.ForeColor : SystemColors.GrayText;
				if (pressed)
					rect.Offset(1, 1);
				// Alignment flags come from LabelEx.ToTextFormat; WordBreak wraps long text within
				// the button.
				TextRenderer.DrawText(e.Graphics, this.Text, this.Font, rect, fore, LabelEx.ToTextFormat(textAlign) | TextFormatFlags.WordBreak);
			}
			catch (OutOfMemoryException exp)
			{
				SharedClass.ExceptionOutOfMemory(exp);
			}
		}
	}
}
