using System;
using System.Windows.Forms;
using VBStrings = Microsoft.VisualBasic;

namespace Defect_UI
{
    public partial class NormalForm : ProcItemForm.ProcItemForm
    {
        void InitControl()
        {
            this.set_UnitDataN("cameraColor", this.GetImageFormat(0));

            this.figsetSetting.FigureMax = 8;

            this.btnFreeHandEdit.Enabled         = true;
            this.lblDynErrorMes.Visible          = false;
            this.lblStaticErrorMes.Visible       = false;
            this.GroupPanel4.Enabled             = true;

            this.grpMask.Location                = new System.Drawing.Point(13, 15);
            this.grpDynMask.Location             = new System.Drawing.Point(13, 77);
            this.colorsetMaskMake.Location       = new System.Drawing.Point(-300, 15);
            this.grpShowSet.Location             = new System.Drawing.Point(13, 550);
            this.grpStaticMask.Location          = new System.Drawing.Point(13, 77);
            this.pnlFreeHandEdit.Location        = new System.Drawing.Point(13, 15);
            this.grpManualSet.Location           = new System.Drawing.Point(2, 48);
            this.grpStaticImgMask.Location       = new System.Drawing.Point(2, 48);

            this.figSetMask.Visible              = false;
            this.figSetMask.Location             = new System.Drawing.Point(13, 15);

            this.rdDeleteOR.Checked              = true;

            this.figsetSetting.Visible           = true;

            this.figSetMask.ImageWindow          = this.imgMain;
            this.figSetMask.FigureMax            = 8;
            this.figSetMask.DataIdentNum_Figure  = 2;
            this.figSetMask.DeleteDisable        = false;
            this.figSetMask.OrNotEnabled         = true;

            this.grpMask.TitleText               = GetText("NoneMask");
            this.grpShowSet.TitleText            = GetText("ShowSetting");

            this.lblSelectedRegionType.Text      = GetText("SelectedRegionType");
            this.rdDeleteOR.Text                 = GetText("RadioOR");
            this.rdDeleteNOT.Text                = GetText("RadioNOT");

            this.grpMaskSetting.TitleText        = GetText("StaticMaskSetting");
            this.ucbDynMaskUnit.NothingString    = GetText("Nothing");
            this.ucbStaticMaskUnit.NothingString = GetText("Nothing");

            this.lblRegionColor.Text             = GetText("RegionColor");
            this.cbRegionColor.Items.Clear();
            this.cbRegionColor.Items.Add(GetText("ColorBlack"));
            this.cbRegionColor.Items.Add(GetText("ColorWhite"));
            this.cbRegionColor.Items.Add(GetText("ColorRed"));
            this.cbRegionColor.Items.Add(GetText("ColorGreen"));
            this.cbRegionColor.Items.Add(GetText("ColorBlue"));

            var staticValueSet = this.vscStaticImageNum;
            this.MakeStaticFigureList((int)Math.Round(this.get_UnitDataN("staticUnitNo")),ref staticValueSet);
            var dynValueSet = this.vscDynImageNum;
            this.MakeDynFigureList((int)Math.Round(this.get_UnitDataN("dynUnitNo")),ref dynValueSet);

            if (this.get_UnitDataN("invertMask") == 0.0)
            {
                this.chkMaskReverse.Checked      = false;
            }
            else
            {
                this.chkMaskReverse.Checked      = true;
            }

            this.sliDilateErosion.Measurement    = this.get_UnitDataN("dilateErodeLevel");

            this.set_UnitDataN("paintSize", 1.0);
            this.ValSetFreeHandEdit.Value        = 1;

            this.cmbUpper.Items.Clear();
            this.cmbUpper.BeginUpdate();
            this.cmbUpper.Items.Add(VBStrings.CompilerServices.Conversions.ToString(4));
            this.cmbUpper.Items.Add(VBStrings.CompilerServices.Conversions.ToString(8));
            this.cmbUpper.Items.Add(VBStrings.CompilerServices.Conversions.ToString(12));
            this.cmbUpper.Items.Add(VBStrings.CompilerServices.Conversions.ToString(16));
            this.cmbUpper.Items.Add(VBStrings.CompilerServices.Conversions.ToString(24));
            this.cmbUpper.Items.Add(VBStrings.CompilerServices.Conversions.ToString(48));
            this.cmbUpper.Items.Add(VBStrings.CompilerServices.Conversions.ToString(64));

            this.cmbUpper.EndUpdate();

            this.cmbUpper2.Items.Clear();
            this.cmbUpper2.BeginUpdate();
            this.cmbUpper2.Items.Add(VBStrings.CompilerServices.Conversions.ToString(4));
            this.cmbUpper2.Items.Add(VBStrings.CompilerServices.Conversions.ToString(8));
            this.cmbUpper2.Items.Add(VBStrings.CompilerServices.Conversions.ToString(12));
            this.cmbUpper2.Items.Add(VBStrings.CompilerServices.Conversions.ToString(16));
            this.cmbUpper2.Items.Add(VBStrings.CompilerServices.Conversions.ToString(24));
            this.cmbUpper2.Items.Add(VBStrings.CompilerServices.Conversions.ToString(48));
            this.cmbUpper2.Items.Add(VBStrings.CompilerServices.Conversions.ToString(64));

            this.cmbUpper2.EndUpdate();

            this.cmbLower.Items.Clear();
            this.cmbLower.BeginUpdate();
            this.cmbLower.Items.Add(VBStrings.CompilerServices.Conversions.ToString(4));
            this.cmbLower.Items.Add(VBStrings.CompilerServices.Conversions.ToString(8));
            this.cmbLower.Items.Add(VBStrings.CompilerServices.Conversions.ToString(12));
            this.cmbLower.Items.Add(VBStrings.CompilerServices.Conversions.ToString(16));
            this.cmbLower.Items.Add(VBStrings.CompilerServices.Conversions.ToString(24));
            this.cmbLower.Items.Add(VBStrings.CompilerServices.Conversions.ToString(48));
            this.cmbLower.Items.Add(VBStrings.CompilerServices.Conversions.ToString(64));

            this.cmbLower.EndUpdate();

            this.cmbLower2.Items.Clear();
            this.cmbLower2.BeginUpdate();
            this.cmbLower2.Items.Add(VBStrings.CompilerServices.Conversions.ToString(4));
            this.cmbLower2.Items.Add(VBStrings.CompilerServices.Conversions.ToString(8));
            this.cmbLower2.Items.Add(VBStrings.CompilerServices.Conversions.ToString(12));
            this.cmbLower2.Items.Add(VBStrings.CompilerServices.Conversions.ToString(16));
            this.cmbLower2.Items.Add(VBStrings.CompilerServices.Conversions.ToString(24));
            this.cmbLower2.Items.Add(VBStrings.CompilerServices.Conversions.ToString(48));
            this.cmbLower2.Items.Add(VBStrings.CompilerServices.Conversions.ToString(64));

            this.cmbLower2.EndUpdate();

            this.cmbColor.Items.Clear();
            this.cmbColor.BeginUpdate();
            this.cmbColor.Items.Add(GetText("BothDefect"));
            this.cmbColor.Items.Add(GetText("WhiteDefect"));
            this.cmbColor.Items.Add(GetText("BlackDefect"));
            this.cmbColor.EndUpdate();

            this.rdoDo.Text              = GetText("Do");
            this.rdoUndo.Text            = GetText("DoNot");
            this.grpTotalJudge.TitleText = GetText("Reflect");

            this.TabPage1.Text           = GetText("OutputParam");
            this.lblOutputData.Text      = GetText("LabelNum");
            this.rdoUnit.Text            = GetText("LabelUnit");
            this.rdoLabel15.Text         = GetText("15ColorLabel");
            this.LabelEx1.Text           = GetText("Upper");
            this.LabelEx2.Text           = GetText("Lower");
            this.LabelEx7.Text           = GetText("Upper");
            this.LabelEx6.Text           = GetText("Lower");

            this.grpOutPutFormat.TitleText = GetText("DefectDetSize");
            this.GroupPanel3.TitleText     = GetText("DefectDetSize");

            this.LabelEx4.Text           = GetText("Defectjudge");
            this.LabelEx5.Text           = GetText("Defectjudge");
            this.GroupPanel1.TitleText   = GetText("JudgeCond");
            this.GroupPanel2.TitleText   = GetText("JudgeCond");

            this.tabMenu2.Text           = GetText("MessureParam");
            this.TabPage2.Text           = GetText("MessureParam");

            this.btnCancel.Text          = GetText("Cancel");
            this.btnOK.Text              = GetText("OK");
            
            this.figsetSetting.CautionMessage = GetText("Message1");

            this.tabMenu1.Text           = GetText("RegionSet");
            this.chkMeasArea.Text        = GetText("MeasureArea");
            this.chkMeasAreaM.Text       = GetText("MeasureArea");
            this.lblUpperArea.Text       = GetText("UpperArea:");
            this.lblUpperAreaM.Text      = GetText("UpperArea:");

            this.sldAreaJudge.Text       = GetText("JudgeArea");
            this.sldAreaJudgeM.Text      = GetText("JudgeArea");

            this.grpMeasParam.TitleText  = GetText("MeasureParamGroup");
            this.grpMeasParamM.TitleText = GetText("MeasureParamGroup");

            this.lblDefectColor.Text     = GetText("DefectColor");
            this.lblMeassurement.Text    = GetText("MeasureMsg");
            this.btnMeassure.Text        = GetText("Measure");
            this.lblMeassurementMono.Text= GetText("MeasureMsg");
            this.btnMeassureMono.Text    = GetText("Measure");

            this.tabMenu3.Text           = GetText("MaskSetting");
            this.rdDynamicMask.Text      = GetText("DynMask");
            this.rdStaticMask.Text       = GetText("StaticMask");

            this.chkchoose.Items.Clear();
            this.chkchoose.Items.Add(GetText("MeasureImg"));
            this.chkchoose.Items.Add(GetText("BinaryImage"));
            this.chkchoose.Items.Add(GetText("MaskAndImg"));

            this.lblStaticUnitNo.Text    = GetText("MakeMaskUnit");
            this.lblDynUnitNo.Text       = GetText("MakeMaskUnit");
            this.lalDynImgNo.Text        = GetText("ImageNo");
            this.lalStaticImgNo.Text     = GetText("ImageNo");
            this.grpDynMask.TitleText    = GetText("UnitRef");
            this.btnMaskClear.Text       = GetText("MaskClear");
            this.rdAnyMask.Text          = GetText("RegionExtract");
            this.rdImgMask.Text          = GetText("RegionOfImgRef");
            this.grpStaticMask.TitleText = GetText("StaticMaskSet");
            this.btnMaskUndo.Text        = GetText("MaskUndo");
            this.btnMaskEdit.Text        = GetText("MaskEdit");
            this.chkMaskReverse.Text     = GetText("RegionReverse");
            this.sliDilateErosion.Title  = GetText("DilateErodelevel");

            this.btnFreeHandEdit.Text    = GetText("FreeHandInput");
            this.grpFreeHandEdit.TitleText    = GetText("FreeHandInput");
            this.rdoFreeHandEditOR.Text  = GetText("MaskMove");
            this.rdoFreeHandEditNOT.Text = GetText("MaskAdd");
            this.lblValFreeHandEdit.Text = GetText("DotSize");
            this.lblFreeHandEdit1.Text   = GetText("FreeHandEditText1");
            this.lblFreeHandEdit2.Text   = GetText("FreeHandEditText2");
            this.btnFreeHandEditFinish.Text   = GetText("MaskFinish");

            this.ImageDisplay.Text       = GetText("ImageDisplay");

            this.SetChkMeasAreaEnable();

            int w = default;
            int h = default, retStat = default;
            retStat = this.GetImageSize(0, ref w, ref h);
            if (retStat == 0)
            {
                this.set_UnitDataN("cameraWidth", (double)w);
                this.set_UnitDataN("cameraHeight", (double)h);
            }
            else
            {
                w = 640;
                h = 480;
                this.set_UnitDataN("cameraWidth", (double)w);
                this.set_UnitDataN("cameraHeight", (double)h);
            }
            this.imgMain.subNo = ImageCtrlSelectNO.SUBNO_MASKIMG;

            this.cbRegionColor.DropDownStyle    = ComboBoxStyle.DropDownList;
            this.chkchoose.DropDownStyle        = ComboBoxStyle.DropDownList;
            this.cmbLower.DropDownStyle         = ComboBoxStyle.DropDownList;
            this.cmbUpper.DropDownStyle         = ComboBoxStyle.DropDownList;
            this.cmbColor.DropDownStyle         = ComboBoxStyle.DropDownList;
            this.cmbLower2.DropDownStyle        = ComboBoxStyle.DropDownList;
            this.cmbUpper2.DropDownStyle        = ComboBoxStyle.DropDownList;

            this.lblMemoryError.Text             = this.GetText("ImgMemoryError");

        }

