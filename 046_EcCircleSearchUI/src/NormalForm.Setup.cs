using System;
using System.Windows.Forms;

namespace EcCircleSearch_UI
{
	public partial class NormalForm
	{
		private const string HELPFILE = "msr_eccirclesearch.html";
		// The range of a coordinate.
		private const double RESOLUTION_MAX = 99999.9999;
		private const double RESOLUTION_MIN = -99999.9999;

		// True once the window is loaded: a tab change before it moves nothing.
		private bool bInit = false;
		// How the model is registered: 0 model, 1 edge ("registMode").
		private int iRegistMode = 0;
		// The figure numbers of the search area and the small search area.
		private int iSerchFigNo;
		private int iSmallSerchFigNo;

		public NormalForm()
		{
			InitializeComponent();
			this.Load += new EventHandler(this.NormalForm_Load);
			this.tcNormal.SelectedIndexChanged += new EventHandler(this.tcNormal_SelectedIndexChanged);
		}

		protected override void Dispose(bool disposing)
		{
			if (disposing && components != null)
				components.Dispose();
			base.Dispose(disposing);
		}

		/// <summary>Shows the unit's registration mode and its output coordinates.</summary>
		private void DataLoad()
		{
			this.iRegistMode = (int)Math.Round(get_UnitDataN("registMode"));
			this.lblOutPutValueX.Text = get_UnitDataN("X").ToString("f4");
			this.lblOutPutValueY.Text = get_UnitDataN("Y").ToString("f4");
		}

		/// <summary>Shows the edge image of the model (edge registration).</summary>
		private void EdgeDisp()
		{
			this.grpEdge.Visible = true;
			this.imgMain.subNo = 1;
		}

		/// <summary>Shows the model image (model registration).</summary>
		private void ModelDisp()
		{
			this.grpEdge.Visible = false;
			this.imgMain.subNo = 0;
		}

		/// <summary>The reference is set directly or taken from the reference unit, as the radios choose.</summary>
		private void RefreshRefControl()
		{
			this.grpRefUnit.Enabled = this.rdoRefUnitType.Checked;
			this.stdsetRefPos.Enabled = !this.rdoRefUnitType.Checked;
		}

		/// <summary>Shows the reference position that the unit holds.</summary>
		private void RefreshReferenceResult()
		{
			this.lblPosition.Text = "(" + get_UnitDataN("refX").ToString("f4") + ", " + get_UnitDataN("refY").ToString("f4") + ")";
		}

		// The single and the multi search share the circle width, radius and out-of-area setting.
		private void ValCirclewidth1_ValueChanged(object sender, EventArgs e)
		{
			this.ValCirclewidth2.Value = this.ValCirclewidth1.Value;
		}

		private void ValCirclewidth2_ValueChanged(object sender, EventArgs e)
		{
			this.ValCirclewidth1.Value = this.ValCirclewidth2.Value;
		}

		private void ValRadius1_ValueChanged(object sender, EventArgs e)
		{
			this.ValRadius2.Value = this.ValRadius1.Value;
		}

		private void ValRadius2_ValueChanged(object sender, EventArgs e)
		{
			this.ValRadius1.Value = this.ValRadius2.Value;
		}

		private void chkAdvancedSetting1_CheckStateChanged(object sender, EventArgs e)
		{
			this.ValgroupingDistance1.Enabled = this.chkAdvancedSetting1.Checked;
		}

		private void chkSingleOutAreaRemove_CheckStateChanged(object sender, EventArgs e)
		{
			this.chkMultiOutAreaRemove.Checked = this.chkSingleOutAreaRemove.Checked;
		}

		private void chkMultiOutAreaRemove_CheckStateChanged(object sender, EventArgs e)
		{
			this.chkSingleOutAreaRemove.Checked = this.chkMultiOutAreaRemove.Checked;
		}

		private void rdoRefDirectType_CheckedChanged(object sender, EventArgs e)
		{
			this.RefreshRefControl();
		}
	}
}
