#pragma warning disable 0162

namespace CircularScanEdgeWidth_UI
{
	public partial class NormalForm : ProcItemForm.ProcItemForm
	{
		private void figsetArea_ModeChanged(System.Object sender, FZ_CustomControl.FigEditModeEventArgs e)
		{
			if (e.Mode == FZ_CustomControl.FigEditMode.MEASURE)
			{
				// 画像の表示先を指定
				figsetArea.ImageWindow = this.imgMain;
				
				//測定モードになると領域情報を更新する
				isFixScanLine = chkFixScanWidth.Checked;
				
				chkFixScanWidth.Visible = true;
				picLine.Visible = false;
				grpAreaSet.Visible = false;
				grpRegionData.Visible = false;
				grpRegionSet.Size = new System.Drawing.Size(341, 450);
				MeasureAreaSetEnable(false);
				grpBeforeMeasure.Visible = false;
				grpDisplay.Enabled = false;
				imgMain.subNo = 0;
				// フラグを戻す
				IsFigFlag = false;
				//画像編集モード変更時のデータ取込み(System Group InitialData更新用)
				SetUnitData("GetRadius", 1);
			}
			else
			{
				// 画像の表示先を指定
				figsetArea.ImageWindow = null;
				chkFixScanWidth.Visible = false;
				grpAreaSet.Visible = true;
				grpRegionData.Visible = true;
				grpRegionSet.Size = new System.Drawing.Size(341, 120);
				picLine.Visible = true;
				MeasureAreaSetEnable(true);
				grpBeforeMeasure.Visible = true;
				grpDisplay.Enabled = true;
				if (chkTransImage.Checked)
				{
					imgMain.subNo = SubNo[8];
				}
				else
				{
					imgMain.subNo = SubNo[0];
				}
				// フラグを立てる
				IsFigFlag = true;
			}
			imgMain.Refresh(); //画像更新
		}
		// '/** @fn private void figsetMeasureArea_ModeChanged(System.Object sender, FZ_CustomControl.FigEditModeEventArgs e)
		// '* @brief 探索範囲設定の画像編集モードが変更された時の処理です。
		// '* @param[in] sender 発生元オブジェクト
		// '* @param[in] e 引数情報
		// '* @returns なし
		// '*/
		private void figsetMeasureArea_ModeChanged(System.Object sender, FZ_CustomControl.FigEditModeEventArgs e)
		{
			if (e.Mode == FZ_CustomControl.FigEditMode.MEASURE)
			{
				picLine.Visible = false;
				picLine1.Visible = false;
				grpAreaSet.Visible = false;
				grpRegionData.Visible = false;
				grpRegionSet.Visible = false;
				chkMeasureArea.Visible = false;
				grpBeforeMeasure.Visible = false;
				grpDisplay.Enabled = false;
				//測定範囲設定の拡大
				grpMeasureAreaSet.Size = new System.Drawing.Size(341, 450);
				grpMeasureAreaSet.Location = new System.Drawing.Point(13, 8);
				grpMeasureAreaSet.TitleText = GetText("grpMeasureAreaSet1"); // "探索範囲設定";
				imgMain.subNo = SubNo[7];
				// フラグを戻す
				IsFigFlag = false;
			}
			else
			{
				picLine.Visible = true;
				picLine1.Visible = true;
				grpAreaSet.Visible = true;
				grpRegionData.Visible = true;
				grpRegionSet.Visible = true;
				chkMeasureArea.Visible = true;
				grpBeforeMeasure.Visible = true;
				grpDisplay.Enabled = true;
				
				grpBeforeMeasure.Visible = true;
				grpDisplay.Enabled = true;
				
				//測定範囲設定の縮小
				grpMeasureAreaSet.Size = new System.Drawing.Size(341, 120);
				grpMeasureAreaSet.Location = new System.Drawing.Point(13, 450);
				grpMeasureAreaSet.TitleText = GetText("grpMeasureAreaSet0"); // "探索範囲設定";
				if (chkTransImage.Checked)
				{
					imgMain.subNo = SubNo[8];
				}
				else
				{
					imgMain.subNo = SubNo[0];
				}
				// フラグを立てる
				IsFigFlag = true;
			}
			imgMain.Refresh(); //画像更新
		}
		
		//---■ 測定ボタン ■---
		private void btnMeasure_Click(System.Object sender, System.EventArgs e)
		{
			set_UnitDataN("autoMeasure", 1);
			SetMeasureData();
			imgMain.Refresh();
		}