        /// <summary>The DataLoad</summary>
        private void DataLoad()
        {
            this.lblDefect.Text            = VBStrings.Strings.Format(this.get_UnitDataN("defect"), "0.0000");
            this.lblDefectMono.Text        = VBStrings.Strings.Format(this.get_UnitDataN("defect"), "0.0000");
            this.lblUpperAreaValue.Text    = VBStrings.Strings.Format(this.get_UnitDataN("area"), "0.0000");
            this.lblUpperAreaValueM.Text   = VBStrings.Strings.Format(this.get_UnitDataN("area"), "0.0000");

            int[] arrData = new int[1];
            int dataLen = default;
            int figNo;

            figNo = 0;

            this.GetUnitFigure(figNo, ref dataLen, ref arrData);
            this.figsetSetting.FigureKind = dataLen;

            if ((arrData[0] & -65536) == 0)
            {
                this.figsetSetting.SwitchEditMode();
            }

        }

        /// <summary>The cmbUpper_SelectedIndexChanged</summary>
        /// <param name="sender">The sender<see cref="object"/></param>
        /// <param name="e">The e<see cref="System.EventArgs"/></param>
        private void cmbUpper_SelectedIndexChanged(object sender, System.EventArgs e)
        {
            int selUpper;
            int selLower;
            selUpper = this.cmbUpper.SelectedIndex;
            selLower = this.cmbLower.SelectedIndex;

            if (selUpper < selLower)
            {
                this.cmbLower.SelectedIndex = selUpper;
            }

        }

