using System;
using System.ComponentModel;
using System.Drawing;
using System.Globalization;
using System.Windows.Forms;

namespace FZ_CustomControl
{
	/// <summary>
	/// 数値入力ボックス: a number between MinValue and MaxValue with DecimalDigits decimals, bound
	/// to the unit's value. A typed text that is no number or lies out of range is refused and the
	/// box shows the value it had.
	/// </summary>
	public class NumericBox : ControlBase
	{
		protected TextBox textValue;
		private double value = 0;
		private double minValue = 0;
		private double maxValue = 100;
		private int decimalDigits = 0;
		private System.EventHandler valueChanged;

		public event System.EventHandler ValueChanged
		{
			add { valueChanged = (System.EventHandler)System.Delegate.Combine(valueChanged, value); }
			remove { valueChanged = (System.EventHandler)System.Delegate.Remove(valueChanged, value); }
		}

		public NumericBox()
		{
			this.textValue = new TextBox();
			this.textValue.Dock = DockStyle.Fill;
			this.textValue.TextAlign = HorizontalAlignment.Right;
			this.textValue.Name = "textValue";
			this.textValue.KeyDown += new KeyEventHandler(this.textValue_KeyDown);
			this.textValue.Leave += new EventHandler(this.textValue_Leave);
			this.Controls.Add(this.textValue);
			this.Size = new Size(80, 20);
			ShowValue();
		}

		public double Value
		{
			get { return value; }
			set { SetValue(value); }
		}

		/// <summary>The value shown (the same as Value).</summary>
		public double Measurement
		{
			get { return Value; }
			set { Value = value; }
		}

		public double MinValue
		{
			get { return minValue; }
			set { minValue = value; }
		}

		public double MaxValue
		{
			get { return maxValue; }
			set { maxValue = value; }
		}

		public int DecimalDigits
		{
			get { return decimalDigits; }
			set { decimalDigits = Math.Max(0, Math.Min(15, value)); ShowValue(); }
		}

		public override Color BackColor
		{
			get { return base.BackColor; }
			set { base.BackColor = value; if (textValue != null && value != Color.Transparent) textValue.BackColor = value; }
		}

		public override Color ForeColor
		{
			get { return base.ForeColor; }
			set { base.ForeColor = value; if (textValue != null) textValue.ForeColor = value; }
		}

		/// <summary>
		/// Takes a new value: refused (false) where it lies outside MinValue..MaxValue; a change is
		/// written to the unit and raises ValueChanged unless StopChangeEvent is set.
		/// </summary>
		protected bool SetValue(double newValue)
		{
			newValue = Math.Round(newValue, decimalDigits);
			if (newValue < minValue || newValue > maxValue)
			{
				ShowValue();
				return false;
			}
			if (newValue == value)
			{
				ShowValue();
				return true;
			}
			value = newValue;
			ShowValue();
			if (StopChangeEvent)
				return true;
			if (TrySetData(value) != 0)
			{
				// The platform refused the value: the stored one is shown again.
				RefreshData();
				return false;
			}
			if (valueChanged != null)
				valueChanged(this, EventArgs.Empty);
			return true;
		}

		protected void ShowValue()
		{
			if (textValue != null)
				textValue.Text = value.ToString("F" + decimalDigits.ToString(), CultureInfo.InvariantCulture);
		}

		/// <summary>Takes the typed text; refused where it is no number.</summary>
		protected bool CommitText()
		{
			double typed;
			if (!double.TryParse(textValue.Text, NumberStyles.Float, CultureInfo.InvariantCulture, out typed))
			{
				ShowValue();
				return false;
			}
			return SetValue(typed);
		}

		private void textValue_KeyDown(object sender, KeyEventArgs e)
		{
			if (e.KeyCode == Keys.Enter)
			{
				CommitText();
				e.Handled = true;
			}
			else if (e.KeyCode == Keys.Escape)
				ShowValue();
		}

		private void textValue_Leave(object sender, EventArgs e)
		{
			CommitText();
		}

		/**************/
		/*  データ取得  */
		/**************/
		protected override void GetDataProc()
		{
			SetValue(GetData(value));
			base.GetDataProc();
		}

		protected override void OnEnabledChanged(EventArgs e)
		{
			textValue.Enabled = this.Enabled;
			base.OnEnabledChanged(e);
		}
	}
}