		private void btnReverse_Click(System.Object sender, System.EventArgs e)
		{
			IsImgUpdataFlag = false;
			int intcnt;
			intcnt = 0;
			for (intcnt = 0; intcnt <= listIndex.Items.Count - 1; intcnt++)
			{
				int intArea = System.Convert.ToInt32(listIndex.Items[intcnt].Text);
				// 逆転色反映（On/Off）
				if (limReverse.LowValue <= intArea && limReverse.UppValue >= intArea)
				{
					if (listIndex.Items[intcnt].Checked == true)
					{
						listIndex.Items[intcnt].Checked = false;
						listIndex.Items[intcnt].SubItems[1].Text = "OFF";
						//有効・無効を反映（実行はMakeCommonData）
						SetUnitData("SetAreaEnabled", (intArea * 65536 + 0));
					}
					else
					{
						listIndex.Items[intcnt].Checked = true;
						listIndex.Items[intcnt].SubItems[1].Text = "ON";
						//有効・無効を反映（実行はMakeCommonData）
						SetUnitData("SetAreaEnabled", (intArea * 65536 + 1));
					}
				}
			}
			IsImgUpdataFlag = true;
		}
		
		/// <summary>
		/// 逆転色画像のエリア更新のイベント。領域ない外で範囲変わる
		/// </summary>
		/// <param name="sender"></param>
		/// <param name="e"></param>
		/// <remarks></remarks>
		private void imgMain_MouseUp(System.Object sender, System.Windows.Forms.MouseEventArgs e)
		{
			int tmpAreaNo;
			int intSubNo;
			
			intSubNo = tcNormal.SelectedIndex;
			// 逆転色
			if (intSubNo == 0 && IsFigFlag && !chkMeasureArea.Checked)
			{
				//非測定時にマウスクリックしたら
				System.Drawing.Point pos = imgMain.GetLawPoint(e.X, e.Y); //PictureBoxのクリック位置を画素座標位置に変換
				
				//画素座標位置を格納、コードで引数取得
				SetUnitData("tmpPointData", (pos.X * 65536 + pos.Y));
				//領域番号をクリック位置の中心として取得する
				
				tmpAreaNo = (int) System.Math.Round(get_UnitDataN("Position2AreaNo"));
				
				
				//有効領域まで処理する
				if (tmpAreaNo >= 0)
				{
					//有効無効メニィのタイトルを変更
					MenuItemTitle.Text = GetText("AREA") + tmpAreaNo.ToString();
					SetUnitData("tmpAreaNo", tmpAreaNo);
					if (get_UnitDataN("GetAreaEnabled") == 0)
					{
						MenuItemOff.Checked = true;
						MenuItemOn.Checked = false;
					}
					else
					{
						MenuItemOff.Checked = false;
						MenuItemOn.Checked = true;
					}
					
					ContextAreaEnabled.Show(imgMain, new System.Drawing.Point(e.X, e.Y));
				}
			}
		}
		
		//'**
		//'* @fn private void MenuItemOff_Click(System.Object sender, System.EventArgs e)
		//'* @brief コンテキストメニューのOFF選択時の処理
		//'* @param[in] sender イベント発生元のオブジェクト
		//'* @param[in] e イベント発生時のイベントパラメータ
		//'* @return なし
		//'*
		//'* ×線のコピーで不整合の問題を回避
		//'*/
		private void MenuItemOff_Click(System.Object sender, System.EventArgs e)
		{
			string wk1;
			int Index;
			wk1 = MenuItemTitle.Text;
			Index = int.Parse((wk1.Split(':'))[1]);
			//有効・無効を反映（実行はMakeCommonData）(有効無効データ取込み用)
			SetUnitData("SetAreaEnabled", (Index * 65536 + 0));
			imgMain.Refresh();
		}
		
		//'**
		//'* @fn private void MenuItemOn_Click(System.Object sender, System.EventArgs e)
		//'* @brief コンテキストメニューのON選択時の処理
		//'* @param[in] sender イベント発生元のオブジェクト
		//'* @param[in] e イベント発生時のイベントパラメータ
		//'* @return なし
		//'*
		//'* ×線のコピーで不整合の問題を回避
		//'*/
		private void MenuItemOn_Click(System.Object sender, System.EventArgs e)
		{
			string wk1;
			int Index;
			wk1 = MenuItemTitle.Text;
			Index = int.Parse((wk1.Split(':'))[1]);
			//有効・無効を反映（実行はMakeCommonData）(有効無効データ取込み用)
			SetUnitData("SetAreaEnabled", (Index * 65536 + 1));
			imgMain.Refresh();
		}
		
