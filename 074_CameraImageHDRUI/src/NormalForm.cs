/*
 * Runs a multi-tab setup dialog for a camera image unit. On load it sizes per-camera arrays from
 * the stored camera number, labels and configures the controls, and loads stored values into
 * sub-controls and sliders. It then decides which tabs to hide. Changing tabs moves the shared
 * buttons and image windows onto the new page and switches timers and the "operateSamplingNo" unit
 * value for that page. OK and Cancel both set "setupDisp" back to 0 and close, but only OK calls
 * DataSave and requests an image update. The click and tab handlers return early until bInit is
 * set at the end of a successful load.
 */
using FZ_CustomControl;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Windows.Forms;
namespace CameraImageHDR_UI
{
	public partial class NormalForm : ProcItemForm.ProcItemForm
	{
		/// <summary>
		/// Order matters here: overCameraNo must be set before InitControl, which adds it to the
		/// camera list, and DataLoad must run before ChangeTabDispay, which reads the iCameraColor
		/// value DataLoad sets. Only OutOfMemoryException is caught in this method.
		/// </summary>
		private void NormalForm_Load(object sender, EventArgs e)
		{
			int cameraIndex;
			try
			{
				iCameraNo = (int)Math.Round(get_UnitDataN("cameraNo"));
				// Example: with UseCameraNoMax 4 and a stored cameraNo of 6, maxCameraCount
				// becomes 5 and overCameraNo 6. A cameraNo of 2 gives 4 and 0.
				if (iCameraNo > UseCameraNoMax - 1)
				{
					maxCameraCount = UseCameraNoMax + 1;
					overCameraNo = iCameraNo;
				}
				else
				{
					maxCameraCount = UseCameraNoMax;
					overCameraNo = 0;
				}
				// Utils.CopyArray resizes each array to maxCameraCount elements and keeps existing
				// elements up to the shorter length, as ReDim Preserve does.
				bSetMagnification = (bool[])Utils.CopyArray(bSetMagnification, new bool[maxCameraCount - 1 + 1]);
				magnification = (double[])Utils.CopyArray(magnification, new double[maxCameraCount - 1 + 1]);
				pointOrigin = (Point[])Utils.CopyArray(pointOrigin, new Point[maxCameraCount - 1 + 1]);
				set_UnitDataN("setupDisp", 1.0);
				imgMain.magnification = -1.0;
				imgHistgram.magnification = -1.0;
				imgMain.unitNo = unitNo;
				imgHistgram.unitNo = unitNo;
				imgMain.throughDisp = true;
				imgHistgram.throughDisp = true;
				InitControl();
				// InitControl has already selected the stored camera by value, so this records
				// that entry's list index. In the example above, cameraNo 6 is the fifth entry, so
				// the index is 4.
				prevCameraNo = cmbCameraNo.SelectedIndex;
				tsbNormal2.TabControl = tcNormal2;
				DataLoad();
				setRadCombineEnable();
				double setupValue = get_UnitDataN("SetupSampling");
				setupValue = get_UnitDataN("SetupBrightAdjustArea");
				int lastCameraIndex = maxCameraCount - 1;
				// Clears the magnification flag for every camera slot, including the extra slot
				// added for an out-of-range camera number.
				for (cameraIndex = 0; cameraIndex <= lastCameraIndex; cameraIndex++)
				{
					bSetMagnification[cameraIndex] = false;
				}
				ChangeTabDispay();
				ChangeThroughDisp(false);
				bMode = false;
				// Set last, so events raised while the form is still being filled in are ignored
				// by the handlers that check bInit.
				bInit = true;
			}
			catch (OutOfMemoryException ex)
			{
				// SetProjectError and ClearProjectError record and then reset the Visual Basic Err
				// state. The out-of-memory report is shown, the application exits, and any
				// exception thrown during that exit is swallowed.
				ProjectData.SetProjectError(ex);
				try
				{
					FZ_CustomControl.SharedClass.ExceptionOutOfMemory(ex, true);
					Application.Exit();
				}
				catch (Exception exitException)
				{
					ProjectData.SetProjectError(exitException);
					ProjectData.ClearProjectError();
				}
				ProjectData.ClearProjectError();
			}
		}

