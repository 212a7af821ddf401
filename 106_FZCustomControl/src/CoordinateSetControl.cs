using System;
using System.Drawing;
using System.Windows.Forms;

namespace FZ_CustomControl
{
	/// <summary>
	/// 座標設定: whether the output coordinates are taken after calibration and after scroll
	/// correction, each a check box; CalibrationModeSupport and ScrollModeSupport show or hide them.
	/// </summary>
	public partial class CoordinateSetControl : ControlBase
	{
		protected CheckBoxEx chkCalibration;
		protected CheckBoxEx chkScroll;

		public CoordinateSetControl()
		{
			this.chkCalibration = new CheckBoxEx();
			this.chkScroll = new CheckBoxEx();
			this.chkCalibration.Name = "chkCalibration";
			this.chkScroll.Name = "chkScroll";
			this.chkCalibration.Text = GetControlText("Calibration", "Calibration");
			this.chkScroll.Text = GetControlText("Scroll", "Scroll");
			this.chkCalibration.Dock = DockStyle.Top;
			this.chkScroll.Dock = DockStyle.Top;
			this.chkCalibration.Visible = false;
			this.chkScroll.Visible = false;
			this.Controls.Add(this.chkScroll);
			this.Controls.Add(this.chkCalibration);
			this.Size = new Size(240, 52);
		}

		public bool CalibrationModeSupport { get { return chkCalibration.Visible; } set { chkCalibration.Visible = value; } }
		public bool ScrollModeSupport { get { return chkScroll.Visible; } set { chkScroll.Visible = value; } }
	}
}
