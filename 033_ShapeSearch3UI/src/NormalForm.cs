/*
 * Event handlers for a shape-search settings form. They keep the cross, rectangle, diamond and
 * circle size controls consistent: a middle size can never exceed its outer size, and while
 * "equalXY" is 1 each Y value copies its X value and is locked. Handlers mostly read current
 * settings back by name through get_UnitDataN rather than from control properties. Any change to a
 * model parameter shows lblModelRegWarnMsg, which btnRegist_Click hides again after a successful
 * registration. Other handlers save an image, register the model, switch the form into and out of
 * a colour-setting mode (tracked in _ismodelcolorSettingmode), and show or hide panels and error
 * labels.
 */
using System;
using System.ComponentModel;
using System.Drawing;
using System.IO;
using System.Windows.Forms;
using FZ_CustomControl;
using FZ_FormBase;
using ProcItemForm;

namespace ShapeSearch3_UI;

public partial class NormalForm : ProcItemForm.ProcItemForm
{
	/// <summary>
	/// Middle-size fields can only be edited while chkMidEmpty is checked. When chkCrossEqualXY is
	/// also checked, the Y fields stay disabled because they copy X. Example: both boxes checked
	/// gives X fields enabled and Y fields disabled; chkMidEmpty unchecked disables all of them.
	/// </summary>
	private void chkMidEmpty_CheckStateChanged(object sender, EventArgs e)
	{
		if (chkCrossEqualXY.Checked)
		{
			valCrossMidLenX.Enabled = chkMidEmpty.Checked;
			valCrossMidLenY.Enabled = false;
			valCrossMidWidX.Enabled = chkMidEmpty.Checked;
			valCrossMidWidY.Enabled = false;
			valRectangleMidLenX.Enabled = chkMidEmpty.Checked;
			valRectangleMidLenY.Enabled = false;
			valDiamondMidLenX.Enabled = chkMidEmpty.Checked;
			valDiamondMidLenY.Enabled = false;
			// The circle has a single radius and no Y, so it follows chkMidEmpty in both branches.
			valCircleMidRadius.Enabled = chkMidEmpty.Checked;
		}
		else
		{
			valCrossMidLenX.Enabled = chkMidEmpty.Checked;
			valCrossMidLenY.Enabled = chkMidEmpty.Checked;
			valCrossMidWidX.Enabled = chkMidEmpty.Checked;
			valCrossMidWidY.Enabled = chkMidEmpty.Checked;
			valRectangleMidLenX.Enabled = chkMidEmpty.Checked;
			valRectangleMidLenY.Enabled = chkMidEmpty.Checked;
			valDiamondMidLenX.Enabled = chkMidEmpty.Checked;
			valDiamondMidLenY.Enabled = chkMidEmpty.Checked;
			valCircleMidRadius.Enabled = chkMidEmpty.Checked;
		}
		// The model was registered with the old settings, so the warning is raised until
		// btnRegist_Click succeeds.
		lblModelRegWarnMsg.Visible = true;
	}