        /// <summary>The cmbLower_SelectedIndexChanged</summary>
        /// <param name="sender">The sender<see cref="object"/></param>
        /// <param name="e">The e<see cref="System.EventArgs"/></param>
        private void cmbLower_SelectedIndexChanged(object sender, System.EventArgs e)
        {
            int selUpper;
            int selLower;
            selUpper = this.cmbUpper.SelectedIndex;
            selLower = this.cmbLower.SelectedIndex;

            if (selLower > selUpper)
            {
                this.cmbUpper.SelectedIndex = selLower;
            }

        }

        /// <summary>The numJudge_ValueChanged</summary>
        /// <param name="sender">The sender<see cref="object"/></param>
        /// <param name="e">The e<see cref="System.EventArgs"/></param>
        private void numJudge_ValueChanged(object sender, System.EventArgs e)
        {

        }

        /// <summary>The SetChkMeasAreaEnable</summary>
        private void SetChkMeasAreaEnable()
        {
            if (this.get_UnitDataN("checkMeasurementType") == 0)
            {
                this.chkMeasArea.Enabled          = false;
                this.chkMeasArea.Checked          = false;
                this.chkMeasAreaM.Enabled         = false;
                this.chkMeasAreaM.Checked         = false;
            }
            else
            {
                this.chkMeasArea.Enabled          = true;
                this.chkMeasAreaM.Enabled         = true;
            }

        }

