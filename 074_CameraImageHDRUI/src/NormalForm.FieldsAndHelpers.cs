using System;
using System.Drawing;
using System.Globalization;
using System.Windows.Forms;

namespace CameraImageHDR_UI
{
	public partial class NormalForm
	{
		private const string HELPFILE = "img_hdr_image.html";

		// The cameras the controller takes (0 .. UseCameraNoMax - 1).
		private int UseCameraNoMax = 4;
		private int maxCameraCount;
		private int overCameraNo;
		private int iCameraNo;
		private int prevCameraNo;
		// 1 analog, 2 IEEE1394, any other value digital cameras.
		private int iMachineKind = 0;
		private int iLenzkind;
		private int iCameraColor;
		private bool existCameraImage;
		// The magnification and origin of the image shown for each camera.
		private bool[] bSetMagnification = new bool[0];
		private double[] magnification = new double[0];
		private Point[] pointOrigin = new Point[0];
		// True while the image is frozen (not through).
		private bool bMode;
		// True once the window is loaded: the buttons and tabs do nothing before.
		private bool bInit = false;
		private int _updateFlag;
		private bool bAddParamEditMode;
		// The white balance texts are written with a '.' decimal point.
		private CultureInfo ci = CultureInfo.InvariantCulture;
		private double zoom_tmp, zoom_set, focus_tmp, focus_set, ailis_tmp, ailis_set;

		public NormalForm()
		{
			InitializeComponent();
			this.Load += new EventHandler(this.NormalForm_Load);
			this.tcNormal2.SelectedIndexChanged += new EventHandler(this.tcNormal2_SelectedIndexChanged);
		}

		protected override void Dispose(bool disposing)
		{
			if (disposing && components != null)
				components.Dispose();
			base.Dispose(disposing);
		}

		/// <summary>The camera chosen becomes the unit's camera, and its settings are shown.</summary>
		private void cmbCameraNo_SelectedIndexChanged(object sender, EventArgs e)
		{
			if (!bInit || cmbCameraNo.SelectedValue == null)
				return;
			iCameraNo = (int)cmbCameraNo.SelectedValue;
			set_UnitDataN("cameraNo", iCameraNo);
			DataLoad();
		}

		/// <summary>The HDR combine settings are made only on the first camera image of a camera.</summary>
		private void setRadCombineEnable()
		{
			grppnlCombineSetting.Enabled = !existCameraImage;
		}

		/// <summary>Shows the camera image through (live) or frozen.</summary>
		private void ChangeThroughDisp(bool through)
		{
			imgMain.throughDisp = through;
			imgHistgram.throughDisp = through;
			imgMain.Refresh();
		}

		/// <summary>Shows the white balance the camera holds now.</summary>
		private void UpdateWhiteBalanceState()
		{
			setWhiteBalanceLimit();
		}

		private void tmrWhiteBalance_Tick(object sender, EventArgs e)
		{
			UpdateWhiteBalanceState();
		}

		/// <summary>The common lens parameters are shown for a camera with a lens (CameraType 0).</summary>
		private void DispCommonParam()
		{
			grpLenSet3.Visible = get_UnitDataN("CameraType") == 0.0;
		}

		/// <summary>The point list or the point/origin/magnification entry, as the method chosen.</summary>
		private void setModePanelVisible()
		{
			grpDispImage.Visible = rdoVal.Checked;
		}

		/// <summary>The lens is set on the first camera image of a camera only, and where it has a lens.</summary>
		private void setAdjustEnable()
		{
			grpLenSet2.Enabled = !existCameraImage;
			btnAutoSetFocusC.Enabled = iLenzkind != 0;
			btnAutoSetAilisC.Enabled = iLenzkind != 0;
		}

		/// <summary>The shutter is set on the first camera image of a camera only.</summary>
		private void setValShutterEnable()
		{
			ctrlCameraSettingDigital.Enabled = !existCameraImage;
		}

		/// <summary>Shows the calibration points that the unit holds ("calibPoint&lt;n&gt;" = "x,y,actualX,actualY").</summary>
		private void UpdateCalibPara()
		{
			lstPointSet.Items.Clear();
			for (int i = 0; ; i++)
			{
				string point = "";
				if (GetUnitData("calibPoint" + i.ToString(), ref point) != 0 || point == "")
					break;
				string[] values = point.Split(',');
				ListViewItem row = lstPointSet.Items.Add(i.ToString());
				row.SubItems.Add(values.Length >= 2 ? values[0] + "," + values[1] : point);
				row.SubItems.Add(values.Length >= 4 ? values[2] + "," + values[3] : "");
			}
			btnMakeCalib.Enabled = lstPointSet.Items.Count >= 2;
		}

		/// <summary>Shows the camera's additional (feature) parameters that the unit holds.</summary>
		private void GetAdditionalParam()
		{
			lblFeatureCurrentParam.Text = get_UnitDataS("additionalParam");
		}
	}
}
