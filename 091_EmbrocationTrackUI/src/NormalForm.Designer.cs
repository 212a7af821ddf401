using System;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
namespace EmbrocationTrack_UI
{
	public partial class NormalForm : ProcItemForm.ProcItemForm
	{
		internal virtual global::FZ_CustomControl.CheckBoxEx CheckBoxEx1
		{
			get
			{
				return _CheckBoxEx1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if (_CheckBoxEx1 != null)
				{
					_CheckBoxEx1.CheckStateChanged -= CheckBoxEx1_CheckStateChanged;
				}
				_CheckBoxEx1 = value;
				if (_CheckBoxEx1 != null)
				{
					_CheckBoxEx1.CheckStateChanged += CheckBoxEx1_CheckStateChanged;
				}
			}
		}

		internal virtual global::FZ_CustomControl.GroupPanel color6
		{
			get
			{
				return _color6;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_color6 = value;
			}
		}

		internal virtual global::FZ_CustomControl.GroupPanel color4
		{
			get
			{
				return _color4;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_color4 = value;
			}
		}

		internal virtual global::FZ_CustomControl.GroupPanel color2
		{
			get
			{
				return _color2;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_color2 = value;
			}
		}

		internal virtual global::FZ_CustomControl.RadioButtonEx rdArea7
		{
			get
			{
				return _rdArea7;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if (_rdArea7 != null)
				{
					_rdArea7.CheckedChanged -= rdArea_CheckedChanged;
				}
				_rdArea7 = value;
				if (_rdArea7 != null)
				{
					_rdArea7.CheckedChanged += rdArea_CheckedChanged;
				}
			}
		}

		internal virtual global::FZ_CustomControl.RadioButtonEx rdArea6
		{
			get
			{
				return _rdArea6;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if (_rdArea6 != null)
				{
					_rdArea6.CheckedChanged -= rdArea_CheckedChanged;
				}
				_rdArea6 = value;
				if (_rdArea6 != null)
				{
					_rdArea6.CheckedChanged += rdArea_CheckedChanged;
				}
			}
		}

		internal virtual global::FZ_CustomControl.RadioButtonEx rdArea5
		{
			get
			{
				return _rdArea5;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if (_rdArea5 != null)
				{
					_rdArea5.CheckedChanged -= rdArea_CheckedChanged;
				}
				_rdArea5 = value;
				if (_rdArea5 != null)
				{
					_rdArea5.CheckedChanged += rdArea_CheckedChanged;
				}
			}
		}

		internal virtual global::FZ_CustomControl.RadioButtonEx rdArea4
		{
			get
			{
				return _rdArea4;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if (_rdArea4 != null)
				{
					_rdArea4.CheckedChanged -= rdArea_CheckedChanged;
				}
				_rdArea4 = value;
				if (_rdArea4 != null)
				{
					_rdArea4.CheckedChanged += rdArea_CheckedChanged;
				}
			}
		}

		internal virtual global::FZ_CustomControl.RadioButtonEx rdArea3
		{
			get
			{
				return _rdArea3;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if (_rdArea3 != null)
				{
					_rdArea3.CheckedChanged -= rdArea_CheckedChanged;
				}
				_rdArea3 = value;
				if (_rdArea3 != null)
				{
					_rdArea3.CheckedChanged += rdArea_CheckedChanged;
				}
			}
		}

		internal virtual global::FZ_CustomControl.RadioButtonEx rdArea2
		{
			get
			{
				return _rdArea2;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if (_rdArea2 != null)
				{
					_rdArea2.CheckedChanged -= rdArea_CheckedChanged;
				}
				_rdArea2 = value;
				if (_rdArea2 != null)
				{
					_rdArea2.CheckedChanged += rdArea_CheckedChanged;
				}
			}
		}

		internal virtual global::FZ_CustomControl.RadioButtonEx rdArea1
		{
			get
			{
				return _rdArea1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if (_rdArea1 != null)
				{
					_rdArea1.CheckedChanged -= rdArea_CheckedChanged;
				}
				_rdArea1 = value;
				if (_rdArea1 != null)
				{
					_rdArea1.CheckedChanged += rdArea_CheckedChanged;
				}
			}
		}

