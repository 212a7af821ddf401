using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace FZ_CustomControl
{
	/// <summary>
	/// コンボボックス: selects the item of the unit's value (its index; its text where DataType is a
	/// string type); a user's choice is written back.
	/// </summary>
	public partial class ComboBoxEx : ComboBox
	{
		private UnitDataLink link = new UnitDataLink();
		private bool loading;

		[DefaultValue(-1)]
		public int UnitNo { get { return link.UnitNo; } set { link.UnitNo = value; RefreshData(); } }
		[DefaultValue("")]
		public string DataIdent { get { return link.DataIdent; } set { link.DataIdent = value ?? ""; RefreshData(); } }
		public DATATYPE DataType { get { return link.DataType; } set { link.DataType = value; RefreshData(); } }
		public Control RefreshWindow { get { return link.RefreshWindow; } set { link.RefreshWindow = value; } }

		/// <summary>Selects the item of the unit's value.</summary>
		private void RefreshData()
		{
			if (!link.IsBound)
				return;
			loading = true;
			try
			{
				if (link.IsString)
					this.SelectedIndex = this.FindStringExact(link.Read(""));
				else
				{
					int index = (int)Math.Round(link.Read((double)this.SelectedIndex));
					if (index >= -1 && index < this.Items.Count)
						this.SelectedIndex = index;
				}
			}
			finally
			{
				loading = false;
			}
		}

		protected override void OnSelectedIndexChanged(EventArgs e)
		{
			if (!loading && this.SelectedIndex >= 0)
			{
				int result = link.IsString ? link.Write(this.GetItemText(this.SelectedItem)) : link.Write((double)this.SelectedIndex);
				if (result != 0)
				{
					RefreshData();
					return;
				}
			}
			base.OnSelectedIndexChanged(e);
		}

		protected override void OnCreateControl()
		{
			base.OnCreateControl();
			RefreshData();
		}
	}
}