		/// <summary>
		/// マウスドラックで色抽出したときのイベント
		/// </summary>
		/// <param name="sender"></param>
		/// <param name="e"></param>
		/// <remarks></remarks>
		private void colsetEdge_ColorExtracted(System.Object sender, System.EventArgs e)
		{
			int intColor, intColorDev;
			if (chkSpec.Checked) //規格色ありにしている場合
			{
				int[] ColorData = new int[1];
				// 選択色データ取得
				colsetEdge.GetFigureColor(ref ColorData);
				//測定モジュールへ送る
				
				// 取り込んだ図形色情報を設定
				int returnID = SetUnitFigure(1, ref ColorData);
				
				if (returnID == 0) //=0の場合はすべて正常な処理が行われた
				{
					intColor = (int) System.Math.Round(get_UnitDataN("Color"));
					intColorDev = (int) System.Math.Round(get_UnitDataN("colorDev"));
					
					colsetEdge.R = (int) System.Math.Round((intColor & 16711680) / 65536.0);
					colsetEdge.G = (int) System.Math.Round((intColor & 65280) / 256.0);
					colsetEdge.B = (intColor & 255);
					
					colsetEdge.GR = (int) System.Math.Round((intColorDev & 16711680) / 65536.0);
					colsetEdge.GG = (int) System.Math.Round((intColorDev & 65280) / 256.0);
					colsetEdge.GB = (intColorDev & 255);
					
					
				}
				else
				{
					if (returnID == -120) //図形色が消えていた場合
					{
						FZ_CustomControl.MessageDialog.Show(GetText("Message3"), GetText("MsgboxTitle"), //表示用メッセージ
						System.Windows.Forms.MessageBoxButtons.OK);
					}
				}
			}
		}
		
		/// <summary>
		/// 規格色有り、無しで表示を変える
		/// </summary>
		/// <param name="sender"></param>
		/// <param name="e"></param>
		/// <remarks></remarks>
		private void chkSpec_CheckStateChanged(System.Object sender, System.EventArgs e)
		{
			colsetEdge.Enabled = chkSpec.Checked;
			grpDetection.Enabled = chkSpec.Checked;
			
			// 規格色ありなら1値(限界値間指定なし)
			if (chkSpec.Checked)
			{
				limEdgeLevel.Visible = false;
				lblLower.Visible = false;
				lblUpper.Visible = false;
				sldEdgeLevel.Visible = true;
				
				grpParameter.Height = 214;
				grpColorDif.Height = 128;
				lblColorLevel.Location = new System.Drawing.Point(9, 148);
				sldColorLevel.Location = new System.Drawing.Point(16, 164);
				grpNoise.Location = new System.Drawing.Point(13, 280);
				grpRegionData.Location = new System.Drawing.Point(13, 421);
				
				set_UnitDataN("edgeLevel", 50.0); //初期値
				set_UnitDataN("edgeLevelAbs", 20.0); //初期値
				if (rdoSou.Checked)
				{
					sldEdgeLevel.DataIdent = "edgeLevel";
					sldEdgeLevel.MaxValue = 100;
				}
				else
				{
					sldEdgeLevel.DataIdent = "edgeLevelAbs";
					sldEdgeLevel.MaxValue = 442;
				}
			}
			
			// 規格色なしなら2値(限界値間指定あり)
			else
			{
				limEdgeLevel.Visible = true;
				lblLower.Visible = true;
				lblUpper.Visible = true;
				sldEdgeLevel.Visible = false;
				
				grpParameter.Height = 259;
				grpColorDif.Height = 173;
				lblColorLevel.Location = new System.Drawing.Point(9, 193);
				sldColorLevel.Location = new System.Drawing.Point(16, 209);
				grpNoise.Location = new System.Drawing.Point(13, 326);
				grpRegionData.Location = new System.Drawing.Point(13, 466);
				
				set_UnitDataN("edgeLevel", 50.0); //初期値
				set_UnitDataN("edgeLevelUpper", 100.0); //初期値
				
				set_UnitDataN("edgeLevelAbs", 20.0); //初期値
				set_UnitDataN("edgeLevelUpperAbs", 442.0); //初期値
				
				if (rdoSou.Checked)
				{
					limEdgeLevel.MinValue = 0;
					limEdgeLevel.MaxValue = 100;
					limEdgeLevel.LowValue = get_UnitDataN("edgeLevel");
					limEdgeLevel.UppValue = get_UnitDataN("edgeLevelUpper");
				}
				else
				{
					limEdgeLevel.MinValue = 0;
					limEdgeLevel.MaxValue = 442;
					limEdgeLevel.LowValue = get_UnitDataN("edgeLevelAbs");
					limEdgeLevel.UppValue = get_UnitDataN("edgeLevelUpperAbs");
				}
			}
		}
				