		internal virtual global::FZ_CustomControl.RadioButtonEx rdArea0
		{
			get
			{
				return _rdArea0;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if (_rdArea0 != null)
				{
					_rdArea0.CheckedChanged -= rdArea_CheckedChanged;
				}
				_rdArea0 = value;
				if (_rdArea0 != null)
				{
					_rdArea0.CheckedChanged += rdArea_CheckedChanged;
				}
			}
		}

		internal virtual global::FZ_CustomControl.GroupPanel GroupPanel4
		{
			get
			{
				return _GroupPanel4;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_GroupPanel4 = value;
			}
		}

		internal virtual global::FZ_CustomControl.ComboBoxEx cmbImageKind
		{
			get
			{
				return _cmbImageKind;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if (_cmbImageKind != null)
				{
					_cmbImageKind.SelectedIndexChanged -= cmbImageKind_SelectedIndexChanged;
				}
				_cmbImageKind = value;
				if (_cmbImageKind != null)
				{
					_cmbImageKind.SelectedIndexChanged += cmbImageKind_SelectedIndexChanged;
				}
			}
		}

		internal virtual global::FZ_CustomControl.LabelEx lblImageKind
		{
			get
			{
				return _lblImageKind;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lblImageKind = value;
			}
		}

		internal virtual global::FZ_CustomControl.GroupPanel grpDispSetting
		{
			get
			{
				return _grpDispSetting;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_grpDispSetting = value;
			}
		}

		internal virtual global::FZ_CustomControl.CheckBoxEx CheckBoxEx10
		{
			get
			{
				return _CheckBoxEx10;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_CheckBoxEx10 = value;
			}
		}

		internal virtual global::FZ_CustomControl.ImageButton btnClear
		{
			get
			{
				return _btnClear;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if (_btnClear != null)
				{
					_btnClear.Click -= btnClear_Click;
				}
				_btnClear = value;
				if (_btnClear != null)
				{
					_btnClear.Click += btnClear_Click;
				}
			}
		}

		internal virtual global::FZ_CustomControl.LabelEx lblBackColor
		{
			get
			{
				return _lblBackColor;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lblBackColor = value;
			}
		}

		internal virtual global::FZ_CustomControl.CheckBoxEx chkOrNot
		{
			get
			{
				return _chkOrNot;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if (_chkOrNot != null)
				{
					_chkOrNot.CheckStateChanged -= chkOrNot_CheckStateChanged;
				}
				_chkOrNot = value;
				if (_chkOrNot != null)
				{
					_chkOrNot.CheckStateChanged += chkOrNot_CheckStateChanged;
				}
			}
		}

		internal virtual global::FZ_CustomControl.ComboBoxEx cmbBackground
		{
			get
			{
				return _cmbBackground;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if (_cmbBackground != null)
				{
					_cmbBackground.SelectedIndexChanged -= cmbBackground_SelectedIndexChanged;
				}
				_cmbBackground = value;
				if (_cmbBackground != null)
				{
					_cmbBackground.SelectedIndexChanged += cmbBackground_SelectedIndexChanged;
				}
			}
		}

		internal virtual global::FZ_CustomControl.LabelEx LabelEx1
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

		internal virtual global::FZ_CustomControl.RadioButtonEx RadioButtonEx2
		{
			get
			{
				return _RadioButtonEx2;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if (_RadioButtonEx2 != null)
				{
					_RadioButtonEx2.CheckedChanged -= RadioButtonEx4_CheckedChanged;
				}
				_RadioButtonEx2 = value;
				if (_RadioButtonEx2 != null)
				{
					_RadioButtonEx2.CheckedChanged += RadioButtonEx4_CheckedChanged;
				}
			}
		}

