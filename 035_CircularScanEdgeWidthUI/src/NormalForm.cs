/*
 * Builds and drives a settings dialog whose controls read and write per-unit values through string
 * keys such as "kind", "scan_num", "notch_angle" and the edge level keys. The wrapper properties
 * hold the designer controls and, for those with handlers, move the event subscription from the
 * old control to the new one. The Load handler localizes text, fills the SubNo table that maps tab
 * index to the image window's subNo, and builds an angle step table that sets the scan width step.
 * It then sets the scan and edge level limits from unit data and shifts the layout by image
 * format. Changing tabs moves the shared buttons and image controls onto the visible page and
 * refreshes that page's state. A figure change rereads the scan count and angle into their
 * controls.
 */
using System;
using System.Drawing;
using System.Runtime.CompilerServices;
using FZ_CustomControl;
using FZ_FormBase;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using ProcItemForm;
using System.Windows.Forms;

namespace CircularScanEdgeWidth_UI
{
    public partial class NormalForm : ProcItemForm.ProcItemForm
    {

#region "Windows フォーム デザイナによって生成されたコード "

        /// <summary>
        /// The setter removes MenuItemOn_Click from the old item before storing the new one and
        /// then subscribes it there. Replacing the item never leaves the handler on two items, and
        /// assigning the same item twice does not subscribe it twice. A setter marked Synchronized
        /// locks on the form instance while it runs.
        /// </summary>
        internal virtual System.Windows.Forms.MenuItem MenuItemOn
        {
            get
            {
                return _MenuItemOn;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (_MenuItemOn != null)
                {
                    _MenuItemOn.Click -= this.MenuItemOn_Click;
                }

                _MenuItemOn = value;
                if (_MenuItemOn != null)
                {
                    _MenuItemOn.Click += this.MenuItemOn_Click;
                }
            }
        }
        /// <summary>
        /// This is a plain wrapper with no event wiring. The same shape repeats for every control
        /// below whose setter only stores the value.
        /// </summary>
        internal virtual PictureBox picLine
        {
            get
            {
                return _picLine;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _picLine = value;
            }
        }
        internal virtual GroupPanel grpDirection
        {
            get
            {
                return _grpDirection;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _grpDirection = value;
            }
        }
        /// <summary>
        /// rdoOutToIn and rdoInToOut share rdoDirection_CheckedChanged. When the selection moves
        /// between them, the handler runs once for the button being unchecked and once for the one
        /// being checked. Load enables both buttons only when "kind" is non-zero.
        /// </summary>
        internal virtual RadioButtonEx rdoOutToIn
        {
            get
            {
                return _rdoOutToIn;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (_rdoOutToIn != null)
                {
                    _rdoOutToIn.CheckedChanged -= this.rdoDirection_CheckedChanged;
                }

                _rdoOutToIn = value;
                if (_rdoOutToIn != null)
                {
                    _rdoOutToIn.CheckedChanged += this.rdoDirection_CheckedChanged;
                }
            }
        }
        internal virtual RadioButtonEx rdoInToOut
        {
            get
            {
                return _rdoInToOut;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (_rdoInToOut != null)
                {
                    _rdoInToOut.CheckedChanged -= this.rdoDirection_CheckedChanged;
                }

                _rdoInToOut = value;
                if (_rdoInToOut != null)
                {
                    _rdoInToOut.CheckedChanged += this.rdoDirection_CheckedChanged;
                }
            }
        }
        internal virtual LabelEx lblDirection
        {
            get
            {
                return _lblDirection;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lblDirection = value;
            }
        }
        internal virtual GroupPanel grpRegionData
        {
            get
            {
                return _grpRegionData;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _grpRegionData = value;
            }
        }
        internal virtual LimitBox limReverse
        {
            get
            {
                return _limReverse;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _limReverse = value;
            }
        }
        internal virtual LabelEx lblReverse
        {
            get
            {
                return _lblReverse;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lblReverse = value;
            }
        }
        internal virtual ImageButton btnReverse
        {
            get
            {
                return _btnReverse;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (_btnReverse != null)
                {
                    _btnReverse.Click -= this.btnReverse_Click;
                }

                _btnReverse = value;
                if (_btnReverse != null)
                {
                    _btnReverse.Click += this.btnReverse_Click;
                }
            }
        }
        /// <summary>
        /// Two handlers are moved together here, one for column clicks and one for item checks.
        /// Whether the ItemCheck handler can fire depends on listIndex.CheckBoxes, which the tab
        /// handler switches off while chkMeasureArea is checked.
        /// </summary>
        internal virtual ListView listIndex
        {
            get
            {
                return _listIndex;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (_listIndex != null)
                {
                    _listIndex.ColumnClick -= this.listIndex_ColumnClick;
                    _listIndex.ItemCheck -= this.listIndex_ItemCheck;
                }

                _listIndex = value;
                if (_listIndex != null)
                {
                    _listIndex.ColumnClick += this.listIndex_ColumnClick;
                    _listIndex.ItemCheck += this.listIndex_ItemCheck;
                }
            }
        }
        internal virtual ColumnHeader clmNo
        {
            get
            {
                return _clmNo;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _clmNo = value;
            }
        }
        internal virtual ColumnHeader clmOn
        {
            get
            {
                return _clmOn;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _clmOn = value;
            }
        }
        internal virtual ColumnHeader clmAngle
        {
            get
            {
                return _clmAngle;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _clmAngle = value;
            }
        }
        internal virtual ColumnHeader clmMeas
        {
            get
            {
                return _clmMeas;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _clmMeas = value;
            }
        }
        internal virtual PictureBox picStartLine
        {
            get
            {
                return _picStartLine;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _picStartLine = value;
            }
        }
        internal virtual PictureBox picLine1
        {
            get
            {
                return _picLine1;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _picLine1 = value;
            }
        }
        internal virtual GroupPanel grpMeasureAreaSet
        {
            get
            {
                return _grpMeasureAreaSet;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _grpMeasureAreaSet = value;
            }
        }
        /// <summary>
        /// chkMeasureArea's Checked state is read again on every switch to tab 2 or 3. When it is
        /// checked, the list loses its checkboxes and both reverse controls are disabled.
        /// </summary>
        internal virtual CheckBoxEx chkMeasureArea
        {
            get
            {
                return _chkMeasureArea;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (_chkMeasureArea != null)
                {
                    _chkMeasureArea.CheckStateChanged -= this.chkMeasureArea_CheckStateChanged;
                }

                _chkMeasureArea = value;
                if (_chkMeasureArea != null)
                {
                    _chkMeasureArea.CheckStateChanged += this.chkMeasureArea_CheckStateChanged;
                }
            }
        }
        /// <summary>
        /// Load enables figsetMeasureArea only when the unit value "measureRangeFlg" is exactly 1.
        /// </summary>
        internal virtual FigureSetControl figsetMeasureArea
        {
            get
            {
                return _figsetMeasureArea;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (_figsetMeasureArea != null)
                {
                    _figsetMeasureArea.ModeChanged -= this.figsetMeasureArea_ModeChanged;
                }

                _figsetMeasureArea = value;
                if (_figsetMeasureArea != null)
                {
                    _figsetMeasureArea.ModeChanged += this.figsetMeasureArea_ModeChanged;
                }
            }
        }
        internal virtual GroupPanel grpBeforeMeasure
        {
            get
            {
                return _grpBeforeMeasure;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _grpBeforeMeasure = value;
            }
        }
        internal virtual GroupPanel grpDisplay
        {
            get
            {
                return _grpDisplay;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _grpDisplay = value;
            }
        }
        /// <summary>
        /// On tab 0 and after a figure change, this box chooses the image subNo: SubNo[8] when it
        /// is checked and SubNo[0] when it is not.
        /// </summary>
        internal virtual CheckBoxEx chkTransImage
        {
            get
            {
                return _chkTransImage;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (_chkTransImage != null)
                {
                    _chkTransImage.CheckStateChanged -= this.chkTransImage_CheckStateChanged;
                }

                _chkTransImage = value;
                if (_chkTransImage != null)
                {
                    _chkTransImage.CheckStateChanged += this.chkTransImage_CheckStateChanged;
                }
            }
        }
        /// <summary>
        /// No handler is wired here. figsetArea_FigureCanceled restores the Checked state from
        /// isFixScanLine.
        /// </summary>
        internal virtual CheckBoxEx chkFixScanWidth
        {
            get
            {
                return _chkFixScanWidth;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _chkFixScanWidth = value;
            }
        }
        /// <summary>
        /// Load fills this combo with exactly two localized entries and makes it DropDownList. A
        /// selected index can therefore only be -1, 0 or 1.
        /// </summary>
        internal virtual ComboBoxEx cmbKind
        {
            get
            {
                return _cmbKind;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (_cmbKind != null)
                {
                    _cmbKind.SelectedIndexChanged -= this.cmbKind_SelectedIndexChanged;
                }

                _cmbKind = value;
                if (_cmbKind != null)
                {
                    _cmbKind.SelectedIndexChanged += this.cmbKind_SelectedIndexChanged;
                }
            }
        }
        internal virtual LabelEx lblWidthType
        {
            get
            {
                return _lblWidthType;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lblWidthType = value;
            }
        }
        internal virtual RadioButtonEx rdoDispDir1
        {
            get
            {
                return _rdoDispDir1;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _rdoDispDir1 = value;
            }
        }
        internal virtual RadioButtonEx rdoDispDir0
        {
            get
            {
                return _rdoDispDir0;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _rdoDispDir0 = value;
            }
        }
        internal virtual SliderSet SliderSet3
        {
            get
            {
                return _SliderSet3;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _SliderSet3 = value;
            }
        }
        internal virtual GroupPanel grpDiff
        {
            get
            {
                return _grpDiff;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _grpDiff = value;
            }
        }
        internal virtual RadioButtonEx rdoMonoDetectMode3
        {
            get
            {
                return _rdoMonoDetectMode3;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _rdoMonoDetectMode3 = value;
            }
        }
        internal virtual RadioButtonEx rdoMonoDetectMode4
        {
            get
            {
                return _rdoMonoDetectMode4;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _rdoMonoDetectMode4 = value;
            }
        }
        internal virtual RadioButtonEx rdoMonoDetectMode5
        {
            get
            {
                return _rdoMonoDetectMode5;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _rdoMonoDetectMode5 = value;
            }
        }
        internal virtual GroupPanel grpProj
        {
            get
            {
                return _grpProj;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _grpProj = value;
            }
        }
        /// <summary>
        /// The lower and upper thumbs raise separate events, so each bound is handled on its own.
        /// Load points DataIdentLow at the same key as sldEdgeLevel.DataIdent, so the single slider
        /// and the lower thumb name the same stored value.
        /// </summary>
        internal virtual LimitSlider limEdgeLevel
        {
            get
            {
                return _limEdgeLevel;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (_limEdgeLevel != null)
                {
                    _limEdgeLevel.ValueChangedLow -= this.LimitSlider2_ValueChangedLow;
                    _limEdgeLevel.ValueChangedUpp -= this.LimitSlider2_ValueChangedUpp;
                }

                _limEdgeLevel = value;
                if (_limEdgeLevel != null)
                {
                    _limEdgeLevel.ValueChangedLow += this.LimitSlider2_ValueChangedLow;
                    _limEdgeLevel.ValueChangedUpp += this.LimitSlider2_ValueChangedUpp;
                }
            }
        }
        internal virtual LabelEx lblUpper
        {
            get
            {
                return _lblUpper;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lblUpper = value;
            }
        }
        internal virtual LabelEx lblLower
        {
            get
            {
                return _lblLower;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _lblLower = value;
            }
        }
        internal virtual LabelEx LabelEx1
        {
            get
            {
                return _LabelEx1;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LabelEx1 = value;
            }
        }
        internal virtual LabelEx LabelEx2
        {
            get
            {
                return _LabelEx2;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _LabelEx2 = value;
            }
        }
        #endregion
        /// <summary>
        /// Load runs its steps in a fixed order. The scan control limits must be set before
        /// SetMeasureData. The edge level ranges must be set before the image format branch, which
        /// can lower the maximum to 255 and hide the range control.
        /// </summary>
        private void NormalForm_Load(object sender, System.EventArgs e)
        {
            // The image window starts on subNo 1, the same value that SubNo[0] gets below for tab
            // 0.
            imgMain.subNo = 1;
            imgMain.unitNo = unitNo;
            tabMenuArea.Text = GetText("MEASAREA");
            tabMenuColor.Text = GetText("EDGECOLOR");
            tabMenuParaC.Text = GetText("MeasParameter");
            tabMenuParaM.Text = GetText("MeasParameter");
            tabMenuJudge.Text = GetText("JudgementPara");
            tabMenuOutput.Text = GetText("OutputParam");
            // Only columns 1 to 3 are localized, so column 0 keeps its designer text.
            listIndex.Columns[1].Text = GetText("DIVMEAS");
            listIndex.Columns[2].Text = GetText("DIVANGL2");
            listIndex.Columns[3].Text = GetText("DIVMIEAS2");
            ContextAreaEnabled.MenuItems[1].Text = GetText("DISABLED");
            ContextAreaEnabled.MenuItems[2].Text = GetText("ENABLED");
            cmbKind.Items.Add(GetText("CIRCUMFERENCE"));
            cmbKind.Items.Add(GetText("DIAMETER"));
            cmbKind.DropDownStyle = ComboBoxStyle.DropDownList;
            btnOK.Text = GetText("OK");
            btnCancel.Text = GetText("Cancel");
            btnHelp.Text = GetText("Help");
            // SubNo is indexed by tab number, and tcNormal_SelectedIndexChanged copies
            // SubNo[SelectedIndex] into imgMain.subNo. For example, tab 2 selects 2 and tab 4
            // selects 3. Index 8 is used only for tab 0 when chkTransImage is checked.
            SubNo[0] = 1;
            SubNo[1] = 0;
            SubNo[2] = 2;
            SubNo[3] = 2;
            SubNo[4] = 3;
            SubNo[5] = 0;
            SubNo[6] = 0;
            SubNo[7] = 5;
            SubNo[8] = 4;
            coorsetOutput.CalibrationModeSupport = true;
            coorsetOutput.ScrollModeSupport = false;
            tsbNormal.TabControl = tcNormal;
            // GetUnitFigure fills figType through a ref parameter. Only element 0 is tested,
            // against the high 16 bits.
            int[] figType = new int[1];
            int figIndex = 0;
            GetUnitFigure(0, ref figIndex, ref figType);
            // When the high 16 bits of the first figure type are all zero, figsetArea is switched
            // to edit mode and the measure area settings are disabled below. Any bit set there
            // leaves figsetArea in its current mode and enables those settings.
            if ((figType[0] & unchecked((int)0xFFFF0000)) == 0)
            {
                figsetArea.SwitchEditMode();
            }
            figsetArea.OrNotEnabled = false;
            if ((figType[0] & unchecked((int)0xFFFF0000)) == 0)
            {
                MeasureAreaSetEnable(false);
            }
            else
            {
                MeasureAreaSetEnable(true);
            }
            // The test is an exact double comparison, so only the value 1.0 enables
            // figsetMeasureArea. Any other value, including 0.5, disables it.
            if (get_UnitDataN("measureRangeFlg") == 1d)
            {
                figsetMeasureArea.Enabled = true;
            }
            else
            {
                figsetMeasureArea.Enabled = false;
            }
            // dAnglePush and dAngle must have at least 181 elements, because indices run up to
            // 180. dAngle[0] and dAngle[1] are not written here.
            dAnglePush[0] = 0.0d;
            dAnglePush[1] = 90.0d;
            int n;
            for (n = 2; n <= 180; n++)
            {
                // dAngle[n] is 360/(2n) rounded to 3 decimals, and dAnglePush[n-1] is dAngle[n-1]
                // minus dAngle[n]. For n=2 this is 180-90=90, which rewrites index 1 with the same
                // 90. For n=4 it is 60-45=15. For n=180 it is 1.006-1=0.006.
                dAnglePush[n - 1] = Math.Round((360.0d / (2 * (n - 1))), 3) - Math.Round((360.0d / (2 * n)), 3);
                dAngle[n] = Math.Round((360.0d / (2 * n)), 3);
            }
            // The loop never writes the last entry, so it is set to the smallest step the
            // 3-decimal rounding allows.
            dAnglePush[180] = 0.001d;

            // When "kind" is 0, both direction buttons are off, the scan line count steps by 1
            // from a minimum of 3, and the width can reach 179.999. For any other kind, the count
            // steps by 2 from a minimum of 4, so it stays even. The width is then capped at 90 and
            // steps by the table entry for half the scan count.
            if (get_UnitDataN("kind") == 0d)
            {
                rdoInToOut.Enabled = false;
                rdoOutToIn.Enabled = false;
                valScanLine.PushChange = 1.0d;
                valScanLine.MinValue = 3.0d;
                valScanWidth.PushChange = 1.0d;
                valScanWidth.MaxValue = 179.999d;
            }
            else
            {
                rdoInToOut.Enabled = true;
                rdoOutToIn.Enabled = true;
                valScanLine.PushChange = 2.0d;
                valScanLine.MinValue = 4.0d;
                valScanWidth.MaxValue = 90.0d;
                // Math.Round uses banker's rounding. scan_num 6 gives index 3, and dAnglePush[3] =
                // 60-45 = 15. scan_num 5 gives 2.5, which rounds to index 2, and dAnglePush[2] =
                // 90-60 = 30.
                valScanWidth.PushChange = dAnglePush[(int)Math.Round((get_UnitDataN("scan_num") / 2d))];
            }

            SetMeasureData();



            // Edge level kind 0 uses a 0 to 100 scale with ticks every 20 and the relative keys.
            // Any other kind uses 0 to 442 with ticks every 50 and the "Abs" keys. The limit
            // control is loaded from the same keys that it then writes back to.
            if (get_UnitDataN("edgeLevelKind") == 0d)
            {
                sldEdgeLevel.MaxValue = 100.0d;
                sldEdgeLevel.MinValue = 0.0d;
                sldEdgeLevel.TickFrequency = 20.0d;
                sldEdgeLevel.DataIdent = "edgeLevel";
                limEdgeLevel.MaxValue = 100.0d;
                limEdgeLevel.MinValue = 0.0d;
                limEdgeLevel.DataIdentUpp = "edgeLevelUpper";
                limEdgeLevel.DataIdentLow = "edgeLevel";
                limEdgeLevel.UppValue = get_UnitDataN("edgeLevelUpper");
                limEdgeLevel.LowValue = get_UnitDataN("edgeLevel");
            }
            else
            {
                sldEdgeLevel.MaxValue = 442.0d;
                sldEdgeLevel.MinValue = 0.0d;
                sldEdgeLevel.TickFrequency = 50.0d;
                sldEdgeLevel.DataIdent = "edgeLevelAbs";
                limEdgeLevel.MaxValue = 442.0d;
                limEdgeLevel.MinValue = 0.0d;
                limEdgeLevel.DataIdentUpp = "edgeLevelUpperAbs";
                limEdgeLevel.DataIdentLow = "edgeLevelAbs";
                limEdgeLevel.UppValue = get_UnitDataN("edgeLevelUpperAbs");
                limEdgeLevel.LowValue = get_UnitDataN("edgeLevelAbs");
            }
            // The image format of index 0 is stored under "cameraColor" before it is tested, so
            // that value is written each time the form loads.
            set_UnitDataN("cameraColor", GetImageFormat(0));
            // For image format 1, the display, noise and region groups move to tabMenuParaM, and
            // the color difference group moves into grpParameterM at a fixed position. All three
            // edge and noise maxima become 255 and override the 100 or 442 set above, because this
            // runs after that block.
            if (GetImageFormat(0) == 1)
            {
                // パラメータ情報
                tabMenuParaM.Controls.Add(grpDispArea);
                tabMenuParaM.Controls.Add(grpNoise);
                tabMenuParaM.Controls.Add(grpRegionData);
                grpParameterM.Controls.Add(grpColorDif);
                grpColorDif.Location = new Point(5, 96);
                grpNoise.Top = grpNoise.Top + 7;
                grpRegionData.Top = grpRegionData.Top + 5;

                limEdgeLevel.MaxValue = 255.0d;
                sldNoiseLevel.MaxValue = 255.0d;
                sldEdgeLevel.MaxValue = 255.0d;

                // When "measureType" is 0, the two-thumb range and its labels are hidden, and only
                // the single slider is shown. The group shrinks by 45 pixels, and each control
                // below the removed row moves up by the same 45, which keeps the layout free of a
                // gap.
                if (get_UnitDataN("measureType") == 0d)
                {
                    limEdgeLevel.Visible = false;
                  lblLower.Visible = false;
                  lblUpper.Visible = false;
                  sldEdgeLevel.Visible = true;
                  grpParameterM.Height = grpParameterM.Height - 45;
                  grpColorDif.Height = grpColorDif.Height - 45;
                  lblColorLevel.Top = lblColorLevel.Top - 45;
                  sldColorLevel.Top = sldColorLevel.Top - 45;
                  grpNoise.Top = grpNoise.Top - 45;
                  grpRegionData.Top = grpRegionData.Top - 45;
                }
            }
            else
            {
                // Image formats other than 1 collapse the same way only when "colorSpecification"
                // is 1. That branch shrinks grpParameter, because grpColorDif is not moved into
                // grpParameterM on this path.
                if (get_UnitDataN("colorSpecification") == 1)
                {
                    limEdgeLevel.Visible = false;
                    lblLower.Visible = false;
                    lblUpper.Visible = false;
                    sldEdgeLevel.Visible = true;
                    grpParameter.Height = grpParameter.Height - 45;
                    grpColorDif.Height = grpColorDif.Height - 45;
                    lblColorLevel.Top = lblColorLevel.Top - 45;
                    sldColorLevel.Top = sldColorLevel.Top - 45;
                    grpNoise.Top = grpNoise.Top - 45;
                    grpRegionData.Top = grpRegionData.Top - 45;
                }
            }

        }
        /// <summary>
        /// DialogResult is set before Close, so code that opened the form with ShowDialog receives
        /// OK. Cancel follows the same order and returns Cancel.
        /// </summary>
        private void btnOK_Click(object sender, System.EventArgs e)
        {
            DialogResult = DialogResult.OK;
            this.Close();
        }
        private void btnCancel_Click(object sender, System.EventArgs e)
        {
            DialogResult = DialogResult.Cancel;
            this.Close();
        }
        private void btnHelp_Click(object sender, System.EventArgs e)
        {
            ShowHelp("");
        }
        /// <summary>
        /// The OK, Cancel and Help buttons, the image window and the zoom control exist once and
        /// are moved to whichever page is shown. Adding a control to another page's collection
        /// takes it off its previous parent.
        /// </summary>
        private void tcNormal_SelectedIndexChanged(object sender, System.EventArgs e)
        {
            int SelectNo = tcNormal.SelectedIndex;

            // SelectedIndex is -1 when no tab is selected, so the controls are only moved for a
            // real page.
            if (SelectNo >= 0)
            {
                tcNormal.TabPages[SelectNo].Controls.Add(btnOK);
                tcNormal.TabPages[SelectNo].Controls.Add(btnCancel);
                tcNormal.TabPages[SelectNo].Controls.Add(btnHelp);
                tcNormal.TabPages[SelectNo].Controls.Add(imgMain);
                tcNormal.TabPages[SelectNo].Controls.Add(zoomMain);
            }

            // Only tabs 1, 2 and 3 get extra setup here. Every tab, including those, then gets its
            // subNo set at the end.
            switch (SelectNo)
            {
                // The edge color control is bound to the shared image window, and it and the
                // detection group are enabled only while chkSpec is checked.
                case 1:
                    colsetEdge.ImageWindow = imgMain;
                    colsetEdge.Enabled = chkSpec.Checked;
                    grpDetection.Enabled = chkSpec.Checked;
                    break;
                case 2:
                    sldColorLevel.Enabled = chkSpec.Checked;
                    sldEdgeLevel.Visible = chkSpec.Checked;
                    if (chkSpec.Checked)
                    {
                        // Passing nulls re-runs the measure type handler so that the controls it
                        // manages match the current state each time tab 2 opens with chkSpec
                        // checked.
                        rdoMeasureType_CheckedChanged(null, null);
                    }
                    // IsLoadFlag is false while the list is rebuilt by DisplayLstEdgeInfo(0) and
                    // true again afterwards. Any code that reads the flag during the rebuild
                    // therefore sees false.
                    IsLoadFlag = false;
                    if (chkMeasureArea.Checked)
                    {
                        listIndex.CheckBoxes = false;
                        limReverse.Enabled = false;
                        btnReverse.Enabled = false;
                    }
                    else
                    {
                        listIndex.CheckBoxes = true;
                        limReverse.Enabled = true;
                        btnReverse.Enabled = true;
                    }

                    // The display direction buttons can be used only when "kind" is 0, matching
                    // the split used for the scan limits in Load.
                    if (get_UnitDataN("kind") == 0d)
                    {
                        rdoDispDir0.Enabled = true;
                        rdoDispDir1.Enabled = true;
                    }
                    else
                    {
                        rdoDispDir0.Enabled = false;
                        rdoDispDir1.Enabled = false;
                    }
                    DisplayLstEdgeInfo(0);
                    IsLoadFlag = true;
                    // "MakeScanArea" is set to 1 after every visit to tab 2 or 3, once the list
                    // has been redrawn.
                    SetUnitData("MakeScanArea", 1.0d);
                    break;
                case 3:
                    // The measure type handler is re-run only for projection mode. The projection
                    // and difference groups are then shown exclusively, so exactly one of them is
                    // visible.
                    if (rdoProj.Checked)
                    {
                        rdoMeasureType_CheckedChanged(null, null);
                    }
                    if (rdoProj.Checked)
                    {
                        grpProj.Visible = true;
                        grpDiff.Visible = false;
                    }
                    else
                    {
                        grpProj.Visible = false;
                        grpDiff.Visible = true;
                    }
                    if (get_UnitDataN("kind") == 0d)
                    {
                        rdoDispDir0.Enabled = true;
                        rdoDispDir1.Enabled = true;
                    }
                    else
                    {
                        rdoDispDir0.Enabled = false;
                        rdoDispDir1.Enabled = false;
                    }
                    // These two labels are set each time tab 3 is shown, not once in Load.
                    rdoSou.Text = GetText("PosMeassure2");
                    rdoZet.Text = GetText("Max255Meassure");
                    IsLoadFlag = false;
                    if (chkMeasureArea.Checked)
                    {
                        listIndex.CheckBoxes = false;
                        limReverse.Enabled = false;
                        btnReverse.Enabled = false;
                    }
                    else
                    {
                        listIndex.CheckBoxes = true;
                        limReverse.Enabled = true;
                        btnReverse.Enabled = true;
                    }
                    DisplayLstEdgeInfo(0);
                    IsLoadFlag = true;
                    SetUnitData("MakeScanArea", 1.0d);
                    break;
            }

            // Tab 0 chooses between SubNo[8] and SubNo[0] through chkTransImage, while every other
            // tab uses its own entry. For example, tab 7 uses SubNo[7], which is 5.
            if (SelectNo == 0)
            {
                if (chkTransImage.Checked)
                {
                    imgMain.subNo = SubNo[8];
                }
                else
                {
                    imgMain.subNo = SubNo[0];
                }
            }
            else
            {
                imgMain.subNo = SubNo[SelectNo];
            }
        }
        /// <summary>
        /// A figure change that leaves no figures shows a message and returns figsetArea to edit
        /// mode. The handler then continues: it reloads the scan count and notch angle from unit
        /// data into their controls and redraws the image with the subNo chosen as on tab 0.
        /// </summary>
        private void figsetArea_FigureChanged(object sender, System.EventArgs e)
        {
            if (figsetArea.FigCount == 0)
            {
                MessageDialog.Show(GetText("Message1"), GetText("MsgboxTitle"));
                figsetArea.SwitchEditMode();
            }

            valScanLine.Value = get_UnitDataN("scan_num");
            valScanWidth.Value = get_UnitDataN("notch_angle");

            if (chkTransImage.Checked)
            {
                imgMain.subNo = SubNo[8];
            }
            else
            {
                imgMain.subNo = SubNo[0];
            }
            imgMain.Refresh();
        }
        /// <summary>
        /// Cancelling a figure edit sets chkFixScanWidth back to the isFixScanLine value, so the
        /// box matches that flag again.
        /// </summary>
        private void figsetArea_FigureCanceled(object sender, System.EventArgs e)
        {
            chkFixScanWidth.Checked = isFixScanLine;
        }

    }
}