		/// <summary>
		/// 探索範囲編集グループの有効無効切替
		/// </summary>
		/// <param name="sender"></param>
		/// <param name="e"></param>
		/// <remarks></remarks>
		private void chkMeasureArea_CheckStateChanged(System.Object sender, System.EventArgs e)
		{
			// 探索範囲編集グループの有効無効切替
			if (chkMeasureArea.Checked)
			{
				figsetMeasureArea.Enabled = true;
			}
			else
			{
				figsetMeasureArea.Enabled = false;
			}
			
			set_UnitDataN("SetMeasureArea", 1.0);
			imgMain.Refresh();
		}
		
		/// <summary>
		/// [定型変換を表示する]チェックボックス
		/// </summary>
		/// <param name="sender"></param>
		/// <param name="e"></param>
		/// <remarks></remarks>
		private void chkTransImage_CheckStateChanged(System.Object sender, System.EventArgs e)
		{
			// 定型変換表示
			if (chkTransImage.Checked)
			{
				imgMain.subNo = SubNo[8];
			}
			else
			{
				//　通常の表示に戻す
				imgMain.subNo = SubNo[0];
			}
		}
		
		//'**
		//'* @fn private void cmbKind_SelectedIndexChanged(System.Object sender, System.EventArgs e)
		//'* @brief 探索方向の変更時の処理
		//'* @param[in] sender イベント発生元のオブジェクト
		//'* @param[in] e イベント発生時のイベントパラメータ
		//'* @return なし
		//'*
		//'* ×線のコピーで不整合の問題を回避
		//'*/
		private void cmbKind_SelectedIndexChanged(System.Object sender, System.EventArgs e)
		{
			if (cmbKind.SelectedIndex == 0) //リング→個数優先
			{
				//最終線分値は線分値自動算出も直線の個数設定も不可にしておく
				rdoInToOut.Enabled = false;
				rdoOutToIn.Enabled = false;
				
				//円形の線分AUTOは角度刻みをScanLineにする
				valScanLine.PushChange = 1;
				//円形の適正線分
				valScanLine.MinValue = 3;
				
				//円形の適正走査幅
				valScanWidth.MaxValue = 179.999;
				
				//適正走査幅の最小値表示制約を止める
				valScanWidth.PushChange = 1;
				
			}
			else
			{
				//[方向：直線]選択時は個数優先選択にしておく
				rdoInToOut.Enabled = true;
				rdoOutToIn.Enabled = true;
				
				//直線の線分AUTOは個数刻みをScanLineにする
				valScanLine.PushChange = 2;
				//直線の適正線分
				valScanLine.MinValue = 4;
				
				//直線の適正走査幅
				valScanWidth.MaxValue = 90;
				
				//リング→直線変更により、設定走査線数を直線用に更新するためbindingをやり直す
				valScanWidth.DataType = FZ_CustomControl.DATATYPE.TYPE_NONE;
				valScanWidth.DataIdent = null;
				valScanLine.DataType = FZ_CustomControl.DATATYPE.TYPE_NONE;
				valScanLine.DataIdent = null;
				
				
				valScanWidth.Value = get_UnitDataN("notch_angle");
				valScanLine.Value = get_UnitDataN("scan_num");
				
				valScanWidth.DataType = FZ_CustomControl.DATATYPE.TYPE_DOUBLE;
				valScanWidth.DataIdent = "notch_angle";
				valScanLine.DataType = FZ_CustomControl.DATATYPE.TYPE_DOUBLE;
				valScanLine.DataIdent = "scan_num";
				
				dPreCount = valScanLine.Value;
				//走査幅の最小値表示を制約する⇒0値問題対応として追加
				valScanWidth.PushChange = dAnglePush[(int) System.Math.Round(dPreCount / 2.0)];
				
			}
			//不明採数が走査方向なので、KIND切替時にデータ更新が必要
			set_UnitDataN("kind", cmbKind.SelectedIndex);
		}
		
