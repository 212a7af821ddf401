using System.Drawing;

namespace ShapeSearch3_UI
{
	/// <summary>The nonstop setting window of the item: it holds no setting of its own.</summary>
	public partial class NonstopForm : ProcItemForm.ProcItemForm
	{
		public NonstopForm()
		{
			this.ClientSize = new Size(400, 300);
			this.Name = "NonstopForm";
			this.Text = "Shape Search III (Nonstop)";
		}
	}
}