		internal virtual global::FZ_CustomControl.RadioButtonEx RadioButtonEx4
		{
			get
			{
				return _RadioButtonEx4;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if (_RadioButtonEx4 != null)
				{
					_RadioButtonEx4.CheckedChanged -= RadioButtonEx4_CheckedChanged;
				}
				_RadioButtonEx4 = value;
				if (_RadioButtonEx4 != null)
				{
					_RadioButtonEx4.CheckedChanged += RadioButtonEx4_CheckedChanged;
				}
			}
		}

		internal virtual global::FZ_CustomControl.LabelEx LabelEx7
		{
			get
			{
				return _LabelEx7;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_LabelEx7 = value;
			}
		}

		internal virtual global::FZ_CustomControl.RadioButtonEx RadioButtonEx1
		{
			get
			{
				return _RadioButtonEx1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if (_RadioButtonEx1 != null)
				{
					_RadioButtonEx1.CheckedChanged -= RadioButtonEx3_CheckedChanged;
				}
				_RadioButtonEx1 = value;
				if (_RadioButtonEx1 != null)
				{
					_RadioButtonEx1.CheckedChanged += RadioButtonEx3_CheckedChanged;
				}
			}
		}

		internal virtual global::FZ_CustomControl.RadioButtonEx RadioButtonEx3
		{
			get
			{
				return _RadioButtonEx3;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if (_RadioButtonEx3 != null)
				{
					_RadioButtonEx3.CheckedChanged -= RadioButtonEx3_CheckedChanged;
				}
				_RadioButtonEx3 = value;
				if (_RadioButtonEx3 != null)
				{
					_RadioButtonEx3.CheckedChanged += RadioButtonEx3_CheckedChanged;
				}
			}
		}

		internal virtual global::FZ_CustomControl.GroupPanel GroupPanel6
		{
			get
			{
				return _GroupPanel6;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_GroupPanel6 = value;
			}
		}

		internal virtual global::FZ_CustomControl.GroupPanel GroupPanel5
		{
			get
			{
				return _GroupPanel5;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_GroupPanel5 = value;
			}
		}

		internal virtual global::FZ_CustomControl.GroupPanel GroupPanel7
		{
			get
			{
				return _GroupPanel7;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_GroupPanel7 = value;
			}
		}

		internal virtual global::FZ_CustomControl.LimitBox LimitBox1
		{
			get
			{
				return _LimitBox1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if (_LimitBox1 != null)
				{
					_LimitBox1.ValueChanged -= LimitBox1_ValueChanged;
				}
				_LimitBox1 = value;
				if (_LimitBox1 != null)
				{
					_LimitBox1.ValueChanged += LimitBox1_ValueChanged;
				}
			}
		}

		internal virtual global::FZ_CustomControl.LabelEx LabelEx2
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

		internal virtual global::FZ_CustomControl.ImageButton btnEndLine
		{
			get
			{
				return _btnEndLine;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if (_btnEndLine != null)
				{
					_btnEndLine.Click -= btnEndLine_Click;
				}
				_btnEndLine = value;
				if (_btnEndLine != null)
				{
					_btnEndLine.Click += btnEndLine_Click;
				}
			}
		}

		internal virtual global::FZ_CustomControl.ComboBoxEx cmbInspectionKind
		{
			get
			{
				return _cmbInspectionKind;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if (_cmbInspectionKind != null)
				{
					_cmbInspectionKind.SelectedIndexChanged -= cmbInspectionKind_SelectedIndexChanged;
				}
				_cmbInspectionKind = value;
				if (_cmbInspectionKind != null)
				{
					_cmbInspectionKind.SelectedIndexChanged += cmbInspectionKind_SelectedIndexChanged;
				}
			}
		}

		internal virtual global::FZ_CustomControl.LabelEx lblInspectionKind
		{
			get
			{
				return _lblInspectionKind;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lblInspectionKind = value;
			}
		}

		internal virtual global::FZ_CustomControl.LabelEx lblLenShortValue
		{
			get
			{
				return _lblLenShortValue;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lblLenShortValue = value;
			}
		}

