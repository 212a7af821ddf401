/*
 * A radio button bound through a UnitDataLink to one unit value: it is checked exactly when the
 * stored value equals Value, and checking it writes Value back. RefreshData reloads the check
 * state whenever UnitNo, DataIdent or Value changes and once the control is created. The loading
 * flag marks those reloads, so they neither write to the unit nor raise CheckedChanged.
 */
using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace FZ_CustomControl
{
	/// <summary>
	/// ラジオボタン: checked where the unit's value is Value; checking it writes Value.
	/// </summary>
	public class RadioButtonEx : RadioButton
	{
		private UnitDataLink link = new UnitDataLink();
		private string textIdent = "";
		private int value = 0;
		private bool transparentBackground = false;
		private bool loading;

		[DefaultValue(-1)]
		public int UnitNo { get { return link.UnitNo; } set { link.UnitNo = value; RefreshData(); } }
		[DefaultValue("")]
		public string DataIdent { get { return link.DataIdent; } set { link.DataIdent = value ?? ""; RefreshData(); } }
		public DATATYPE DataType { get { return link.DataType; } set { link.DataType = value; } }
		public Control RefreshWindow { get { return link.RefreshWindow; } set { link.RefreshWindow = value; } }
		public int Value { get { return value; } set { this.value = value; RefreshData(); } }

		public bool TransparentBackground
		{
			get { return transparentBackground; }
			set { transparentBackground = value; if (value) this.BackColor = Color.Transparent; }
		}

		[DefaultValue("")]
		public string TextIdent
		{
			get { return textIdent; }
			set { textIdent = value ?? ""; RefreshText(); }
		}

		private void RefreshText()
		{
			string text = ControlBase.GetFormText(this, textIdent);
			if (!string.IsNullOrEmpty(text))
				this.Text = text;
		}

		private void RefreshData()
		{
			if (!link.IsBound)
				return;
			loading = true;
			try
			{
				// NaN compares unequal to every int, so if the read gives back the NaN passed in,
				// the button ends unchecked.
				this.Checked = link.Read(double.NaN) == value;
			}
			finally
			{
				loading = false;
			}
		}

		protected override void OnCheckedChanged(EventArgs e)
		{
			// Only a check made by the user writes. A write refused by the platform (a nonzero
			// result) reloads the check state from the stored value, and no event is raised.
			if (!loading && this.Checked && link.Write((double)value) != 0)
			{
				RefreshData();
				return;
			}
			// Showing the unit's value is no change by the user: no event.
			if (!loading)
				base.OnCheckedChanged(e);
		}

		protected override void OnCreateControl()
		{
			base.OnCreateControl();
			RefreshText();
			ControlBase.RefreshTextAfterLoad(this, textIdent, RefreshText);
			// The data is read after the text is set up; later reads come from the UnitNo,
			// DataIdent and Value setters.
			RefreshData();
		}
	}
}