	/// <summary>
	/// One "equalXY" setting drives all three per-shape checkboxes, so toggling any one of them
	/// sets all three to match.
	/// </summary>
	private void chkEqualXY_CheckStateChanged(object sender, EventArgs e)
	{
		chkCrossEqualXY.Checked = get_UnitDataN("equalXY") != 0.0;
		chkRectangleEqualXY.Checked = get_UnitDataN("equalXY") != 0.0;
		chkDiamondEqualXY.Checked = get_UnitDataN("equalXY") != 0.0;
		// With equalXY on, each Y field is overwritten with its X value and disabled. Example:
		// crossOutLenX = 120 sets crossOutLenY to 120.
		if (get_UnitDataN("equalXY") == 1.0)
		{
			valCrossOutLenY.Value = get_UnitDataN("crossOutLenX");
			valCrossOutWidY.Value = get_UnitDataN("crossOutWidX");
			valCrossMidLenY.Value = get_UnitDataN("crossMidLenX");
			valCrossMidWidY.Value = get_UnitDataN("crossMidWidX");
			valRectangleOutLenY.Value = get_UnitDataN("rectangleOutLenX");
			valRectangleMidLenY.Value = get_UnitDataN("rectangleMidLenX");
			valDiamondOutLenY.Value = get_UnitDataN("diamondOutLenX");
			valDiamondMidLenY.Value = get_UnitDataN("diamondMidLenX");
			valCrossOutLenY.Enabled = false;
			valCrossOutWidY.Enabled = false;
			valCrossMidLenY.Enabled = false;
			valCrossMidWidY.Enabled = false;
			valRectangleOutLenY.Enabled = false;
			valRectangleMidLenY.Enabled = false;
			valDiamondOutLenY.Enabled = false;
			valDiamondMidLenY.Enabled = false;
		}
		else
		{
			valCrossOutLenY.Enabled = true;
			valCrossOutWidY.Enabled = true;
			valRectangleOutLenY.Enabled = true;
			valDiamondOutLenY.Enabled = true;
			// Outer Y fields are always re-enabled, but middle Y fields come back only if
			// chkMidEmpty is checked, matching chkMidEmpty_CheckStateChanged.
			valCrossMidLenY.Enabled = chkMidEmpty.Checked;
			valCrossMidWidY.Enabled = chkMidEmpty.Checked;
			valRectangleMidLenY.Enabled = chkMidEmpty.Checked;
			valDiamondMidLenY.Enabled = chkMidEmpty.Checked;
		}
		lblModelRegWarnMsg.Visible = true;
	}

	private void chkSaveModelImage_CheckStateChanged(object sender, EventArgs e)
	{
		// Keeps both save-model-image checkboxes in agreement with the single "saveModelimage"
		// setting.
		chkSaveModelImage.Checked = get_UnitDataN("saveModelimage") != 0.0;
		chkSaveModelImage2.Checked = get_UnitDataN("saveModelimage") != 0.0;
	}

	/// <summary>
	/// The outer length bounds the middle length. MaxValue is set first, then a middle value that
	/// is already too large is clamped. Example: outer reduced from 100 to 60 while the middle is
	/// 80 gives a middle of 60.
	/// </summary>
	private void valCrossOutLenX_ValueChanged(object sender, EventArgs e)
	{
		valCrossMidLenX.MaxValue = get_UnitDataN("crossOutLenX");
		if (valCrossOutLenX.Value < get_UnitDataN("crossMidLenX"))
		{
			valCrossMidLenX.Value = get_UnitDataN("crossOutLenX");
		}
		// Under equalXY, the Y outer length follows X; Y itself has no mirroring because it is
		// driven from here.
		if (get_UnitDataN("equalXY") == 1.0)
		{
			valCrossOutLenY.Value = get_UnitDataN("crossOutLenX");
		}
		lblModelRegWarnMsg.Visible = true;
	}

	/// <summary>
	/// Y counterpart of the outer-length bound. There is no equalXY step because X drives Y, not
	/// the reverse.
	/// </summary>
	private void valCrossOutLenY_ValueChanged(object sender, EventArgs e)
	{
		valCrossMidLenY.MaxValue = get_UnitDataN("crossOutLenY");
		if (valCrossOutLenY.Value < get_UnitDataN("crossMidLenY"))
		{
			valCrossMidLenY.Value = get_UnitDataN("crossOutLenY");
		}
		lblModelRegWarnMsg.Visible = true;
	}

	/// <summary>
	/// Same outer-bounds-middle rule as for lengths, applied to the cross arm widths.
	/// </summary>
	private void valCrossOutWidX_ValueChanged(object sender, EventArgs e)
	{
		valCrossMidWidX.MaxValue = get_UnitDataN("crossOutWidX");
		if (get_UnitDataN("crossOutWidX") < get_UnitDataN("crossMidWidX"))
		{
			valCrossMidWidX.Value = get_UnitDataN("crossOutWidX");
		}
		if (get_UnitDataN("equalXY") == 1.0)
		{
			valCrossOutWidY.Value = get_UnitDataN("crossOutWidX");
		}
		lblModelRegWarnMsg.Visible = true;
	}

