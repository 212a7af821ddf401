using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace FZ_CustomControl
{
	/// <summary>
	/// A text bound to the unit's string value, typed in or picked with the button beside it
	/// (keyboard, file or folder). A text that Accept refuses is dropped and the old one shown.
	/// </summary>
	public abstract class TextButtonBox : ControlBase
	{
		protected TextBox textValue;
		protected ImageButton btnSelect;
		private string value = "";
		private System.EventHandler valueChanged;

		public event System.EventHandler ValueChanged
		{
			add { valueChanged = (System.EventHandler)System.Delegate.Combine(valueChanged, value); }
			remove { valueChanged = (System.EventHandler)System.Delegate.Remove(valueChanged, value); }
		}

		protected TextButtonBox()
		{
			this.textValue = new TextBox();
			this.btnSelect = new ImageButton();
			this.textValue.Dock = DockStyle.Fill;
			this.textValue.Name = "textValue";
			this.textValue.KeyDown += new KeyEventHandler(this.textValue_KeyDown);
			this.textValue.Leave += delegate(object s, EventArgs e) { SetValue(textValue.Text); };
			this.btnSelect.Dock = DockStyle.Right;
			this.btnSelect.Width = 28;
			this.btnSelect.Text = "...";
			this.btnSelect.Name = "btnSelect";
			this.btnSelect.Click += delegate(object s, EventArgs e)
			{
				if (SharedClass.verifyMouseButtons(e, MouseButtons.Left))
				{
					string picked = Select(value);
					if (picked != null)
						SetValue(picked);
				}
			};
			this.Controls.Add(this.btnSelect);
			this.Controls.Add(this.textValue);
			this.textValue.BringToFront();
			this.Size = new Size(200, 22);
		}

		/// <summary>The text shown and kept.</summary>
		protected string TextValue
		{
			get { return value; }
			set { SetValue(value); }
		}

		/// <summary>The text is kept as a text, whatever data type the form gives.</summary>
		protected override void OnChangeDataType()
		{
			if (DataType != DATATYPE.STRING)
				DataType = DATATYPE.STRING;
		}

		/// <summary>Lets the user pick a new text (null: nothing picked).</summary>
		protected abstract string Select(string current);

		/// <summary>False where the text may not be taken.</summary>
		protected virtual bool Accept(string text)
		{
			return true;
		}

		/// <summary>
		/// Takes a new text: refused (false) where Accept refuses it; a change is written to the unit
		/// and raises ValueChanged unless StopChangeEvent is set.
		/// </summary>
		protected bool SetValue(string newValue)
		{
			newValue = newValue ?? "";
			if (!Accept(newValue))
			{
				textValue.Text = value;
				return false;
			}
			if (newValue == value)
			{
				textValue.Text = value;
				return true;
			}
			value = newValue;
			textValue.Text = value;
			if (StopChangeEvent)
				return true;
			if (TrySetData(value) != 0)
			{
				RefreshData();
				return false;
			}
			if (valueChanged != null)
				valueChanged(this, EventArgs.Empty);
			return true;
		}

		private void textValue_KeyDown(object sender, KeyEventArgs e)
		{
			if (e.KeyCode == Keys.Enter && !textValue.Multiline)
			{
				SetValue(textValue.Text);
				e.Handled = true;
			}
		}

		protected override void GetDataProc()
		{
			SetValue(GetData(value));
			base.GetDataProc();
		}

		protected override void OnEnabledChanged(EventArgs e)
		{
			textValue.Enabled = this.Enabled;
			btnSelect.Enabled = this.Enabled;
			base.OnEnabledChanged(e);
		}

		public override Color BackColor
		{
			get { return base.BackColor; }
			set { base.BackColor = value; if (textValue != null && value != Color.Transparent) textValue.BackColor = value; }
		}
	}
}
