using System;
using System.Drawing;
using System.Windows.Forms;

namespace FZ_CustomControl
{
	/// <summary>
	/// 上下限設定: a lower and an upper number, each bound to the unit's value of DataIdentLow and
	/// DataIdentUpp. A typed value outside MinValue..MaxValue is refused. ValueChangedLow/Upp are
	/// raised for each change once the control is created, unless StopChangeEvent is set (the value
	/// is written all the same): the designer sets the values before StopChangeEvent.
	/// </summary>
	public partial class LimitBox : ControlBase
	{
		protected NumericBox boxLow;
		protected NumericBox boxUpp;
		private System.EventHandler valueChangedLow;
		private System.EventHandler valueChangedUpp;

		public event System.EventHandler ValueChangedLow
		{
			add { valueChangedLow = (System.EventHandler)System.Delegate.Combine(valueChangedLow, value); }
			remove { valueChangedLow = (System.EventHandler)System.Delegate.Remove(valueChangedLow, value); }
		}

		public event System.EventHandler ValueChangedUpp
		{
			add { valueChangedUpp = (System.EventHandler)System.Delegate.Combine(valueChangedUpp, value); }
			remove { valueChangedUpp = (System.EventHandler)System.Delegate.Remove(valueChangedUpp, value); }
		}

		public LimitBox()
		{
			this.boxLow = new NumericBox();
			this.boxUpp = new NumericBox();
			this.boxLow.Name = "boxLow";
			this.boxUpp.Name = "boxUpp";
			this.boxLow.Dock = DockStyle.Left;
			this.boxUpp.Dock = DockStyle.Right;
			this.boxLow.ValueChanged += delegate(object s, EventArgs e) { if (!StopChangeEvent && Created && valueChangedLow != null) valueChangedLow(this, e); };
			this.boxUpp.ValueChanged += delegate(object s, EventArgs e) { if (!StopChangeEvent && Created && valueChangedUpp != null) valueChangedUpp(this, e); };
			this.Controls.Add(this.boxLow);
			this.Controls.Add(this.boxUpp);
			this.Size = new Size(180, 22);
		}

		public string DataIdentLow { get { return boxLow.DataIdent; } set { boxLow.DataIdent = value; } }
		public string DataIdentUpp { get { return boxUpp.DataIdent; } set { boxUpp.DataIdent = value; } }
		public double LowValue { get { return boxLow.Value; } set { boxLow.Value = value; } }
		public double UppValue { get { return boxUpp.Value; } set { boxUpp.Value = value; } }
		public double MinValue { get { return boxLow.MinValue; } set { boxLow.MinValue = value; boxUpp.MinValue = value; } }
		public double MaxValue { get { return boxLow.MaxValue; } set { boxLow.MaxValue = value; boxUpp.MaxValue = value; } }
		public int DecimalDigits { get { return boxLow.DecimalDigits; } set { boxLow.DecimalDigits = value; boxUpp.DecimalDigits = value; } }
		public ARRAYSTYLE ArrayMode { get; set; }
		public bool ZeroPaddingIgnored { get; set; }

		protected override void OnChangeDataIdent()
		{
			boxLow.UnitNo = UnitNo;
			boxUpp.UnitNo = UnitNo;
			base.OnChangeDataIdent();
		}

		protected override void OnChangeDataType()
		{
			boxLow.DataType = DataType;
			boxUpp.DataType = DataType;
			base.OnChangeDataType();
		}

		protected override void OnEnabledChanged(EventArgs e)
		{
			boxLow.Enabled = this.Enabled;
			boxUpp.Enabled = this.Enabled;
			base.OnEnabledChanged(e);
		}
	}

	/// <summary>上下限スライダー: a LimitBox whose values also step by SmallChange.</summary>
	public partial class LimitSlider : LimitBox
	{
		public double SmallChange { get; set; }
	}
}