        /// <summary>The figsetSetting_FigureChanged</summary>
        /// <param name="sender">The sender<see cref="object"/></param>
        /// <param name="e">The e<see cref="System.EventArgs"/></param>
        private void figsetSetting_FigureChanged(object sender, System.EventArgs e)
        {
            if (this.tcNormal.SelectedIndex != 1)
            {
                this.CheckModelRegister(0);

                int[] arrData = new int[1];

                this.figsetSetting.GetFigureData(ref arrData);
                if ((arrData[0] & -65536) == 0)
                {
                    this.figsetSetting.SwitchEditMode();
                }
                this.SetChkMeasAreaEnable();

                // 画像の再描画
                this.imgMain.Refresh();

            }
            else
            {
                this.CheckModelRegister(1);

                int[] maskFigArrData;
                int[] arrData;
                int dataLen = default;
                int figNo;
                figNo        = 1;
                maskFigArrData     = new int[1];
                double maskCnt;

                this.figsetSetting.GetFigureData(ref maskFigArrData);
                if ((maskFigArrData[0] & -65536) == 0)
                {
                    this.figsetSetting.SwitchEditMode();
                    maskCnt      = this.get_UnitDataN("SetDefaultRegion");
                    arrData      = new int[1];
                    this.GetUnitFigure(figNo, ref dataLen, ref arrData);
                    this.figsetSetting.FigureKind = dataLen;
                    this.figsetSetting.SetFigureData(arrData);
                }
            }
        }

