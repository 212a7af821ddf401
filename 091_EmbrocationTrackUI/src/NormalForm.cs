using System;
using System.Windows.Forms;

namespace EmbrocationTrack_UI
{
	public partial class NormalForm
	{
		private const string HELPFILE = "msr_embrocationtrack.html";

		// The controls of the form that this window does not show.
		private FZ_CustomControl.GroupPanel _color2, _color4, _color6, _GroupPanel4, _GroupPanel5, _GroupPanel6, _GroupPanel7;
		private FZ_CustomControl.LabelEx _LabelEx1, _LabelEx7;
		private FZ_CustomControl.RadioButtonEx _RadioButtonEx1, _RadioButtonEx2, _RadioButtonEx3, _RadioButtonEx4;
		private FZ_CustomControl.ImageButton _btnEndLine;

		// True once the window is loaded: the change handlers do nothing before.
		private bool bInit = false;
		// 0 while the monochrome settings are shown, 1 the colour settings.
		private int MonoColor = 0;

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

		/// <summary>Redraws the image over the chosen background colour.</summary>
		private void ColorUpdate()
		{
			imgMain.Refresh();
		}

		/// <summary>Checks the colour area that the unit sets ("colorSetArea").</summary>
		private void ColorSelectSetting()
		{
			RadioButton[] areas = { rdArea0, rdArea1, rdArea2, rdArea3, rdArea4, rdArea5, rdArea6, rdArea7 };
			int area = (int)Math.Round(get_UnitDataN("colorSetArea"));
			if (area >= 0 && area < areas.Length)
				areas[area].Checked = true;
		}

		/// <summary>The judgement limits of the length follow the inspection kind: 1 judges the lengths.</summary>
		private void UpdateJudgeControl(int inspectionKind)
		{
			lmtLenLong.Enabled = inspectionKind == 1;
			lmtLenShort.Enabled = inspectionKind == 1;
		}

		private void rdArea_CheckedChanged(object sender, EventArgs e)
		{
			RadioButton area = (RadioButton)sender;
			if (!bInit || !area.Checked)
				return;
			SetUnitData("colorSetArea", int.Parse(area.Name.Substring("rdArea".Length)));
			imgMain.Refresh();
		}

		private void cmbImageKind_SelectedIndexChanged(object sender, EventArgs e)
		{
			if (bInit)
				imgMain.Refresh();
		}

		private void cmbInspectionKind_SelectedIndexChanged(object sender, EventArgs e)
		{
			if (bInit)
				UpdateJudgeControl(cmbInspectionKind.SelectedIndex);
		}

		// The labeling limits are set only while labeling is on.
		private void CheckBoxEx1_CheckStateChanged(object sender, EventArgs e)
		{
			if (bInit)
				LimitBox1.Enabled = CheckBoxEx1.Checked;
		}

		private void LimitBox1_ValueChanged(object sender, EventArgs e)
		{
			if (bInit)
				imgMain.Refresh();
		}

		private void chkOrNot_CheckStateChanged(object sender, EventArgs e)
		{
			if (bInit)
				imgMain.Refresh();
		}

		private void btnClear_Click(object sender, EventArgs e)
		{
			imgMain.Refresh();
		}

		private void btnEndLine_Click(object sender, EventArgs e)
		{
			imgMain.Refresh();
		}

		private void RadioButtonEx3_CheckedChanged(object sender, EventArgs e)
		{
			if (bInit)
				imgMain.Refresh();
		}

		private void RadioButtonEx4_CheckedChanged(object sender, EventArgs e)
		{
			if (bInit)
				imgMain.Refresh();
		}
	}
}