		/// <summary>
		/// Saves, hides the line-brightness display, sets DialogResult to OK, requests an image
		/// update, and sets "setupDisp" back to 0 (load had set it to 1) before closing.
		/// </summary>
		private void btnOK_Click(object sender, EventArgs e)
		{
			if (!bInit)
			{
				return;
			}
			DataSave();
			double initialSampling = get_UnitDataN("InitialSampling");
			lbcLineBright.VisibleChanged(false);
			DialogResult = DialogResult.OK;
			FZ_FormBase.FZ_FormBase.ImageUpdate();
			set_UnitDataN("setupDisp", 0.0);
			Close();
		}

		/// <summary>
		/// Same close sequence as OK, but without DataSave or the image update.
		/// </summary>
		private void btnCancel_Click(object sender, EventArgs e)
		{
			if (!bInit)
			{
				return;
			}
			double initialSampling = get_UnitDataN("InitialSampling");
			lbcLineBright.VisibleChanged(false);
			DialogResult = DialogResult.Cancel;
			set_UnitDataN("setupDisp", 0.0);
			Close();
		}

		private void btnHelp_Click(object sender, EventArgs e)
		{
			if (!bInit)
			{
				return;
			}
			FZ_FormBase.FZ_FormBase.ShowHelp(HELPFILE);
		}

		/// <summary>
		/// Adding a control to another page's Controls collection moves it off its previous page.
		/// This is how one set of OK, Cancel and Help buttons and one main image window follow
		/// whichever tab is selected.
		/// </summary>
		private void tcNormal2_SelectedIndexChanged(object sender, EventArgs e)
		{
			if (!bInit)
			{
				return;
			}
			int selectedIndex = tcNormal2.SelectedIndex;
			tcNormal2.TabPages[selectedIndex].Controls.Add(btnOK);
			tcNormal2.TabPages[selectedIndex].Controls.Add(btnCancel);
			tcNormal2.TabPages[selectedIndex].Controls.Add(btnHelp);
			tcNormal2.TabPages[selectedIndex].Controls.Add(imgMain);
			tcNormal2.TabPages[selectedIndex].Controls.Add(imgMainToolStrip);
			tcNormal2.TabPages[selectedIndex].Controls.Add(btnViewChange);
			tcNormal2.TabPages[selectedIndex].Controls.Add(btn1Shot);
			btnHelp.Location = new Point(3, 659);
			btnOK.Location = new Point(201, 659);
			btnCancel.Location = new Point(287, 659);

            // The histogram window is also shared. On page 2 it goes into the brightness-adjust
            // group and the combine-state panel sits 4 pixels below it. On page 1 it goes into the
            // brightness-range group and the panel sits 4 pixels below the combine-setting group.
            if (selectedIndex == 2)
            {
                grppnlAdjustBright.Visible = true;
                grpPnlAdjustBright2.Controls.Add(imgHistgram);
                grppnlAdjustBright.Controls.Add(grppnlCombineState);
                grppnlCombineState.Top = grpPnlAdjustBright2.Bottom + 4;
            }
            else if (selectedIndex == 1)
            {
                grppnlBrightRange.Controls.Add(imgHistgram);
                tcNormal2.TabPages[1].Controls.Add(grppnlCombineState);
                grppnlCombineState.Top = grppnlCombineSetting.Bottom + 4;
            }

            // The | and & operators here evaluate both operands. With plain comparisons the result
            // is the same as || and &&.
            if (selectedIndex == 2 | selectedIndex == 4)
			{
				tcNormal2.TabPages[selectedIndex].Controls.Add(figSetArea);
			}
			// The white-balance state is refreshed once right away, then the timer keeps it
			// updated while page 4 is shown. Every other page stops the timer.
			if (selectedIndex == 4)
			{
				UpdateWhiteBalanceState();
				tmrWhiteBalance.Enabled = true;
			}
			else
			{
				tmrWhiteBalance.Enabled = false;
			}
			// The calibration cursor timer runs only on page 5 and only while point appointment is
			// selected.
			if (selectedIndex == 5 & rdoPoint.Checked)
			{
				tmrCalibCursor.Interval = 100;
				tmrCalibCursor.Enabled = true;
			}
			else
			{
				tmrCalibCursor.Enabled = false;
			}
			// Page 3 runs the zoom and camera-parameter timers and shows the line-brightness
			// display. Leaving page 3 stops both timers and hides the display.
			if (selectedIndex == 3)
			{
				tmrUpdateZoom.Interval = 100;
				tmrUpdateZoom.Enabled = true;
				TimerCamParaCheck.Enabled = true;
				lbcLineBright.VisibleChanged(true);
			}
			else
			{
				tmrUpdateZoom.Enabled = false;
				TimerCamParaCheck.Enabled = false;
				lbcLineBright.VisibleChanged(false);
			}
			DispCommonParam();

			// "operateSamplingNo" is 0 only on page 5 with rdoSampling checked. On any other page,
			// or any other calibration mode, it is -1.
			if (selectedIndex == 5)
			{
				if (rdoSampling.Checked)
				{
					set_UnitDataN("operateSamplingNo", 0.0);
				}
				else
				{
					set_UnitDataN("operateSamplingNo", -1.0);
				}
			}
			else
			{
				set_UnitDataN("operateSamplingNo", -1.0);
			}
		}