	private void valCrossOutWidY_ValueChanged(object sender, EventArgs e)
	{
		valCrossMidWidY.MaxValue = get_UnitDataN("crossOutWidY");
		if (valCrossOutWidY.Value < get_UnitDataN("crossMidWidY"))
		{
			valCrossMidWidY.Value = get_UnitDataN("crossOutWidY");
		}
		lblModelRegWarnMsg.Visible = true;
	}

	/// <summary>
	/// Middle sizes are only mirrored to Y here; their upper bound is enforced by the outer-size
	/// handlers.
	/// </summary>
	private void valCrossMidLenX_ValueChanged(object sender, EventArgs e)
	{
		if (get_UnitDataN("equalXY") == 1.0)
		{
			valCrossMidLenY.Value = get_UnitDataN("crossMidLenX");
		}
		lblModelRegWarnMsg.Visible = true;
	}

	private void valCrossMidWidX_ValueChanged(object sender, EventArgs e)
	{
		if (get_UnitDataN("equalXY") == 1.0)
		{
			valCrossMidWidY.Value = get_UnitDataN("crossMidWidX");
		}
		lblModelRegWarnMsg.Visible = true;
	}

	/// <summary>
	/// Circle version of the bound: the middle radius is limited to the outer radius and clamped
	/// down if larger.
	/// </summary>
	private void valCircleOutRadius_ValueChanged(object sender, EventArgs e)
	{
		valCircleMidRadius.MaxValue = get_UnitDataN("circleOutRadius");
		if (valCircleOutRadius.Value < get_UnitDataN("circleMidRadius"))
		{
			valCircleMidRadius.Value = get_UnitDataN("circleOutRadius");
		}
		lblModelRegWarnMsg.Visible = true;
	}

	/// <summary>
	/// Rectangle version of the cross pattern: bound and clamp the middle length, then mirror X to
	/// Y under equalXY.
	/// </summary>
	private void valRectangleOutLenX_ValueChanged(object sender, EventArgs e)
	{
		valRectangleMidLenX.MaxValue = get_UnitDataN("rectangleOutLenX");
		if (valRectangleOutLenX.Value < get_UnitDataN("rectangleMidLenX"))
		{
			valRectangleMidLenX.Value = get_UnitDataN("rectangleOutLenX");
		}
		if (get_UnitDataN("equalXY") == 1.0)
		{
			valRectangleOutLenY.Value = get_UnitDataN("rectangleOutLenX");
		}
		lblModelRegWarnMsg.Visible = true;
	}

	private void valRectangleOutLenY_ValueChanged(object sender, EventArgs e)
	{
		valRectangleMidLenY.MaxValue = get_UnitDataN("rectangleOutLenY");
		if (valRectangleOutLenY.Value < get_UnitDataN("rectangleMidLenY"))
		{
			valRectangleMidLenY.Value = get_UnitDataN("rectangleOutLenY");
		}
		lblModelRegWarnMsg.Visible = true;
	}

	private void valRectangleMidLenX_ValueChanged(object sender, EventArgs e)
	{
		if (get_UnitDataN("equalXY") == 1.0)
		{
			valRectangleMidLenY.Value = get_UnitDataN("rectangleMidLenX");
		}
		lblModelRegWarnMsg.Visible = true;
	}

	/// <summary>
	/// Diamond version of the same bound, clamp and mirror steps.
	/// </summary>
	private void valDiamondOutLenX_ValueChanged(object sender, EventArgs e)
	{
		valDiamondMidLenX.MaxValue = get_UnitDataN("diamondOutLenX");
		if (valDiamondOutLenX.Value < get_UnitDataN("diamondMidLenX"))
		{
			valDiamondMidLenX.Value = get_UnitDataN("diamondOutLenX");
		}
		if (get_UnitDataN("equalXY") == 1.0)
		{
			valDiamondOutLenY.Value = get_UnitDataN("diamondOutLenX");
		}
		lblModelRegWarnMsg.Visible = true;
	}