		internal virtual global::FZ_CustomControl.LimitBox lmtLenShort
		{
			get
			{
				return _lmtLenShort;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lmtLenShort = value;
			}
		}

		internal virtual global::FZ_CustomControl.LimitBox lmtLenLong
		{
			get
			{
				return _lmtLenLong;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lmtLenLong = value;
			}
		}

		internal virtual global::FZ_CustomControl.LabelEx lblShortLen
		{
			get
			{
				return _lblShortLen;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lblShortLen = value;
			}
		}

		internal virtual global::FZ_CustomControl.LabelEx lblLenLongValue
		{
			get
			{
				return _lblLenLongValue;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lblLenLongValue = value;
			}
		}

		internal virtual global::FZ_CustomControl.LabelEx lblLongLen
		{
			get
			{
				return _lblLongLen;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_lblLongLen = value;
			}
		}

        private void NormalForm_Load(object sender, global::System.EventArgs e)
        {
            InitControl();
            DataLoad();
            bInit = true;
        }

        private void InitControl()
        {
            imgMain.magnification = -1;
            // 一次系カメラボードNo.(0OFF 1～10) 
            imgMain.unitNo = unitNo;
            // クラス変数の初期化 
            zoomMain.ImageWindow = imgMain;
            int imgW = 0;
            int imgH = 0;

            if (tcNormal.SelectedIndex == 0)
            {
                // 外部指定領域
                colextEmbrocationTrack.ImageWindow = imgMain;
            }

            // 指定校正用セットアップ部品
            coorsetOutput.CalibrationModeSupport = true;
            coorsetOutput.ScrollModeSupport = true;

            // カメラ入力の内容
            set_UnitDataN("cameraColor", GetImageFormat(0));

            // カラー、モノクロタブ設定
            if (System.Math.Round(get_UnitDataN("cameraColor")) == 1d)
            {
                tcNormal.SelectedIndex = 1;
                MonoColor = 1;
                btnMonoColor.Text = "カラーに変更";
                // パネル・ボタン表示位置を設定する
                tcNormal.TabPages[1].Controls.Add(btnCancel);
                tcNormal.TabPages[1].Controls.Add(btnOK);
                tcNormal.TabPages[1].Controls.Add(imgMain);
                tcNormal.TabPages[1].Controls.Add(zoomMain);
                tcNormal.TabPages[1].Controls.Add(btnMonoColor);
                tcNormal.TabPages[1].Controls.Add(btnDispAllTab);
                tcNormal.TabPages[1].Controls.Add(grpDispSetting);
                grpDispSetting.Location = new System.Drawing.Point(13, 381);
                // 2値化画像の有無でチェックボックスの状態を変更
                CheckBoxEx10.Checked = get_UnitDataN("binaryImage") != 0d;
            }
            else
            {
                MonoColor = 0;
                btnMonoColor.Text = "モノクロに変更";
            }

            // 現在の枚数を登録
            figsetEmbrocationTrack.FigureMax = 8;

            // 合否出力のラジオボタン
            rdoDo.Text = GetText("Do");
            rdoUndo.Text = GetText("DoNot");
            // 表示反転
            GroupPanel1.TitleText = GetText("Reflect");

            // 出力パラメータ結果
            TabPage1.Text = GetText("OutputParam");

            // 面積が小さいほうを使用する
            chkAreaInv.Text = GetText("Areainv");

            // 計測条件
            grpMessureParam.TitleText = GetText("MessureCond");
            lblMinWidth.Text = GetText("Area");
            lblMaxWidth.Text = GetText("GravityX");
            lblAveWidth.Text = GetText("GravityY");

            // 判定基準
            grpJudgeCond.TitleText = GetText("JudgeCond");

            // 計測パラメータ結果
            tabMenu5.Text = GetText("MessureParam");

            // 枚数制限を超えた場合の警告メッセージ
            figsetEmbrocationTrack.CautionMessage = GetText("Message1");
            // 計測領域タブ
            tabMenu3.Text = GetText("RegionSet");

            // 二値反転
            chkTwoReverse.Text = GetText("twoturnover");
            // オート
            btnAutoSetting.Text = GetText("AutoSet");
            grptwoValSet.TitleText = GetText("twovalSet");

            // モノクロ
            tabMenu2.Text = GetText("twoval");

            // 背景色の選択
            lblBackColor.Text = GetText("BGColor");
            cmbBackground.Items.Clear();
            cmbBackground.Items.Add(GetText("LabelBlack"));
            cmbBackground.Items.Add(GetText("LabelWhite"));
            cmbBackground.Items.Add(GetText("LabelRed"));
            cmbBackground.Items.Add(GetText("LabelGreen"));
            cmbBackground.Items.Add(GetText("LabelBlue"));

            // 表示設定
            grpDispSetting.TitleText = GetText("DispSet");

            // カラー設定
            grpColorSelect.TitleText = GetText("colorSpSetting");
            btnOK.Text = GetText("OK");
            btnCancel.Text = GetText("Cancel");

            // カラータブ
            tabMenu1.Text = GetText("colorSp");
            chkImageSelect.Text = GetText("AutoSet");
            lblEdgeFill.Text = GetText("FillProfileProc");
            rdoNothing.Text = GetText("None");
            rdoEdgefill.Text = GetText("Edgefill");
            rdoStopgap.Text = GetText("Stopgap");
            lblMeassurement.Text = GetText("MeasureMsg");
            btnMeassure.Text = GetText("Measure");
            GroupPanel2.TitleText = GetText("ColorSelect");

            if (GetImageSize(0, ref imgW, ref imgH) == 0)
            {
                set_UnitDataN("cameraWidth", imgW);
                set_UnitDataN("cameraHeight", imgH);
            }
            else
            {
                imgW = 640;
                imgH = 480;
                set_UnitDataN("cameraWidth", imgW);
                set_UnitDataN("cameraHeight", imgH);
            }


            // 自動送り
            chkImageSelect.Checked = false;

            // セットアップツールバー初期化 
            tsbNormal.TabControl = tcNormal;

            // 抽出画像種別
            cmbImageKind.Items.Clear();
            cmbImageKind.Items.Add(GetText("MeasureImage"));
            cmbImageKind.Items.Add(GetText("ExtractImage"));
            cmbImageKind.Items.Add(GetText("ExtractImage_Select"));
            cmbImageKind.Items.Add(GetText("ExtractImage_Bin"));
            cmbImageKind.SelectedIndex = (int)System.Math.Round(get_UnitDataN("imageKind"));

            SetUnitData("colorSetArea", 0);
            ColorUpdate();

            // カラーを指定するデータグリッドビュー
            ColorSelectSetting();

            // DropDownList
            cmbImageKind.DropDownStyle = ComboBoxStyle.DropDownList;
            cmbBackground.DropDownStyle = ComboBoxStyle.DropDownList;
            cmbInspectionKind.DropDownStyle = ComboBoxStyle.DropDownList;
        }