        /// <summary>The CheckModelRegister</summary>
        /// <param name="figureNo">The figureNo<see cref="int"/></param>
        private void CheckModelRegister(int figureNo)
        {
            bool sts;
            int[] data, arrData;
            data = new int[1];

            this.figsetSetting.GetFigureData(ref data);

            arrData = new int[1];
            int len, count, i;
            int figKind = default;
            this.GetUnitFigure(figureNo, ref figKind, ref arrData);

            sts = true;
            count = data[0] & 65535;
            len = arrData[0] & 65535;
            if (count == len)
            {
                for (i = 0; i <= (int)Math.Round(Math.Ceiling(len / 4.0)) - 1; i++)
                {
                    if (data[i] != arrData[i])
                    {
                        sts = false;
                        break;
                    }
                }
            }
            else
            {
                sts = false;
            }
            if (!sts)
            {
                if (figureNo == 0)
                {
                    this.figsetSetting.FigureKind = figKind;
                    this.figsetSetting.SetFigureData(arrData);
                    string msg, title;
                    msg = this.GetText("Message2");
                    title = this.GetText("MsgboxTitle");
                    FZ_CustomControl.MessageDialog.Show(msg, title, System.Windows.Forms.MessageBoxButtons.OK);
                }
                else if (figureNo == 1)
                {
                    this.GetUnitFigure(figureNo, ref figKind, ref arrData);
                    this.figsetSetting.FigureKind = figKind;
                    this.figsetSetting.SetFigureData(arrData);
                    this.ClearMaskSeedFigure();
                    string msg, title;
                    msg = this.GetText("MsgMaskError");
                    title = this.GetText("MsgboxTitle");
                    FZ_CustomControl.MessageDialog.Show(msg, title, System.Windows.Forms.MessageBoxButtons.OK);
                }
            }


        }

        /// <summary>The cmbUpper2_SelectedIndexChanged</summary>
        /// <param name="sender">The sender<see cref="object"/></param>
        /// <param name="e">The e<see cref="System.EventArgs"/></param>
        private void cmbUpper2_SelectedIndexChanged(object sender, System.EventArgs e)
        {
            int selUpper;
            int selLower;
            selUpper = this.cmbUpper2.SelectedIndex;
            selLower = this.cmbLower2.SelectedIndex;

            if (selUpper < selLower)
            {
                this.cmbLower2.SelectedIndex = selUpper;
            }

        }

        /// <summary>The cmbLower2_SelectedIndexChanged</summary>
        /// <param name="sender">The sender<see cref="object"/></param>
        /// <param name="e">The e<see cref="System.EventArgs"/></param>
        private void cmbLower2_SelectedIndexChanged(object sender, System.EventArgs e)
        {
            int selUpper;
            int selLower;
            selUpper = this.cmbUpper2.SelectedIndex;
            selLower = this.cmbLower2.SelectedIndex;

            if (selLower > selUpper)
            {
                this.cmbUpper2.SelectedIndex = selLower;
            }

        }

        /// <summary>The btnMeassure_Click</summary>
        /// <param name="sender">The sender<see cref="object"/></param>
        /// <param name="e">The e<see cref="System.EventArgs"/></param>
        private void btnMeassure_Click(object sender, System.EventArgs e)
        {
            int sts;
            sts = this.SetUnitData("autoMeasure", 0);
            if (sts == -12)
            {
                string msg1, msg2;
                msg1 = this.GetText("MessageMemoryNG4");
                msg2 = this.GetText("MsgboxTitle");
                FZ_CustomControl.MessageDialog.Show(msg1, msg2, System.Windows.Forms.MessageBoxButtons.OK);
                return;
            }
            this.lblDefect.Text          = VBStrings.Strings.Format(this.get_UnitDataN("defect"), "0.0000");
            this.lblDefectMono.Text      = VBStrings.Strings.Format(this.get_UnitDataN("defect"), "0.0000");
            this.lblUpperAreaValue.Text  = VBStrings.Strings.Format(this.get_UnitDataN("area"), "0.0000");
            this.lblUpperAreaValueM.Text = VBStrings.Strings.Format(this.get_UnitDataN("area"), "0.0000");
            this.imgMain.Refresh();
        }

