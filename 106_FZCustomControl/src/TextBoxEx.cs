using System;
using System.ComponentModel;
using System.Windows.Forms;

namespace FZ_CustomControl
{
	/// <summary>
	/// テキストボックス: shows the unit's value named DataIdent; the text the user leaves in the box is
	/// written back (a value the unit refuses brings the stored one back).
	/// </summary>
	public partial class TextBoxEx : TextBox
	{
		private UnitDataLink link = new UnitDataLink();
		private string textIdent = "";

		[DefaultValue(-1)]
		public int UnitNo { get { return link.UnitNo; } set { link.UnitNo = value; RefreshData(); } }

		[DefaultValue("")]
		public string DataIdent { get { return link.DataIdent; } set { link.DataIdent = value ?? ""; RefreshData(); } }

		public DATATYPE DataType { get { return link.DataType; } set { link.DataType = value; } }

		public Control RefreshWindow { get { return link.RefreshWindow; } set { link.RefreshWindow = value; } }

		[DefaultValue("")]
		public string TextIdent
		{
			get { return textIdent; }
			set
			{
				textIdent = value ?? "";
				string text = ControlBase.GetFormText(this, textIdent);
				if (!string.IsNullOrEmpty(text))
					this.Text = text;
			}
		}

		private void RefreshData()
		{
			if (link.IsBound)
				this.Text = link.Read(this.Text);
		}

		protected override void OnValidated(EventArgs e)
		{
			if (link.IsBound && link.Write(this.Text) != 0)
				RefreshData();
			base.OnValidated(e);
		}

		protected override void OnCreateControl()
		{
			base.OnCreateControl();
			RefreshData();
		}
	}
}