        private void DataLoad()
        {
            // 計測パラメータ結果の計測結果値を取得
            lblMaxWidthValue.Text = get_UnitDataN("maxWidth").ToString("f4");
            lblMinWidthValue.Text = get_UnitDataN("minWidth").ToString("f4");
            lblAveWidthValue.Text = get_UnitDataN("aveWidth").ToString("f4");
            lblLackWidthValue.Text = get_UnitDataN("lackWidth").ToString("f4");

            lblLenLongValue.Text = get_UnitDataN("lenLong").ToString("f4");
            lblLenShortValue.Text = get_UnitDataN("lenShort").ToString("f4");

            UpdateJudgeControl((int)System.Math.Round(get_UnitDataN("inspectionKind")));

            figsetEmbrocationTrack.ImageWindow = null;
            switch (GetImageFormat(0))
            {
                // 距離/重心・面積ｶﾗｰ→距離画像ｶﾗｰ or 重心・面積ｶﾗｰ
                case 1:
                case 2:
                    imgMain.subNo = 1;
                    break;
                // 距離/重心・面積モノクロ→距離画像モノクロ or 重心・面積モノクロ
                default:
                    imgMain.subNo = 0;
                    break;
            }
        }

        private void btnOK_Click(object sender, global::System.EventArgs e)
		{
			base.DialogResult = global::System.Windows.Forms.DialogResult.OK;
			Close();
		}

