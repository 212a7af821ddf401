using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace FZ_CustomControl
{
	/// <summary>
	/// チェックボックス: checked where the unit's value is ValueOn; a user's check writes ValueOn,
	/// an uncheck ValueOff.
	/// </summary>
	public class CheckBoxEx : CheckBox
	{
		private UnitDataLink link = new UnitDataLink();
		private string textIdent = "";
		private int valueOn = 1;
		private int valueOff = 0;
		private bool loading;

		[DefaultValue(-1)]
		public int UnitNo { get { return link.UnitNo; } set { link.UnitNo = value; RefreshData(); } }
		[DefaultValue("")]
		public string DataIdent { get { return link.DataIdent; } set { link.DataIdent = value ?? ""; RefreshData(); } }
		public DATATYPE DataType { get { return link.DataType; } set { link.DataType = value; } }
		public Control RefreshWindow { get { return link.RefreshWindow; } set { link.RefreshWindow = value; } }
		public int ValueOn { get { return valueOn; } set { valueOn = value; RefreshData(); } }
		public int ValueOff { get { return valueOff; } set { valueOff = value; RefreshData(); } }

		[DefaultValue("")]
		public string TextIdent
		{
			get { return textIdent; }
			set { textIdent = value ?? ""; RefreshText(); }
		}

		/// <summary>Set through CheckState, so that CheckStateChanged follows as on .NET (Mono's Checked raises only CheckedChanged).</summary>
		public new bool Checked
		{
			get { return base.Checked; }
			set { this.CheckState = value ? CheckState.Checked : CheckState.Unchecked; }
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
				this.Checked = link.Read((double)(this.Checked ? valueOn : valueOff)) == valueOn;
			}
			finally
			{
				loading = false;
			}
		}

		protected override void OnCheckedChanged(EventArgs e)
		{
			if (!loading && link.Write((double)(this.Checked ? valueOn : valueOff)) != 0)
			{
				RefreshData();
				return;
			}
			// Showing the unit's value is no change by the user: no event.
			if (!loading)
				base.OnCheckedChanged(e);
		}

		protected override void OnCheckStateChanged(EventArgs e)
		{
			// No change event while the window is being built: the designer sets the state before
			// the window's lists are filled.
			Form form = FindForm();
			if (!loading && form != null && form.Visible)
				base.OnCheckStateChanged(e);
		}

		protected override void OnCreateControl()
		{
			base.OnCreateControl();
			RefreshText();
			ControlBase.RefreshTextAfterLoad(this, textIdent, RefreshText);
			RefreshData();
		}
	}
}