		/// <summary>
		/// A local form variable is used because the sub-controls take the form by ref, and a ref
		/// argument needs a variable rather than this. Any exception is swallowed, so the steps
		/// after a failing line are skipped without notice.
		/// </summary>
		private void InitControl()
		{
			try
			{
				ProcItemForm.ProcItemForm form;
				switch (iMachineKind)
				{
					case 1:
						form = this;
                        ctrlCameraSettingAnalog.InitControl(ref form);
						break;
					case 2:
						form = this;
                        ctrlCameraSettingIEEE1394.InitControl(ref form);
						break;
					default:
						form = this;
                        ctrlCameraSettingDigital.InitControl(ref form);
						break;
				}
				// The common-parameter lens group is shown only when the unit's CameraType is
				// exactly 0.
				if (get_UnitDataN("CameraType") == 0.0)
				{
					grpLenSet3.Visible = true;
				}
				else
				{
					grpLenSet3.Visible = false;
				}
				form = this;
                ctrlLightSetting.InitControl(ref form);
				form = this;
				// The image window is passed by ref, so whatever lbcLineBright leaves in the
				// variable is written back to imgMain.
				SetupImageWindow imageWindow = imgMain;
                lbcLineBright.InitControl(ref form, ref imageWindow);
				imgMain = imageWindow;
				TabPage1.Text = GetText("CameraSet");
				TabPage2.Text = GetText("HDRSet");
				TabBright.Text = GetText("AdjustSet");
				TabPage3.Text = GetText("Screenadjust");
				TabPage4.Text = GetText("Whitebalance");
				TabPage5.Text = GetText("Calibration");
				TabAdd.Text = GetText("AdditionalParam");
				btnOK.Text = GetText("OK");
				btnCancel.Text = GetText("Cancel");
				btnHelp.Text = GetText("Help");
				grpSelectSet.TitleText = GetText("SelectSet");
				lblCameraNo.Text = GetText("CameraNo");
				GroupPanel9.TitleText = GetText("WhitebalanceSet");
				ComboBoxEx cameraNoCombo = cmbCameraNo;
				// Entries are numbered 0 to UseCameraNoMax - 1, plus overCameraNo when it is
				// positive. Example: UseCameraNoMax 4 and cameraNo 6 give 0, 1, 2, 3, 6. Because
				// ValueMember is "No", setting SelectedValue selects by camera number, not by
				// position.
				List<clsCameraNo> cameraList = new List<clsCameraNo>();
				int lastCameraNo = UseCameraNoMax - 1;
				for (int cameraNo = 0; cameraNo <= lastCameraNo; cameraNo++)
				{
					cameraList.Add(new clsCameraNo(cameraNo, GetText("Camera") + Conversions.ToString(cameraNo)));
				}
				if (overCameraNo > 0)
				{
					cameraList.Add(new clsCameraNo(overCameraNo, GetText("Camera") + Conversions.ToString(overCameraNo)));
				}
				cameraNoCombo.DataSource = cameraList;
				cameraNoCombo.ValueMember = "No";
				cameraNoCombo.DisplayMember = "Name";
				cameraNoCombo.SelectedValue = iCameraNo;
				grpLenSet2.TitleText = GetText("LensSet");
				sldZoom.Title = GetText("Zoom");
				sldFocus.Title = GetText("Focus");
				sldAilis.Title = GetText("Iris");
				btnAutoSetAilisC.Text = GetText("AutoSet");
				btnAutoSetFocusC.Text = GetText("AutoSet");
				grpLenSet3.TitleText = GetText("CommonParameter");
				lblDensityComment1.Text = GetText("DensityComment1");
				lblDensityComment2.Text = GetText("DensityComment2");
				lblIrisDensity.Text = GetText("ReferenceDensity");
				lblAdjustArea.Text = GetText("AdjustArea");
				btnAreaSet.Text = GetText("AriaSet");
				lblAreaComment1.Text = GetText("AreaComment1");
				lblAreaComment2.Text = GetText("AreaComment2");
				btnWhiteAutoSet.Text = GetText("AutoSet");
				GroupPanel6.TitleText = GetText("calibappointMethod");
				rdoPoint.Text = GetText("PointAppointment");
				rdoVal.Text = GetText("ValueAppointment");
				TabPage6.Text = GetText("CameraModel");
				grpCameraModelSet.TitleText = GetText("CameraModelSet");
				lblCameraModelSelectWarnMsg.Text = string.Concat(new string[]
				{
					GetText("CameraModelSelectWarnMsg1"),
					"\r\n",
					GetText("CameraModelSelectWarnMsg2"),
					"\r\n",
					GetText("CameraModelSelectWarnMsg3")
				});
				ToolTip1.SetToolTip(btn1Shot, GetText("OneShot"));
				ToolTip1.SetToolTip(btnViewChange, GetText("ThroughFreezeSwitch"));
				ListView pointList = lstPointSet;
				pointList.View = View.Details;
				pointList.Columns.Add(GetText("No"), 37, HorizontalAlignment.Center);
				pointList.Columns.Add(GetText("Point"), 125, HorizontalAlignment.Center);
				pointList.Columns.Add(GetText("Actual"), 125, HorizontalAlignment.Center);
				pointList.FullRowSelect = true;
				btnDelete.Text = GetText("Delete");
				btnEdit.Text = GetText("Edit");
				btnMakeCalib.Text = GetText("MakeCalib");
				grpCalib.TitleText = GetText("CalibParam");
				grpDispImage.TitleText = GetText("Disp");
				LabelEx1.Text = GetText("Sight");
				rdoSru.Text = GetText("Through");
				RadioButton1.Text = GetText("SaveImg");
				lblPoint.Text = GetText("Coordinate");
				lblOriginPoint.Text = GetText("Origin");
				lblBai.Text = GetText("Magnification");
				lblAutoSetting.Text = GetText("AutoSetPossible");
				grp_AddParam.TitleText = GetText("AdditionalParamList");
				btnEditAddParam.Text = GetText("btnEditAddParam");
				grpFeatureParam.TitleText = GetText("GetFeatureParam");
				lblFeatureTarget.Text = GetText("FeatureSettingTarget");
				lblFeatureParam.Text = GetText("FeatureParameter");
				lblFeatureCurrentParam.Text = GetText("FeatureCurrentParam");
				btnGetFeatureParam.Text = GetText("btnGetFeatureParam");
				lblGetFeatureError.Text = GetText("SetFeatureError");
				btnEditCancel.Text = GetText("btnEditCancel");
				chkStopInput.Text = GetText("chkStopInput");
				grpDispImage.Visible = false;
				ComboBoxEx pointCombo = cmbPoint;
				pointCombo.Items.Clear();
				pointCombo.BeginUpdate();
				pointCombo.Items.Add(GetText("Righthand"));
				pointCombo.Items.Add(GetText("Lefthand"));
				pointCombo.EndUpdate();
				pointCombo.Text = GetText("Lefthand");
				ComboBoxEx originPointCombo = cmbOriginPoint;
				originPointCombo.Items.Clear();
				originPointCombo.BeginUpdate();
				originPointCombo.Items.Add(GetText("Upperleft"));
				originPointCombo.Items.Add(GetText("Lowerleft"));
				originPointCombo.Items.Add(GetText("Center"));
				originPointCombo.EndUpdate();
				originPointCombo.Text = GetText("Upperleft");
				// These are default gain ranges of 0.001 to 7.999 with three decimals.
				// setWhiteBalanceLimit overwrites them when the unit provides "_whiteBalance".
				SliderSet redSlider = sldRed;
				redSlider.DecimalDigits = 3;
				redSlider.MinValue = 0.001;
				redSlider.MaxValue = 7.999;
				SliderSet greenSlider = sldGreen;
				greenSlider.DecimalDigits = 3;
				greenSlider.MinValue = 0.001;
				greenSlider.MaxValue = 7.999;
				SliderSet blueSlider = sldBlue;
				blueSlider.DecimalDigits = 3;
				blueSlider.MinValue = 0.001;
				blueSlider.MaxValue = 7.999;
				setWhiteBalanceLimit();
				// These are default lens ranges: zoom and focus 0 to 1023, iris 0 to 31, in whole
				// steps. ChangeLensSldForCamera overwrites them when "_lens" is present.
				SliderSet zoomSlider = sldZoom;
				zoomSlider.DecimalDigits = 0;
				zoomSlider.MinValue = 0.0;
				zoomSlider.MaxValue = 1023.0;
				SliderSet focusSlider = sldFocus;
				focusSlider.DecimalDigits = 0;
				focusSlider.MinValue = 0.0;
				focusSlider.MaxValue = 1023.0;
				SliderSet irisSlider = sldAilis;
				irisSlider.DecimalDigits = 0;
				irisSlider.MinValue = 0.0;
				irisSlider.MaxValue = 31.0;
				ChangeLensSldForCamera();
				// The length-unit selector is filled with a default of mm but stays hidden.
				ComboBox unitCombo = cmbUnitSelect;
				unitCombo.Items.Clear();
				unitCombo.BeginUpdate();
				unitCombo.Items.Add("μm");
				unitCombo.Items.Add("mm");
				unitCombo.Items.Add("cm");
				unitCombo.Items.Add("m");
				unitCombo.EndUpdate();
				unitCombo.Text = "mm";
				cmbUnitSelect.Visible = false;
				btnMakeCalib.Enabled = false;
				grppnlFigureSetC.Visible = false;
				grppnlImageSetC.Visible = true;
				grppnlFigureSetI.Visible = false;
				grppnlImageSetI.Visible = true;
				InitLenz();
				setModePanelVisible();
				setAdjustEnable();
				setValShutterEnable();
				cmbCameraNo.DropDownStyle = ComboBoxStyle.DropDownList;
				cmbPoint.DropDownStyle = ComboBoxStyle.DropDownList;
				cmbOriginPoint.DropDownStyle = ComboBoxStyle.DropDownList;
				cmbUnitSelect.DropDownStyle = ComboBoxStyle.DropDownList;
				ctlCameraModelSelect0.InitControl(this, -2147483648);
				string cameraModelList = "";
				GetUnitData("cameraModelList", ref cameraModelList);
				// The camera-model warning is hidden when the unit reports an empty model list.
				if (Operators.CompareString(cameraModelList, "", false) == 0)
				{
					lblCameraModelSelectWarnMsg.Visible = false;
				}
			}
			catch (Exception ex)
			{
				ProjectData.SetProjectError(ex);
				ProjectData.ClearProjectError();
			}
		}

