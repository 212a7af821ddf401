using System;
using System.Windows.Forms;
using FZ_CustomControl;

namespace ShapeSearch3_UI
{
	/// <summary>
	/// 形状サーチIII の設定画面: the model's shape (cross, rectangle, diamond, circle), its
	/// registration and colours, the measurement conditions and the reference and detection position.
	/// </summary>
	public partial class NormalForm : ProcItemForm.ProcItemForm
	{
		/// <summary>True while the model's colours are picked (grpColorSet shown).</summary>
		private bool _ismodelcolorSettingmode = false;
		/// <summary>The input type when the colour picking began.</summary>
		private int _preinputType = 0;
		/// <summary>1 once the window closes: the data reload of closing shows no warning.</summary>
		private int _closing = 0;

		public NormalForm()
		{
			InitializeComponent();
		}

		private void NormalForm_Load(object sender, EventArgs e)
		{
			this.Text = GetText("Title");
			tabModel.Text = GetText("Model");
			tabMeasure.Text = GetText("Measurement");
			tabPosition.Text = GetText("Position");
			btnRegist.Text = GetText("Regist");
			btnOK.Text = GetText("OK");
			btnCancel.Text = GetText("Cancel");
			lblModelRegWarnMsg.Text = lblModelRegWarnMsg2.Text = GetText("ModelRegWarning");
			imgMain.unitNo = unitNo;
			figsetModel.ImageWindow = imgMain;
			ColorSetCreateImage.ImageWindow = imgMain;
			ColorSetCreateImage.Enabled = false;
			// The mid sizes are capped by the outer ones from the start, as the outer sizes' handlers cap them.
			valCrossMidLenX.MaxValue = get_UnitDataN("crossOutLenX");
			valCrossMidLenY.MaxValue = get_UnitDataN("crossOutLenY");
			valCrossMidWidX.MaxValue = get_UnitDataN("crossOutWidX");
			valCrossMidWidY.MaxValue = get_UnitDataN("crossOutWidY");
			valCircleMidRadius.MaxValue = get_UnitDataN("circleOutRadius");
			valRectangleMidLenX.MaxValue = get_UnitDataN("rectangleOutLenX");
			valRectangleMidLenY.MaxValue = get_UnitDataN("rectangleOutLenY");
			valDiamondMidLenX.MaxValue = get_UnitDataN("diamondOutLenX");
			valDiamondMidLenY.MaxValue = get_UnitDataN("diamondOutLenY");
			chkEqualXY_CheckStateChanged(null, null);
			chkMidEmpty_CheckStateChanged(null, null);
			chkShowInputImage_CheckStateChanged(null, null);
			lblModelRegWarnMsg.Visible = false;
			lblModelRegWarnMsg2.Visible = false;
			setOverLayArea_Enable();
			cmbReSortCondition.Enabled = chkIsReSort.Checked;
			chkMeasEdgeAuto_CheckStateChanged(null, null);
			chkModelEdgeAuto_CheckStateChanged(null, null);
			lblCandidateLvRoughAuto_CheckStateChanged(null, null);
			rdoDetDirectType_CheckedChanged(null, null);
			RefreshRefControl();
			resetGrpModelImageControl();
			memoryErrorDisp();
			setImageSubNo();
		}

		/// <summary>True where the model figure shown is the one the unit holds.</summary>
		private bool CheckFigureRegisterModel()
		{
			int[] shown = new int[1];
			int[] stored = new int[1];
			int kind = 0;
			figsetModel.GetFigureData(ref shown);
			if (GetUnitFigure(figsetModel.DataIdentNum_Figure, ref kind, ref stored) != 0 || shown.Length != stored.Length)
				return false;
			for (int i = 0; i < shown.Length; i++)
				if (shown[i] != stored[i])
					return false;
			return true;
		}

		/// <summary>Shows the reference position and angle the unit holds after a registration.</summary>
		private void resetRefPoints()
		{
			stdsetRefPos.UnitNo = unitNo;
			vscAngle.UnitNo = unitNo;
		}

		/// <summary>The buttons of a registered model are usable once the model has a figure.</summary>
		private void resetGrpModelImageControl()
		{
			bool registered = figsetModel.FigCount > 0;
			btnModelDisp.Enabled = registered;
			btnReRegist.Enabled = registered;
			btnModelDel.Enabled = registered;
		}

		/// <summary>Shows the model's edge level the registration set.</summary>
		private void resetEdgeLevelModel()
		{
			sldEdgeLevelModel.UnitNo = unitNo;
			chkModelEdgeAuto_CheckStateChanged(null, null);
		}

		/// <summary>Shows the measurement's edge level the registration set.</summary>
		private void resetSubPixelLevel()
		{
			sldEdgeLevelMeas.UnitNo = unitNo;
			chkMeasEdgeAuto_CheckStateChanged(null, null);
		}

		/// <summary>The reference position is set by hand only with the direct reference type.</summary>
		private void RefreshRefControl()
		{
			stdsetRefPos.Enabled = rdoRefDirectType.Checked;
			vscAngle.Enabled = rdoRefDirectType.Checked;
			RefreshReferenceResult();
		}

		private void RefreshReferenceResult()
		{
			imgMain.Refresh();
		}

		/// <summary>The image shown: the kind chosen, its edge image where that is shown.</summary>
		private void setImageSubNo()
		{
			imgMain.subNo = Math.Max(0, cmbImageKind.SelectedIndex) + (chkEispDdgeImage.Checked && chkEispDdgeImage.Enabled ? 10 : 0);
			imgMain.Refresh();
		}

		private void btnOK_Click(object sender, EventArgs e)
		{
			this.DialogResult = DialogResult.OK;
			this.Close();
		}

		private void btnCancel_Click(object sender, EventArgs e)
		{
			this.DialogResult = DialogResult.Cancel;
			this.Close();
		}
	}
}