        /// <summary>The areaSetting</summary>
        private void areaSetting()
        {
            flag = -1;

            double measMode;

            if (this.tcNormal.SelectedIndex == 0)
            {
                this.imgMain.subNo = ImageCtrlSelectNO.SUBNO_MASKIMG;
                this.tcNormal.TabPages[0].Controls.Add(this.figsetSetting);
                this.figsetSetting.Location         = new System.Drawing.Point(13, 15);
                this.figsetSetting.DataIdentNum_Figure = 0;
                this.figsetSetting.FigureMax         = 8;
                this.figsetSetting.DeleteDisable     = false;
                this.figsetSetting.OrNotEnabled      = true;
                this.figsetSetting.Visible           = true;
                this.figsetSetting.ImageWindow       = this.imgMain;
                if (this.figsetSetting.FigCount == 0)
                {
                    this.figsetSetting.SwitchEditMode();
                }
            }
            else if (this.tcNormal.SelectedIndex == 1)
            {
                this.figsetSetting.ImageWindow = this.imgMain; // 画像表示オブジェクトの指定
                measMode = this.get_UnitDataN("checkMeasurementType");
                if ((int)Math.Round(this.get_UnitDataN("isMask")) == 0 | measMode == 0)
                {
                    this.imgMain.subNo = ImageCtrlSelectNO.SUBNO_COMMON;
                }
                else if ((int)Math.Round(this.get_UnitDataN("chkChoose")) == 0)
                {
                    this.imgMain.subNo = ImageCtrlSelectNO.SUBNO_COMMON_MASKFIG;
                }
                else if ((int)Math.Round(this.get_UnitDataN("chkChoose")) == 1)
                {
                    this.imgMain.subNo = ImageCtrlSelectNO.SUBNO_MASKTWOVALUEIMG_MASKFIG;
                }
                else if ((int)Math.Round(this.get_UnitDataN("chkChoose")) == 2)
                {
                    this.imgMain.subNo = ImageCtrlSelectNO.SUBNO_MASKIMG_MASKFIG;
                }
                this.RefreshMask();
            }
            else if (this.tcNormal.SelectedIndex == 2 | this.tcNormal.SelectedIndex == 3)
            {
                if ((int)Math.Round(this.get_UnitDataN("measArea")) == 1)
                {
                    this.imgMain.subNo = 30544;
                }
                else
                {
                    this.imgMain.subNo = 30032;
                }
            }
            else
            {
                this.imgMain.subNo = ImageCtrlSelectNO.SUBNO_COMMON;
            }

            this.cmbUpper.Enabled      = !this.chkMeasArea.Checked;
            this.cmbUpper2.Enabled     = !this.chkMeasAreaM.Checked;
            this.sldAreaJudge.Enabled  = this.chkMeasArea.Checked;
            this.sldAreaJudgeM.Enabled = this.chkMeasAreaM.Checked;

            if ((int)Math.Round(this.get_UnitDataN("measArea")) == 1)
            {
                this.limUpperArea.Enabled  = true;
                this.limUpperAreaM.Enabled = true;
            }
            else
            {
                this.limUpperArea.Enabled  = false;
                this.limUpperAreaM.Enabled = false;
            }

            this.imgMain.Refresh();
        }

        /// <summary>The chkMeasArea_CheckStateChanged</summary>
        /// <param name="sender">The sender<see cref="object"/></param>
        /// <param name="e">The e<see cref="System.EventArgs"/></param>
        private void chkMeasArea_CheckStateChanged(object sender, System.EventArgs e)
        {
            this.areaSetting();
        }

        /// <summary>The chkMeasAreaM_CheckStateChanged</summary>
        /// <param name="sender">The sender<see cref="object"/></param>
        /// <param name="e">The e<see cref="System.EventArgs"/></param>
        private void chkMeasAreaM_CheckStateChanged(object sender, System.EventArgs e)
        {
            this.areaSetting();
        }

        /// <summary>The sldAreaJudge_TextChanged</summary>
        /// <param name="sender">The sender<see cref="object"/></param>
        /// <param name="e">The e<see cref="System.EventArgs"/></param>
        private void sldAreaJudge_TextChanged(object sender, System.EventArgs e)
        {
            this.imgMain.Refresh();
        }

        /// <summary>The sldAreaJudgeM_TextChanged</summary>
        /// <param name="sender">The sender<see cref="object"/></param>
        /// <param name="e">The e<see cref="System.EventArgs"/></param>
        private void sldAreaJudgeM_TextChanged(object sender, System.EventArgs e)
        {
            this.imgMain.Refresh();
        }
    }
}
