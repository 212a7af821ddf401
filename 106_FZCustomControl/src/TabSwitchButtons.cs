/*
 * Builds one ImageButton for each tab page not tagged "NOT", laid side by side from the left at
 * ButtonWidth, each tagged with its page index. MakeButtons rebuilds them when the tab control or
 * the width changes. RefreshButtons restyles them when an image changes or the tab control's
 * selection changes. A button click sets SelectedIndex, which comes back through
 * SelectedIndexChanged to restyle the buttons.
 */
using System;
using System.Drawing;
using System.Windows.Forms;

namespace FZ_CustomControl
{
	/// <summary>
	/// タブ切替ボタン: one button per page of TabControl (the page's text); a click shows that page,
	/// whose button then shows ButtonImageON (the others ButtonImageOFF, ButtonImageDisabled when off).
	/// </summary>
	public class TabSwitchButtons : Panel
	{
		private TabControl tabControl;
		private int buttonWidth = 80;
		private Image buttonImageON, buttonImageOFF, buttonImageDisabled;

		public Image ButtonImageON { get { return buttonImageON; } set { buttonImageON = value; RefreshButtons(); } }
		public Image ButtonImageOFF { get { return buttonImageOFF; } set { buttonImageOFF = value; RefreshButtons(); } }
		public Image ButtonImageDisabled { get { return buttonImageDisabled; } set { buttonImageDisabled = value; RefreshButtons(); } }
		/// <summary>
		/// The width is held at 1 or more, and the buttons are rebuilt at the new width.
		/// </summary>
		public int ButtonWidth { get { return buttonWidth; } set { buttonWidth = Math.Max(1, value); MakeButtons(); } }

		public TabControl TabControl
		{
			get { return tabControl; }
			set
			{
				if (tabControl != null)
					tabControl.SelectedIndexChanged -= tabControl_SelectedIndexChanged;
				tabControl = value;
				if (tabControl != null)
					tabControl.SelectedIndexChanged += tabControl_SelectedIndexChanged;
				MakeButtons();
			}
		}

		private void MakeButtons()
		{
			this.SuspendLayout();
			// Disposing a child removes it from Controls, so the loop ends when none are left.
			while (this.Controls.Count > 0)
				this.Controls[0].Dispose();
			if (tabControl != null)
			{
				int left = 0;
				for (int i = 0; i < tabControl.TabPages.Count; i++)
				{
					// A page tagged "NOT" gets no button: the form hides it.
					if ("NOT".Equals(tabControl.TabPages[i].Tag))
						continue;
					ImageButton button = new ImageButton();
					button.Text = tabControl.TabPages[i].Text;
					// The tag is the page index, not the button's position: with page 1 tagged
					// "NOT", the buttons carry 0 and 2 and sit at left 0 and 80.
					button.Tag = i;
					// The height is the panel's at build time; the top and bottom anchors follow
					// later resizes.
					button.Bounds = new Rectangle(left, 0, buttonWidth, this.Height);
					left += buttonWidth;
					button.Anchor = AnchorStyles.Top | AnchorStyles.Bottom | AnchorStyles.Left;
					button.Click += button_Click;
					this.Controls.Add(button);
				}
			}
			this.ResumeLayout();
			RefreshButtons();
		}

		private void RefreshButtons()
		{
			// With no tab control this is -1, so no button counts as selected.
			int selected = tabControl == null ? -1 : tabControl.SelectedIndex;
			foreach (Control c in this.Controls)
			{
				ImageButton button = c as ImageButton;
				if (button == null)
					continue;
				bool on = (int)button.Tag == selected;
				// The selected button shows ButtonImageON in its off slot, or ButtonImageOFF where
				// there is no on image, and gets a highlight border.
				button.ImageEnabledOFF = on ? (buttonImageON ?? buttonImageOFF) : buttonImageOFF;
				button.ImageEnabledON = buttonImageON;
				button.ImageDisabled = buttonImageDisabled;
				button.BorderColor = on ? SystemColors.Highlight : Color.Empty;
			}
		}

		private void button_Click(object sender, EventArgs e)
		{
			// A keyboard click passes the check as well as a left click.
			if (tabControl != null && SharedClass.verifyMouseButtons(e, MouseButtons.Left))
				tabControl.SelectedIndex = (int)((Control)sender).Tag;
		}

		private void tabControl_SelectedIndexChanged(object sender, EventArgs e)
		{
			RefreshButtons();
		}
	}
}