	private void valDiamondOutLenY_ValueChanged(object sender, EventArgs e)
	{
		valDiamondMidLenY.MaxValue = get_UnitDataN("diamondOutLenY");
		if (valDiamondOutLenY.Value < get_UnitDataN("diamondMidLenY"))
		{
			valDiamondMidLenY.Value = get_UnitDataN("diamondOutLenY");
		}
		lblModelRegWarnMsg.Visible = true;
	}

	private void valDiamondMidLenX_ValueChanged(object sender, EventArgs e)
	{
		if (get_UnitDataN("equalXY") == 1.0)
		{
			valDiamondMidLenY.Value = get_UnitDataN("diamondMidLenX");
		}
		lblModelRegWarnMsg.Visible = true;
	}

	/// <summary>
	/// Saving the input image is possible only while chkShowInputImage is unchecked.
	/// </summary>
	private void chkShowInputImage_CheckStateChanged(object sender, EventArgs e)
	{
		btnImageSave.Enabled = !chkShowInputImage.Checked;
	}

	/// <summary>
	/// Asks for a .bmp path inside the FZ root folder (RAMDISK is also offered) and confirms before
	/// overwriting. The form only hands the path to the unit as "saveImageFile"; a nonzero result
	/// is reported as a failed save.
	/// </summary>
	private void btnImageSave_Click(object sender, EventArgs e)
	{
		using FileExplorer fileExplorer = new FileExplorer();
		fileExplorer.Filter = GetText("ImageFile") + "|*.bmp";
		fileExplorer.Text = GetText("ImageSave");
		fileExplorer.FilterIndex = 0;
		fileExplorer.ModeOpen = false;
		fileExplorer.ExSupportFolder = new string[1] { "RAMDISK" };
		fileExplorer.RootFolder = FZ_FormBase.FZ_FormBase.GetFzPath(FZ_FormBase.FZ_FormBase.FzPathKind.Root);
		// Cancelling the dialog leaves the settings unchanged.
		if (fileExplorer.ShowDialog() != DialogResult.OK)
		{
			return;
		}
		// The full path is built by joining the folder and file name with a backslash.
		string path = fileExplorer.SelectedFolder + "\\" + fileExplorer.SelectedFile;
		FileInfo fileInfo = new FileInfo(path);
		if (fileInfo.Exists)
		{
			string message = GetText("OverwriteMessage1") + "\r\n" + GetText("OverwriteMessage2");
			if (MessageDialog.Show(message, GetText("OverwriteTitle"), MessageBoxButtons.YesNo) == DialogResult.No)
			{
				((Component)fileExplorer).Dispose();
				return;
			}
		}
		if (SetUnitData("saveImageFile", path) != 0)
		{
			MessageDialog.Show(GetText("FailedSaveFile"), GetText("MsgboxTitle"));
		}
	}

	/// <summary>
	/// Writing "modelRegist" runs registration, and a return of 0 means success. On success, the
	/// reference points, model image panel, edge level and sub-pixel controls are reset and both
	/// warnings are cleared. On failure, code -7 in "modelRegistorResult" selects the memory error
	/// message; any other failure gets the generic message.
	/// </summary>
	private void btnRegist_Click(object sender, EventArgs e)
	{
		if (SetUnitData("modelRegist", 0.0) == 0)
		{
			bool init = CheckFigureRegisterModel();
			resetRefPoints();
			resetGrpModelImageControl();
			resetEdgeLevelModel();
			resetSubPixelLevel();
			lblModelRegWarnMsg.Visible = false;
			lblModelRegWarnMsg2.Visible = false;
			figsetModel.CautionMessage = "";
		}
		else if (get_UnitDataN("modelRegistorResult") == -7.0)
		{
			string message = GetText("MessageModelErrorMemory1") + "\r\n" + GetText("MessageModelErrorMemory2") + "\r\n" + GetText("MessageModelErrorMemory3") + "\r\n" + GetText("MessageModelErrorMemory4");
			string title = GetText("MsgboxTitle");
			MessageDialog.Show(message, title);
		}
		else
		{
			MessageDialog.Show(GetText("MessageModelRegisterError"), GetText("MsgboxTitle"));
		}
		// The image is redrawn after all three outcomes.
		imgMain.Refresh();
	}

