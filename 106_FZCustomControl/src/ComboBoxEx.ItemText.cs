using System;

namespace FZ_CustomControl
{
	public partial class ComboBoxEx
	{
		/// <summary>An item "##key" shows the text of key in the table of the form that opens it.</summary>
		protected override void OnHandleCreated(EventArgs e)
		{
			base.OnHandleCreated(e);
			for (int i = 0; i < this.Items.Count; i++)
			{
				string item = this.Items[i] as string;
				if (item != null && item.StartsWith("##"))
					this.Items[i] = ControlBase.GetFormText(this, item.Substring(2));
			}
		}
	}
}
