/*
 * Holds a components container that only its private InitializeComponent creates.
 */
using System.ComponentModel;
using System.Windows.Forms;

namespace FZ_CustomControl
{
	internal class UnitFLow
	{
		private System.ComponentModel.IContainer components;

		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
		}

		public UnitFLow()
		{
		}
	}
}