	private void stdsetMidPosition_ValueChanged(object sender, EventArgs e)
	{
		lblModelRegWarnMsg.Visible = true;
	}

	/// <summary>
	/// Copies the stored front level into numFrontViewValue2 so both numeric controls show the same
	/// value.
	/// </summary>
	private void numFrontViewValue_ValueChanged(object sender, EventArgs e)
	{
		lblModelRegWarnMsg.Visible = true;
		double value = default(double);
		GetUnitData("frontViewValue", ref value);
		numFrontViewValue2.Value = value;
	}

	/// <summary>
	/// Back-level counterpart: copies "backViewValue" into numBackViewValue2.
	/// </summary>
	private void numBackViewValue_ValueChanged(object sender, EventArgs e)
	{
		lblModelRegWarnMsg.Visible = true;
		double value = default(double);
		GetUnitData("backViewValue", ref value);
		numBackViewValue2.Value = value;
	}

	private void valOffset_ValueChanged(object sender, EventArgs e)
	{
		lblModelRegWarnMsg.Visible = true;
	}

	private void valSmoothCount_ValueChanged(object sender, EventArgs e)
	{
		lblModelRegWarnMsg.Visible = true;
	}

	private void valCrossMidLenY_ValueChanged(object sender, EventArgs e)
	{
		lblModelRegWarnMsg.Visible = true;
	}

	private void valCrossMidWidY_ValueChanged(object sender, EventArgs e)
	{
		lblModelRegWarnMsg.Visible = true;
	}

	private void valCircleMidRadius_ValueChanged(object sender, EventArgs e)
	{
		lblModelRegWarnMsg.Visible = true;
	}

	private void valRectangleMidLenY_ValueChanged(object sender, EventArgs e)
	{
		lblModelRegWarnMsg.Visible = true;
	}

	private void valDiamondMidLenY_ValueChanged(object sender, EventArgs e)
	{
		lblModelRegWarnMsg.Visible = true;
	}

	private void rdoRefDirectType_CheckedChanged(object sender, EventArgs e)
	{
		RefreshRefControl();
	}

	/// <summary>
	/// Exactly one of grpPos and grpDetUnit is visible: position settings for direct detection,
	/// detection-unit settings otherwise.
	/// </summary>
	private void rdoDetDirectType_CheckedChanged(object sender, EventArgs e)
	{
		if (rdoDetDirectType.Checked)
		{
			grpPos.Visible = true;
			grpDetUnit.Visible = false;
		}
		else
		{
			grpPos.Visible = false;
			grpDetUnit.Visible = true;
		}
	}

	/// <summary>
	/// A change to the reference position or angle recomputes the reference result.
	/// </summary>
	private void stdsetRefPos_ValueChanged(object sender, EventArgs e)
	{
		RefreshReferenceResult();
	}

	private void vscAngle_ValueChanged(object sender, EventArgs e)
	{
		RefreshReferenceResult();
	}

	/// <summary>
	/// The overlay percentage and overlay display option are usable only while chkOverlayArea is
	/// checked.
	/// </summary>
	private void setOverLayArea_Enable()
	{
		valOverlayAreaPer.Enabled = chkOverlayArea.Checked;
		chkDispOverlayArea.Enabled = chkOverlayArea.Checked;
	}

	private void chkOverlayArea_CheckStateChanged(object sender, EventArgs e)
	{
		setOverLayArea_Enable();
	}

	private void chkIsReSort_CheckStateChanged(object sender, EventArgs e)
	{
		cmbReSortCondition.Enabled = chkIsReSort.Checked;
	}

	private void cmbImageKind_SelectedIndexChanged(object sender, EventArgs e)
	{
		setImageSubNo();
	}

	/// <summary>
	/// The manual edge-level slider is enabled only when the auto setting is exactly 0; any other
	/// value disables it.
	/// </summary>
	private void chkMeasEdgeAuto_CheckStateChanged(object sender, EventArgs e)
	{
		if (get_UnitDataN("edgeLevelMeasAuto") == 0.0)
		{
			sldEdgeLevelMeas.Enabled = true;
		}
		else
		{
			sldEdgeLevelMeas.Enabled = false;
		}
	}