		private void btnCancel_Click(object sender, global::System.EventArgs e)
		{
			base.DialogResult = global::System.Windows.Forms.DialogResult.Cancel;
			Close();
		}

		private void btnHelp_Click(object sender, global::System.EventArgs e)
		{
			FZ_FormBase.FZ_FormBase.ShowHelp(HELPFILE);
		}

        private void tcNormal_SelectedIndexChanged(object sender, EventArgs e)
        {
            int selNo = tcNormal.SelectedIndex;


            // 外部指定領域登録
            if (selNo >= 0)
            {
                tcNormal.TabPages[selNo].Controls.Add(btnOK);
                tcNormal.TabPages[selNo].Controls.Add(btnCancel);
                tcNormal.TabPages[selNo].Controls.Add(zoomMain);
                tcNormal.TabPages[selNo].Controls.Add(imgMain);
            }
            if (selNo == 0)
            {
                colextEmbrocationTrack.ImageWindow = imgMain;
            }
            else
            {
                colextEmbrocationTrack.ImageWindow = null;
            }

            // カラー、モノクロ
            if (selNo == 1)
            {
                tcNormal.TabPages[1].Controls.Add(grpDispSetting);
                grpDispSetting.Location = new System.Drawing.Point(13, 381);
                // 2値化画像の有無でチェックボックスの状態を変更
                CheckBoxEx10.Checked = get_UnitDataN("binaryImage") != 0d;
            }

            // 計測条件
            if (selNo == 2)
            {
                tcNormal.TabPages[2].Controls.Add(grpDispSetting);
                grpDispSetting.Location = new System.Drawing.Point(13, 381 + 179);
                figsetEmbrocationTrack.ImageWindow = imgMain;
                // 2値化画像の有無でチェックボックスの状態を変更
                CheckBoxEx10.Checked = get_UnitDataN("binaryImage") != 0d;
            }
            else
            {
                figsetEmbrocationTrack.ImageWindow = null;
            }

            // モノクロ設定
            if (selNo == 3)
            {
                tcNormal.TabPages[3].Controls.Add(grpDispSetting);
                grpDispSetting.Location = new System.Drawing.Point(13, 381 - 133);
                // ラベリング下限を有効/無効する
                LimitBox1.Enabled = get_UnitDataN("labelingOnOff") != 0d;
                // 2値化画像の有無でチェックボックスの状態を変更
                CheckBoxEx10.Checked = get_UnitDataN("binaryImage") != 0d;
            }


            // 表示カメラ画像
            if (selNo == 3)
            {
                imgMain.subNo = 4;
            }
            else if (selNo == 0 | selNo == 1)
            {
                imgMain.subNo = 1;
            }
            else if (selNo == 2)
            {
                int groupNo = 0;
                int[] objNo = new int[1];

                // 図形番号に負荷図形（立つ）が含まれているとき
                GetUnitFigure(0, ref groupNo, ref objNo);
                if ((objNo[0] & 0xFFFF0000L) == 0)
                {
                    imgMain.subNo = 9;
                }
                else
                {
                    // 図形番号に負荷図形（倒れる）が含まれているとき
                    imgMain.subNo = 3;
                }
            }
            else
            {
                imgMain.subNo = 0;
            }
        }

        private void cmbBackground_SelectedIndexChanged(object sender, EventArgs e)
        {
            // 初期化中をはじく
            if (bInit == false)
            {
                return;
            }

            ColorUpdate();
        }

        // カラーで出力画像表示が変わる設定がONになったら再描画する
        private void chkExtractImage_CheckStateChanged(object sender, EventArgs e)
        {
            if (bInit == false)
            {
                return;
            }
            imgMain.Refresh();
        }
	}
}