		/// <summary>
		/// "_whiteBalance" holds red, green and blue groups separated by "/", each as
		/// "current,min,max" with an optional fourth step field. Example: a red group of
		/// "1.2,0.5,4.0,0.01" sets min 0.5, max 4.0 and step 0.01, and sets the current value to
		/// 1.2 only when applyCurrentValues is true. Values are parsed with ci. Fewer than three
		/// groups, or fewer than three fields in a group, makes the indexing throw.
		/// </summary>
		private void setWhiteBalanceLimit()
		{
			string whiteBalance = "";
			FZ_FormBase.FZ_FormBase.GetUnitData(unitNo, "_whiteBalance", ref whiteBalance);
			if (Operators.CompareString(whiteBalance, "", false) != 0)
			{
				// True only when the Inspect system info lies between 0 and 383 inclusive. The
				// value is fetched twice because & evaluates both sides.
				bool applyCurrentValues = FZ_FormBase.FZ_FormBase.GetSystemInfo(FZ_FormBase.FZ_FormBase.SystemInfoKind.Inspect) >= 0 & FZ_FormBase.FZ_FormBase.GetSystemInfo(FZ_FormBase.FZ_FormBase.SystemInfoKind.Inspect) <= 383;
				string[] colorGroups = whiteBalance.Split("/".ToCharArray());
				string[] colorValues = colorGroups[0].Split(",".ToCharArray());
				sldRed.MinValue = double.Parse(colorValues[1], ci);
				sldRed.MaxValue = double.Parse(colorValues[2], ci);
				if (applyCurrentValues)
				{
					sldRed.Measurement = double.Parse(colorValues[0], ci);
				}
				// UBound 3 means the group has exactly four fields, so the optional step is
				// present.
				if (Information.UBound(colorValues, 1) == 3)
				{
					sldRed.SmallChange = double.Parse(colorValues[3], ci);
				}
				colorValues = colorGroups[1].Split(",".ToCharArray());
				sldGreen.MinValue = double.Parse(colorValues[1], ci);
				sldGreen.MaxValue = double.Parse(colorValues[2], ci);
				if (applyCurrentValues)
				{
					sldGreen.Measurement = double.Parse(colorValues[0], ci);
				}
				if (Information.UBound(colorValues, 1) == 3)
				{
					sldGreen.SmallChange = double.Parse(colorValues[3], ci);
				}
				colorValues = colorGroups[2].Split(",".ToCharArray());
				sldBlue.MinValue = double.Parse(colorValues[1], ci);
				sldBlue.MaxValue = double.Parse(colorValues[2], ci);
				if (applyCurrentValues)
				{
					sldBlue.Measurement = double.Parse(colorValues[0], ci);
				}
				if (Information.UBound(colorValues, 1) == 3)
				{
					sldBlue.SmallChange = double.Parse(colorValues[3], ci);
				}
			}
		}