	private void chkModelEdgeAuto_CheckStateChanged(object sender, EventArgs e)
	{
		if (get_UnitDataN("edgeLevelModelAuto") == 0.0)
		{
			sldEdgeLevelModel.Enabled = true;
		}
		else
		{
			sldEdgeLevelModel.Enabled = false;
		}
	}

	/// <summary>
	/// Switches to the detail-condition panel and disables the edge image checkbox. setImageSubNo
	/// runs after the panels change; btnMeasureBack_Click undoes both steps.
	/// </summary>
	private void btnMeasureDetail_Click(object sender, EventArgs e)
	{
		GroupPanel2.Visible = false;
		grpDetailCondition.Visible = true;
		chkEispDdgeImage.Enabled = false;
		setImageSubNo();
	}

	private void btnMeasureBack_Click(object sender, EventArgs e)
	{
		GroupPanel2.Visible = true;
		grpDetailCondition.Visible = false;
		chkEispDdgeImage.Enabled = true;
		setImageSubNo();
	}

	private void ValueSetControl1_ValueChanged(object sender, EventArgs e)
	{
		lblModelRegWarnMsg.Visible = true;
	}

	/// <summary>
	/// Enters colour-setting mode by hiding model creation and input type, showing grpColorSet, and
	/// disabling the model display, re-register and delete buttons. It loads the front and back
	/// levels into grey swatches and numeric controls, sets the mode flag, and saves the rounded
	/// "inputType" in _preinputType.
	/// </summary>
	private void btnColorSet_Click(object sender, EventArgs e)
	{
		stdsetMidPosition.Visible = false;
		stdsetMidPosition.Enabled = false;
		grpModelCreate.Visible = false;
		ColorSetCreateImage.Enabled = true;
		grpInputType.Visible = false;
		grpColorSet.Visible = true;
		double backLevel = default(double);
		double frontLevel = default(double);
		GetUnitData("frontViewValue", ref frontLevel);
		// One level is used for R, G and B to make a grey. Example: 127.6 rounds to 128, giving
		// (128, 128, 128). Color.FromArgb throws if a level falls outside 0 to 255.
		colorFront.FrameColor = Color.FromArgb((int)Math.Round(frontLevel), (int)Math.Round(frontLevel), (int)Math.Round(frontLevel));
		GetUnitData("backViewValue", ref backLevel);
		colorBack.FrameColor = Color.FromArgb((int)Math.Round(backLevel), (int)Math.Round(backLevel), (int)Math.Round(backLevel));
		btnModelDisp.Enabled = false;
		btnReRegist.Enabled = false;
		btnModelDel.Enabled = false;
		numBackViewValue.Value = backLevel;
		numFrontViewValue.Value = frontLevel;
		_ismodelcolorSettingmode = true;
		_preinputType = (int)Math.Round(get_UnitDataN("inputType"));
	}

	/// <summary>
	/// Leaves colour-setting mode by restoring the panels hidden in btnColorSet_Click and clearing
	/// the mode flag. resetGrpModelImageControl resets the model image controls.
	/// </summary>
	private void btnColorBack_Click(object sender, EventArgs e)
	{
		stdsetMidPosition.Visible = true;
		stdsetMidPosition.Enabled = true;
		grpModelCreate.Visible = true;
		ColorSetCreateImage.Enabled = false;
		grpInputType.Visible = true;
		grpColorSet.Visible = false;
		resetGrpModelImageControl();
		_ismodelcolorSettingmode = false;
	}