		/// <summary>
		/// リスト内のアイテムの逆転色・色抽出のON・OFFに使用
		/// </summary>
		/// <param name="sender"></param>
		/// <param name="e"></param>
		/// <remarks></remarks>
		private void listIndex_ItemCheck(System.Object sender, System.Windows.Forms.ItemCheckEventArgs e)
		{
			if (IsLoadFlag)
			{
				int intIndex;
				int intNum;
				
				intNum = e.Index;
				intIndex = System.Convert.ToInt32(listIndex.Items[intNum].Text);
				
				if (listIndex.Items[intNum].SubItems[1].Text == "OFF")
				{
					listIndex.Items[intNum].SubItems[1].Text = "ON";
					//有効・無効を反映（実行はMakeCommonData）(有効無効データ取込み用)
					SetUnitData("SetAreaEnabled", (intIndex * 65536 + 1)); //カラー設定リストの逆転指定判定用1値同じデータとしてリストに送りたい
				}
				else
				{
					listIndex.Items[intNum].SubItems[1].Text = "OFF";
					SetUnitData("SetAreaEnabled", (intIndex * 65536 + 0));
				}
				if (IsImgUpdataFlag)
				{
					imgMain.Refresh();
				}
			}
		}
		
		/// <summary>
		/// クリックした列でソート処理する　listView　マニュアル受け取り
		/// </summary>
		/// <param name="sender"></param>
		/// <param name="e"></param>
		/// <remarks></remarks>
		private void listIndex_ColumnClick(System.Object sender, System.Windows.Forms.ColumnClickEventArgs e)
		{
			listIndex.BeginUpdate();
			IsLoadFlag = false;
			
			//クリック時昇順降順交互表示
			InsertSort(listIndex, e.Column, IsSortFlag);
			
			IsLoadFlag = true;
			listIndex.EndUpdate();
			IsSortFlag = !IsSortFlag;
		}
		///'**
		///'* @fn private void rdoMeasureType_CheckedChanged(System.Object sender, System.EventArgs e)
		///'* @brief 測定方向(横方向 / 縦方向)の切り替わり時に呼ばれます。
		///'* @param[in] sender イベント発生元のオブジェクト
		///'* @param[in] e イベント発生時のイベントパラメータ
		///'* @return なし
		///'*
		///'* 各値の最大値と最小値をコードで制御
		///'*
		///'*/
		private void rdoMeasureType_CheckedChanged(System.Object sender, System.EventArgs e)
		{
			//最大値と最小値は決まっている値なので、自動で設定する
			
			//エッジレベル相対と絶対
			if (rdoSou.Checked)
			{
				sldEdgeLevel.MaxValue = 100;
				sldEdgeLevel.MinValue = 0;
				sldEdgeLevel.DataIdent = "edgeLevel";
				sldEdgeLevel.Measurement = get_UnitDataN("edgeLevel");
				
				limEdgeLevel.MaxValue = 100;
				limEdgeLevel.MinValue = 0;
				limEdgeLevel.DataIdentLow = "edgeLevel";
				limEdgeLevel.DataIdentUpp = "edgeLevelUpper";
				//スライダ項目割り込み防止
				if (get_UnitDataN("edgeLevel") < limEdgeLevel.UppValue)
				{
					limEdgeLevel.LowValue = get_UnitDataN("edgeLevel");
					limEdgeLevel.UppValue = get_UnitDataN("edgeLevelUpper");
				}
				else
				{
					limEdgeLevel.UppValue = get_UnitDataN("edgeLevelUpper");
					limEdgeLevel.LowValue = get_UnitDataN("edgeLevel");
				}
				
			}
			else
			{
				// PNGと8bit画像最大値で切り替え
				if (GetImageFormat(0) == 1)
				{
					sldEdgeLevel.MaxValue = 255;
					sldEdgeLevel.MinValue = 0;
					limEdgeLevel.MaxValue = 255;
					limEdgeLevel.MinValue = 0;
				}
				else
				{
					sldEdgeLevel.MaxValue = 442;
					sldEdgeLevel.MinValue = 0;
					limEdgeLevel.MaxValue = 442;
					limEdgeLevel.MinValue = 0;
				}
				
				sldEdgeLevel.DataIdent = "edgeLevelAbs";
				limEdgeLevel.DataIdentLow = "edgeLevelAbs";
				limEdgeLevel.DataIdentUpp = "edgeLevelUpperAbs";
				
				sldEdgeLevel.TickFrequency = 50;
				
				//スライダ項目割り込み防止
				if (get_UnitDataN("edgeLevelAbs") < limEdgeLevel.UppValue)
				{
					limEdgeLevel.LowValue = get_UnitDataN("edgeLevelAbs");
					limEdgeLevel.UppValue = get_UnitDataN("edgeLevelUpperAbs");
					
				}
				else
				{
					limEdgeLevel.UppValue = get_UnitDataN("edgeLevelUpperAbs");
					limEdgeLevel.LowValue = get_UnitDataN("edgeLevelAbs");
				}
				
			}
		}
		