		private void ChangeLensSldForCamera()
		{
			string lens = get_UnitDataS("_lens");
			if (Operators.CompareString(lens, "", false) != 0)
			{
				string[] lensGroups = lens.Split("/".ToCharArray());
				string[] focusValues;
				string[] zoomValues = lensGroups[0].Split(",".ToCharArray());
				focusValues = lensGroups[1].Split(",".ToCharArray());
				string[] irisValues = lensGroups[2].Split(",".ToCharArray());
				sldZoom.MinValue = Conversions.ToDouble(zoomValues[1]);
				sldZoom.MaxValue = Conversions.ToDouble(zoomValues[2]);
				sldZoom.SmallChange = Conversions.ToDouble(zoomValues[3]);
				sldFocus.MinValue = Conversions.ToDouble(focusValues[1]);
				sldFocus.MaxValue = Conversions.ToDouble(focusValues[2]);
				sldFocus.SmallChange = Conversions.ToDouble(focusValues[3]);
				sldAilis.MinValue = Conversions.ToDouble(irisValues[1]);
				sldAilis.MaxValue = Conversions.ToDouble(irisValues[2]);
				sldAilis.SmallChange = Conversions.ToDouble(irisValues[3]);
			}
		}

		/// <summary>
		/// Scans only the units numbered below this one. existCameraImage becomes true at the first
		/// unit that is either "CameraImage" or a "CameraImageHDR" with the same cameraNo as this
		/// unit. With unitNo 0 the loop does not run and the flag stays false. The checked block
		/// makes integer overflow throw.
		/// </summary>
		private void InitLenz()
		{
			existCameraImage = false;
			int firstUnitNo = 0;
			double cameraNo = 0.0;
			checked
			{
				int lastUnitNo = unitNo - 1;
				for (int i = firstUnitNo; i <= lastUnitNo; i++)
				{
					if (Operators.CompareString(FZ_FormBase.FZ_FormBase.GetUnitItemIdent(i), "CameraImage", false) == 0)
					{
						existCameraImage = true;
						break;
					}
					if (Operators.CompareString(FZ_FormBase.FZ_FormBase.GetUnitItemIdent(i), "CameraImageHDR", false) == 0)
					{
						FZ_FormBase.FZ_FormBase.GetUnitData(i, "cameraNo", ref cameraNo);
						if (cameraNo == get_UnitDataN("cameraNo"))
						{
							existCameraImage = true;
							break;
						}
					}
				}
			}
		}