	/// <summary>
	/// Sends the colour picked on ColorSetCreateImage to unit figure 3. "SetPixelValue" (0 for the
	/// front view, 1 for the back) then applies it. The front and back levels are read back only
	/// after both writes, and each updates its two numeric controls and grey swatch.
	/// </summary>
	private void ColorSetCreateImage_ColorExtracted(object sender, EventArgs e)
	{
		double backLevel = default(double);
		int[] figureColor = new int[1];
		ColorSetCreateImage.GetFigureColor(ref figureColor);
		double frontLevel = default(double);
		SetUnitFigure(3, ref figureColor);
		if (rdoFrontViewSet.Checked)
		{
			SetUnitData("SetPixelValue", 0.0);
		}
		else
		{
			SetUnitData("SetPixelValue", 1.0);
		}
		imgMain.Refresh();
		GetUnitData("frontViewValue", ref frontLevel);
		numFrontViewValue.Value = frontLevel;
		numFrontViewValue2.Value = frontLevel;
		colorFront.FrameColor = Color.FromArgb((int)Math.Round(frontLevel), (int)Math.Round(frontLevel), (int)Math.Round(frontLevel));
		GetUnitData("backViewValue", ref backLevel);
		numBackViewValue.Value = backLevel;
		numBackViewValue2.Value = backLevel;
		colorBack.FrameColor = Color.FromArgb((int)Math.Round(backLevel), (int)Math.Round(backLevel), (int)Math.Round(backLevel));
	}

	/// <summary>
	/// Nothing is shown while _closing is 1. On Windows CE, the warning appears whenever complex
	/// background is on. On other platforms it appears only if "changeSize" is also 1, and its
	/// first line comes from ComplexBackGroundMessage0 instead of Message1.
	/// </summary>
	private void chkComplexBackGround_CheckStateChanged(object sender, EventArgs e)
	{
		if (_closing != 1)
		{
			if ((int)Math.Round(get_UnitDataN("complexBackGround")) == 1 && Environment.OSVersion.Platform == PlatformID.WinCE)
			{
				string message = GetText("ComplexBackGroundMessage1") + "\r\n" + GetText("ComplexBackGroundMessage2") + "\r\n" + GetText("ComplexBackGroundMessage3") + "\r\n" + GetText("ComplexBackGroundMessage4") + "\r\n" + GetText("ComplexBackGroundMessage5") + "\r\n ";
				string title = GetText("MsgboxTitleWarning");
				MessageDialog.Show(message, title);
			}
			else if ((int)Math.Round(get_UnitDataN("complexBackGround")) == 1 && (int)Math.Round(get_UnitDataN("changeSize")) == 1 && (Environment.OSVersion.Platform != PlatformID.WinCE))
			{
				string message = GetText("ComplexBackGroundMessage0") + "\r\n" + GetText("ComplexBackGroundMessage2") + "\r\n" + GetText("ComplexBackGroundMessage3") + "\r\n" + GetText("ComplexBackGroundMessage4") + "\r\n" + GetText("ComplexBackGroundMessage5") + "\r\n ";
				string title = GetText("MsgboxTitleWarning");
				MessageDialog.Show(message, title);
			}
		}
	}

	/// <summary>
	/// The image is refreshed before the error flags are read in memoryErrorDisp.
	/// </summary>
	private void chkImageMemError_CheckStateChanged(object sender, EventArgs e)
	{
		imgMain.Refresh();
		memoryErrorDisp();
	}

	/// <summary>
	/// Each error label shows only when its display option is checked and the unit reports -1 for
	/// that display; otherwise it is hidden.
	/// </summary>
	private void memoryErrorDisp()
	{
		if (chkEispDdgeImage.Checked && get_UnitDataN("getEdgeImageDispError") == -1.0)
		{
			lblEdgeDispError.Visible = true;
		}
		else
		{
			lblEdgeDispError.Visible = false;
		}
		if (chkDispStability.Checked && get_UnitDataN("getModelDispError") == -1.0)
		{
			lblModelDispError.Visible = true;
		}
		else
		{
			lblModelDispError.Visible = false;
		}
	}

	/// <summary>
	/// valCandidateLvRough can be edited only when "candidateLevelRoughAuto" is exactly 0.
	/// </summary>
	private void lblCandidateLvRoughAuto_CheckStateChanged(object sender, EventArgs e)
	{
		if (get_UnitDataN("candidateLevelRoughAuto") == 0.0)
		{
			valCandidateLvRough.Enabled = true;
		}
		else
		{
			valCandidateLvRough.Enabled = false;
		}
	}
}