		/// <summary>
		/// 出力するRadioButtonの値で表示を変える
		/// </summary>
		/// <param name="sender"></param>
		/// <param name="e"></param>
		/// <remarks></remarks>
		private void rdoProj_CheckedChanged(System.Object sender, System.EventArgs e)
		{
			// 規格色なしの初期値
			if (!rdoProj.Checked)
			{
				set_UnitDataN("edgeLevel", 50.0);
				set_UnitDataN("edgeLevelUpper", 100.0);
				set_UnitDataN("edgeLevelAbs", 20.0);
				set_UnitDataN("edgeLevelUpperAbs", 255);
				
				if (rdoSou.Checked)
				{
					limEdgeLevel.MinValue = 0;
					limEdgeLevel.MaxValue = 100;
					limEdgeLevel.LowValue = get_UnitDataN("edgeLevel");
					limEdgeLevel.UppValue = get_UnitDataN("edgeLevelUpper");
				}
				else
				{
					limEdgeLevel.MinValue = 0;
					limEdgeLevel.MaxValue = 255;
					limEdgeLevel.LowValue = get_UnitDataN("edgeLevelAbs");
					limEdgeLevel.UppValue = get_UnitDataN("edgeLevelUpperAbs");
				}
			}
			else //規格色ありの初期値
			{
				set_UnitDataN("edgeLevel", 50.0); //初期値
				
				set_UnitDataN("edgeLevelAbs", 20.0); //初期値
				if (rdoSou.Checked)
				{
					sldEdgeLevel.DataIdent = "edgeLevel";
					sldEdgeLevel.MinValue = 0;
					sldEdgeLevel.MaxValue = 100;
				}
				else
				{
					sldEdgeLevel.DataIdent = "edgeLevelAbs";
					sldEdgeLevel.MinValue = 0;
					sldEdgeLevel.MaxValue = 255;
				}
				
				sldEdgeLevel.Visible = true;
				limEdgeLevel.Visible = false;
				lblUpper.Visible = false;
				lblLower.Visible = false;
				
				grpParameterM.Height = 227;
				grpColorDif.Height = 128;
				grpNoise.Location = new System.Drawing.Point(13, 288);
				grpRegionData.Location = new System.Drawing.Point(13, 426);
			}
			grpProj.Visible = true;
			grpDiff.Visible = false;
			// 実測定
			set_UnitDataN("autoMeasure", 1);
			SetMeasureData();
		}
		
		/// <summary>
		/// 出力するRadioButtonの値で表示を変える
		/// </summary>
		/// <param name="sender"></param>
		/// <param name="e"></param>
		/// <remarks></remarks>
		private void rdoDiff_CheckedChanged(System.Object sender, System.EventArgs e)
		{
			grpProj.Visible = false;
			grpDiff.Visible = true;
			
			// 規格色なしの表示を変える
			if (rdoDiff.Checked)
			{
				sldEdgeLevel.Visible = false;
				limEdgeLevel.Visible = true;
				lblUpper.Visible = true;
				lblLower.Visible = true;
				
				grpParameterM.Height = 272;
				grpColorDif.Height = 173;
				grpNoise.Location = new System.Drawing.Point(13, 333);
				grpRegionData.Location = new System.Drawing.Point(13, 471);
			}
			
			// 実測定
			set_UnitDataN("autoMeasure", 1);
			SetMeasureData();
		}
		
		/// <summary>
		/// 指定ラジオボタン切り替え時実行
		/// </summary>
		/// <param name="sender"></param>
		/// <param name="e"></param>
		/// <remarks></remarks>
		private void divType_Changed(System.Object sender, System.EventArgs e)
		{
			if (rdoScanLine.Checked)
			{
				valScanLine.Enabled = true;
				valScanWidth.Enabled = false;
				
			}
			else if (rdoScanWidth.Checked)
			{
				valScanLine.Enabled = false;
				valScanWidth.Enabled = true;
			}
			
			imgMain.Refresh();
		}
		
		/// <summary>
		/// 指定の探索方向切り替え時実行
		/// </summary>
		/// <param name="sender"></param>
		/// <param name="e"></param>
		/// <remarks></remarks>
		private void rdoDirection_CheckedChanged(System.Object sender, System.EventArgs e)
		{
			//探索方向によって設定した線分などで規定起点を表示するタイミングが変わる
			SetUnitData("MakeScanArea", 1);
			
			imgMain.Refresh();
		}
		