		private void DataSave()
		{
		}

		/// <summary>
		/// Loads stored values into the camera, light and line-brightness sub-controls and the lens
		/// sliders. It also derives iCameraColor and puts the calibration tab into point mode.
		/// Exceptions are swallowed, leaving any later steps undone.
		/// </summary>
		private void DataLoad()
		{
			checked
			{
				try
				{
					int[] figure = new int[]
					{
						4
					};

                    SetUnitFigure(0, ref figure);
					switch (iMachineKind)
					{
						case 1:
                            ctrlCameraSettingAnalog.DataLoad(iCameraNo);
							break;
						case 2:
                            ctrlCameraSettingIEEE1394.DataLoad(iCameraNo);
							break;
						default:
                            ctrlCameraSettingDigital.HideShutterSpeed();
							int systemInfo = FZ_FormBase.FZ_FormBase.GetSystemInfo(FZ_FormBase.FZ_FormBase.SystemInfoKind.Inspect);
							// The digital path passes 12 when the Inspect system info is negative
							// or between 384 and 511 inclusive, and 2 otherwise.
							if (systemInfo < 0 | (384 <= systemInfo & systemInfo <= 511))
							{
                                ctrlCameraSettingDigital.DataLoad(iCameraNo, true, 12);
							}
							else
							{
                                ctrlCameraSettingDigital.DataLoad(iCameraNo, true, 2);
							}
							break;
					}
                    ctrlLightSetting.DataLoad(iCameraNo, true);
                    lbcLineBright.DataLoad(iCameraNo);
					iLenzkind = (int)Math.Round(get_UnitDataN("checkLenz"));
					iCameraColor = 0;
					// A camera counts as colour when the red group has exactly three fields, or
					// when its fourth field differs from the text "0.000". Example: "1.0,0.5,4.0"
					// gives 1, and "1.0,0.5,4.0,0.000" gives 0. The test compares text, so "0" or
					// "0.00" would also count as colour.
					string whiteBalance = get_UnitDataS("_whiteBalance");
					if (Operators.CompareString(whiteBalance, "", false) != 0)
					{
						string[] redValues = whiteBalance.Split("/".ToCharArray())[0].Split(",".ToCharArray());
						if (Information.UBound(redValues, 1) == 2)
						{
							iCameraColor = 1;
						}
						else if (Operators.CompareString(redValues[3], "0.000", false) != 0)
						{
							iCameraColor = 1;
						}
					}
					sldZoom.DataIdent = "zoom";
					// Stored lens values are rounded to whole numbers before they are shown.
					sldZoom.Measurement = (double)((int)Math.Round(get_UnitDataN("zoom")));
					sldFocus.DataIdent = "focus";
					sldFocus.Measurement = (double)((int)Math.Round(get_UnitDataN("focus")));
					sldAilis.DataIdent = "iris";
					sldAilis.Measurement = (double)((int)Math.Round(get_UnitDataN("iris")));
					// Calibration starts in point appointment mode: the point list and its delete
					// button are shown, and the value-entry controls are hidden.
					rdoPoint.Checked = true;
					grpPointSet.TitleText = GetText("PointAppointment");
					lblPintMemo.Visible = true;
					btnDelete.Visible = true;
					lstPointSet.Visible = true;
					lblPoint.Visible = false;
					lblOriginPoint.Visible = false;
					lblBai.Visible = false;
					cmbPoint.Visible = false;
					cmbOriginPoint.Visible = false;
					numBai.Visible = false;
					UpdateCalibPara();
					// The _tmp and _set copies are taken only after the sliders hold the loaded
					// values, so both start equal to the stored lens settings.
					zoom_tmp = sldZoom.Measurement;
					zoom_set = sldZoom.Measurement;
					focus_tmp = sldFocus.Measurement;
					focus_set = sldFocus.Measurement;
					ailis_tmp = sldAilis.Measurement;
					ailis_set = sldAilis.Measurement;
				}
				catch (Exception ex)
				{
					ProjectData.SetProjectError(ex);
					ProjectData.ClearProjectError();
				}
			}
		}