		//'************************************************************************
		//'* @fn private void valsetScanLine_ValueChanged(System.Object sender, System.EventArgs e)
		//'* @brief 角度数の変更時の処理です。
		//'* @param[in] sender イベント発生元のオブジェクト
		//'* @param[in] e イベント発生時のイベントパラメータ
		//'* @return なし
		//'*
		//'*  ×線のコピーで不整合の問題を回避
		//'*  直路の座標が回転してしまう問題に対応
		//'************************************************************************/
		private void valsetScanLine_ValueChanged(System.Object sender, System.EventArgs e)
		{
			double dVal;
			//角度AUTO
			if (rdoScanLine.Checked && cmbKind.SelectedIndex == 0)
			{
				dVal = valScanLine.Value;
				
				if (dVal >= 2 && dVal <= 360)
				{
					//'角度Periodを計算置換 最小値をこちらで縛った
					dPreAngle = System.Math.Round(360.0 / dVal, 3);
					dPreCount = dVal;
					
					//'追加処理
					valScanLine.Value = dVal;
					valScanWidth.Value = System.Math.Round(360.0 / dVal, 3);
					
					valScanWidth.PushChange = 1;
					
					// 標準と追加で 両方 の値を変更する
					// コードで定義したのがとりあえずいい感じなので、コードから送る
					set_UnitDataN("scan_num", dPreCount);
					set_UnitDataN("notch_angle", dPreAngle);
					
					SetUnitData("MakeScanArea", 1);
					imgMain.Refresh();
					
					
				}
			}
			//直線AUTO
			else if (cmbKind.SelectedIndex == 1)
			{
				dVal = valScanLine.Value;
				
				if (dVal != dPreCount && cmbKind.SelectedIndex == 1 && dVal % 2 == 1) //直線かつ偶数のみ
				{
					dVal = dVal + 1;
				}
				
				if (dVal >= 2 && dVal <= 360)
				{
					//'角度Periodを計算置換 最小値をこちらで縛った
					dPreAngle = System.Math.Round(360.0 / dVal, 3);
					dPreCount = dVal;
					
					//'追加処理
					valScanLine.Value = dVal;
					valScanWidth.Value = System.Math.Round(360.0 / dVal, 3);
					valScanWidth.PushChange = dAnglePush[(int) System.Math.Round(dVal / 2.0)]; //直線走査角度の右左の分
					
					// 標準と追加で 両方 の値を変更する
					// コードで定義したのがとりあえずいい感じなので、コードから送る
					set_UnitDataN("scan_num", dPreCount);
					set_UnitDataN("notch_angle", dPreAngle);
					
					SetUnitData("MakeScanArea", 1);
					imgMain.Refresh();
				}
			}
		}
		
		//'**
		//'* @fn private void valScanWidth_ValueChanged(System.Object sender, System.EventArgs e)
		//'* @brief 走査幅の変更時の処理です。
		//'* @param[in] sender イベント発生元のオブジェクト
		//'* @param[in] e イベント発生時のイベントパラメータ
		//'* @return なし
		//'*        ×線のコピーで不整合の問題を回避
		//'*　　　　　走査数スピンと同じ処理
		//'*/
		private void valScanWidth_ValueChanged(System.Object sender, System.EventArgs e)
		{
			double dAng;
			double dVal = valScanWidth.Value;
			double dVal1000;
			
			//直線のとき、AUTOで設定した角度刻みと等しいなら処理しない
			if (rdoScanWidth.Checked && cmbKind.SelectedIndex == 1)
			{
				if (dVal != dPreAngle) //AUTOで設定した角度と等しくなければ
				{
					//今選択している値が何番目のアイテムか求める
					dAng = 360.0 / dVal;
					
					for (int i = 2; i <= 180; i++)
					{
						//■今回は等しい値単位がターゲット
						if (dAngle[i] == dVal)
						{
							//戻り値（左右倍となる値）を代入
							dAng = 2 * i;
							break;
						}
						
						//■今回は間単位がターゲット
						if (dAngle[i - 1] > dVal && dVal > dAngle[i])
						{
							dAng = 2 * (i - 1);
							break; //今回の分は走査線が同じになるので探索終わり
						}
					}
					
					//線分値の代入
					if (dAng >= 4 && dAng <= 360 && dAng != dPreCount)
					{
						dPreCount = dAng;
						valScanLine.Value = dAng;
						
					}
					else if (dAng == dPreCount)
					{
						//値切り上げによる角度保持は無効化したが、適合による角度値保持は有効化したいので置いておく
						valScanWidth.Value = System.Math.Round(360.0 / dAng, 3);
					}
					
					
				}
				
			}
			//角度AUTO
			else if (rdoScanWidth.Checked && cmbKind.SelectedIndex == 0)
			{
				dAng = 360.0 / dVal;
				
				//小数点三桁まで
				dVal1000 = System.Math.Round(360.0 / dVal, 3) * 1000;
				if (dVal1000 % 1000 > 0)
				{
					dAng = (dVal1000 - (dVal1000 % 1000)) / 1000 + 1;
				}
				
				if (dVal >= 1 && dVal <= 360)
				{
					//リング走査線値の代入
					valScanLine.Value = dAng;
				}

				SetUnitData("MakeScanArea", 1);
				imgMain.Refresh();
			}
		}
		