		/// <summary>
		/// _updateFlag stays at 1 for the whole refresh. The sub-controls reload with iCameraNo,
		/// which this method does not reassign, even though the combo box is reselected from the
		/// current "cameraNo".
		/// </summary>
		public override int UpdateTargetData()
		{
			_updateFlag = 1;
			cmbCameraNo.SelectedValue = (int)Math.Round(get_UnitDataN("cameraNo"));
			switch (iMachineKind)
			{
				case 1:
                    ctrlCameraSettingAnalog.DataLoad(iCameraNo);
					break;
				case 2:
                    ctrlCameraSettingIEEE1394.DataLoad(iCameraNo);
					break;
				default:
                    ctrlCameraSettingDigital.HideShutterSpeed();
					int systemInfo = FZ_FormBase.FZ_FormBase.GetSystemInfo(FZ_FormBase.FZ_FormBase.SystemInfoKind.Inspect);
					if (systemInfo < 0 | (384 <= systemInfo & systemInfo <= 511))
					{
                        ctrlCameraSettingDigital.DataLoad(iCameraNo, true, 12);
					}
					else
					{
                        ctrlCameraSettingDigital.DataLoad(iCameraNo, true, 2);
					}
					break;
			}
            ctrlLightSetting.DataLoad(iCameraNo, true);
			iCameraColor = 0;
			// Same colour test as in DataLoad: three fields, or a fourth field other than "0.000",
			// sets iCameraColor to 1.
			string whiteBalance = get_UnitDataS("_whiteBalance");
			if (Operators.CompareString(whiteBalance, "", false) != 0)
			{
				string[] redValues = whiteBalance.Split("/".ToCharArray())[0].Split(",".ToCharArray());
				if (Information.UBound(redValues, 1) == 2)
				{
					iCameraColor = 1;
				}
				else
				{
					if (Operators.CompareString(redValues[3], "0.000", false) != 0)
					{
						iCameraColor = 1;
					}
				}
			}
			// The model selector is reinitialised when the stored "cameraModel0" differs from the
			// selected model, and also when reading the selection throws.
			try
			{
				if (Operators.CompareString(get_UnitDataS("cameraModel0"), ctlCameraModelSelect0.SelectedCameraModel.Model, false) != 0)
				{
					ctlCameraModelSelect0.InitControl(this, -2147483648);
				}
			}
			catch (Exception ex)
			{
				ProjectData.SetProjectError(ex);
				ctlCameraModelSelect0.InitControl(this, -2147483648);
				ProjectData.ClearProjectError();
			}
			UpdateCalibPara();
			_updateFlag = 0;
			// Additional parameters are reloaded only while bAddParamEditMode is not set.
			if (!bAddParamEditMode)
			{
				GetAdditionalParam();
			}
			return 0;
		}