		/// <summary>
		/// 探索開始角の切り替え
		/// </summary>
		/// <param name="sender"></param>
		/// <param name="e"></param>
		/// <remarks></remarks>
		private void valScanStartAngle_ValueChanged(System.Object sender, System.EventArgs e)
		{
			SetUnitData("MakeScanArea", 1);
			
			imgMain.Refresh();
		}
		
		/// <summary>
		/// 上限
		/// </summary>
		/// <param name="sender"></param>
		/// <param name="e"></param>
		/// <remarks></remarks>
		private void LimitSlider2_ValueChangedUpp(System.Object sender, System.EventArgs e)
		{
			if (GetImageFormat(0) == 2)
			{
				if (!chkSpec.Checked && limEdgeLevel.UppValue <= limEdgeLevel.LowValue)
				{
					limEdgeLevel.UppValue = limEdgeLevel.LowValue + 1;
				}
				
				if (rdoSou.Checked)
				{
					set_UnitDataN("edgeLevelUpper", limEdgeLevel.UppValue);
				}
				else
				{
					set_UnitDataN("edgeLevelUpperAbs", limEdgeLevel.UppValue);
				}
				
			}
			else
			{
				if (rdoDiff.Checked && limEdgeLevel.UppValue <= limEdgeLevel.LowValue)
				{
					limEdgeLevel.UppValue = limEdgeLevel.LowValue + 1;
				}
				
				if (rdoSou.Checked)
				{
					set_UnitDataN("edgeLevelUpper", limEdgeLevel.UppValue);
				}
				else
				{
					set_UnitDataN("edgeLevelUpperAbs", limEdgeLevel.UppValue);
				}
			}
			
			imgMain.Refresh();
		}
		
		/// <summary>
		/// 下限
		/// </summary>
		/// <param name="sender"></param>
		/// <param name="e"></param>
		/// <remarks></remarks>
		private void LimitSlider2_ValueChangedLow(System.Object sender, System.EventArgs e)
		{
			if (GetImageFormat(0) == 2)
			{
				if (!chkSpec.Checked && limEdgeLevel.UppValue <= limEdgeLevel.LowValue)
				{
					limEdgeLevel.LowValue = limEdgeLevel.UppValue - 1;
				}
				
				if (rdoSou.Checked)
				{
					set_UnitDataN("edgeLevel", limEdgeLevel.LowValue);
				}
				else
				{
					set_UnitDataN("edgeLevelAbs", limEdgeLevel.LowValue);
				}
			}
			else
			{
				if (rdoDiff.Checked && limEdgeLevel.UppValue <= limEdgeLevel.LowValue)
				{
					limEdgeLevel.LowValue = limEdgeLevel.UppValue - 1;
				}
				
				if (rdoSou.Checked)
				{
					set_UnitDataN("edgeLevel", limEdgeLevel.LowValue);
				}
				else
				{
					set_UnitDataN("edgeLevelAbs", limEdgeLevel.LowValue);
				}
				
			}
			
			imgMain.Refresh();
		}
		
		/// <summary>
		/// 測定データ設定
		/// </summary>
		/// <remarks></remarks>
		private void SetMeasureData()
		{
			//**結果エリア
			lblMinWidth.Text = Microsoft.VisualBasic.Strings.Format(get_UnitDataN("MINW"), "0.0000");
			lblMaxWidth.Text = Microsoft.VisualBasic.Strings.Format(get_UnitDataN("MAXW"), "0.0000");
			lblAveWidth.Text = Microsoft.VisualBasic.Strings.Format(get_UnitDataN("AVEW"), "0.0000");
			lblMeasLostPoint.Text = Microsoft.VisualBasic.Strings.Format(get_UnitDataN("LOST"), "0");
		}
	}
}