		/// <summary>
		/// Clears the tags of pages 0, 3, 4, 5 and 7, then tags the hidden pages with "NODISP".
		/// Machine kind 1 hides page 4. Kind 2 hides page 3, and also page 4 when iCameraColor is
		/// 0. Any other kind hides page 4 when iCameraColor is 0. Page 7 is hidden when the Inspect
		/// system info is between 0 and 383.
		/// </summary>
		private void ChangeTabDispay()
		{
			int cameraNo = (int)Math.Round(get_UnitDataN("cameraNo"));
			tcNormal2.TabPages[0].Tag = "";
			tcNormal2.TabPages[3].Tag = "";
			tcNormal2.TabPages[4].Tag = "";
			tcNormal2.TabPages[5].Tag = "";
			tcNormal2.TabPages[7].Tag = "";
			if (iMachineKind == 1)
			{
				tcNormal2.TabPages[4].Tag = "NODISP";
			}
			else
			{
				if (iMachineKind == 2)
				{
					tcNormal2.TabPages[3].Tag = "NODISP";
					if (iCameraColor == 0)
					{
						tcNormal2.TabPages[4].Tag = "NODISP";
					}
				}
				else
				{
					if (iCameraColor == 0)
					{
						tcNormal2.TabPages[4].Tag = "NODISP";
					}
				}
			}
			int systemInfo = FZ_FormBase.FZ_FormBase.GetSystemInfo(FZ_FormBase.FZ_FormBase.SystemInfoKind.Inspect);
			if (systemInfo > -1 & systemInfo < 384)
			{
				tcNormal2.TabPages[7].Tag = "NODISP";
			}
			// The tab strip is bound to the tab control again only after all tags have been set.
			tsbNormal2.TabControl = tcNormal2;
		}
	}
}
