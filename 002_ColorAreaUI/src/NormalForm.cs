using System;
using System.Windows.Forms;
using FZ_CustomControl;

namespace ColorArea_UI
{
	/// <summary>
	/// 色面積 の設定画面: the mask of the region (static: an area drawn or another unit's image;
	/// dynamic: another unit's image), its inversion and dilation, and the extraction method.
	/// </summary>
	public partial class NormalForm : ProcItemForm.ProcItemForm
	{
		/// <summary>Set once the form has loaded its data; the handlers that write wait for it.</summary>
		private bool bInit = false;
		/// <summary>True while the free-hand pen is down on imgMain.</summary>
		private bool DrawFlag = false;
		/// <summary>True where the form was opened from the unit's setup (its own display numbers).</summary>
		private bool DrawFigureFlag = true;
		private int flag = -1;

		public NormalForm()
		{
			InitializeComponent();
		}

		private void NormalForm_Load(object sender, EventArgs e)
		{
			this.Text = GetText("Title");
			chkchoose.Items.Add(GetText("ChooseColor"));
			chkchoose.Items.Add(GetText("ChooseBinary"));
			chkchoose.Items.Add(GetText("ChooseExtract"));
			chkExtractImg.Text = GetText("ExtractImage");
			chkExtractImage.Text = GetText("ExtractImage");
			chkMaskSet.Text = GetText("MaskSet");
			grpMask.TitleText = GetText("MaskKind");
			rdStaticMask.Text = GetText("StaticMask");
			rdDynamicMask.Text = GetText("DynamicMask");
			rdAnyMask.Text = GetText("AnyMask");
			rdImgMask.Text = GetText("ImageMask");
			ucbStaticMaskUnit.NothingString = GetText("NoMask");
			ucbDynMaskUnit.NothingString = GetText("NoMask");
			grpMaskSetting.TitleText = GetText("MaskSetting");
			btnMaskEdit.Text = GetText("MaskEdit");
			btnMaskUndo.Text = GetText("Undo");
			btnMaskClear.Text = GetText("Clear");
			btnFreeHandEdit.Text = GetText("FreeHand");
			rdoFreeHandEditOR.Text = GetText("OR");
			rdoFreeHandEditNOT.Text = GetText("NOT");
			btnFreeHandEditFinish.Text = GetText("Finish");
			chkMaskReverse.Text = GetText("InvertMask");
			sliDilateErosion.Title = GetText("DilateErode");
			btnOK.Text = GetText("OK");
			btnCancel.Text = GetText("Cancel");

			imgMain.unitNo = unitNo;
			figSetMask.ImageWindow = imgMain;
			figSetMask.UnitNo = unitNo;
			ValSetFreeHandEdit.UnitNo = unitNo;
			ucbStaticMaskUnit.UnitNo = unitNo;
			ucbDynMaskUnit.UnitNo = unitNo;
			chkchoose.SelectedIndex = Math.Max(0, Math.Min(2, (int)Math.Round(get_UnitDataN("chkChoose"))));
			chkMaskReverse.Checked = get_UnitDataN("InvertMask") != 0;
			sliDilateErosion.StopChangeEvent = true;
			sliDilateErosion.Value = get_UnitDataN("dilateErodeLevel");
			sliDilateErosion.StopChangeEvent = false;
			chkMaskSet.UnitNo = unitNo;
			if (get_UnitDataN("isMask") == 0)
				ChangeMaskEditMode(0);
			else
				chkMaskSet_CheckStateChanged(chkMaskSet, EventArgs.Empty);
			bInit = true;
		}

		/// <summary>
		/// The mask's edit mode: 0 no mask, 1 dynamic, 2 static area drawn, 3 static by another unit's
		/// image, 5 drawing the area, 6 free-hand painting. Stores whether and which mask is used and
		/// enables the controls of the mode.
		/// </summary>
		private void ChangeMaskEditMode(int mode)
		{
			if (mode <= 3)
			{
				set_UnitDataN("isMask", mode == 0 ? 0 : 1);
				if (mode != 0)
					set_UnitDataN("maskType", mode == 1 ? 1 : 0);
				if (mode >= 2)
					set_UnitDataN("staticMaskType", mode == 2 ? 0 : 1);
			}
			bool isStatic = mode >= 2;
			grpMask.Enabled = mode != 0 && mode != 6;
			rdAnyMask.Enabled = isStatic;
			rdImgMask.Enabled = isStatic;
			ucbStaticMaskUnit.Enabled = mode == 3;
			vscStaticImageNum.Enabled = mode == 3 && vscStaticImageNum.Enabled;
			ucbDynMaskUnit.Enabled = mode == 1;
			vscDynImageNum.Enabled = mode == 1 && vscDynImageNum.Enabled;
			lblDynErrorMes.Visible = mode == 1 && lblDynErrorMes.Visible;
			pnlFreeHandEdit.Visible = mode == 6;
			chkMaskReverse.Enabled = mode != 0;
			sliDilateErosion.Enabled = mode != 0;
			if (mode == 0 || mode == 1 || mode == 6)
				grpMaskSetting.Enabled = false;
			else
				RefreshMaskWindow();
			if (mode == 5 && figSetMask.EditMode == FigEditMode.None)
				figSetMask.SwitchEditMode();
			else if (mode != 5 && figSetMask.EditMode != FigEditMode.None)
				figSetMask.SwitchEditMode();
		}

		/// <summary>Drops every figure of the mask area.</summary>
		private void ClearMaskSeedFigure()
		{
			figSetMask.SetFigureData(new int[] { 0 });
			FZ_FormBase.FZ_FormBase.SetUnitFigure(unitNo, figSetMask.DataIdentNum_Figure, new int[] { 0 });
			FreeHandEnabled();
		}

		/// <summary>Drops the last figure of the mask area (all where all is set).</summary>
		private void ReduceMaskSeedFigure(bool all)
		{
			int[] data = new int[0];
			figSetMask.GetFigureData(ref data);
			int[] words = new int[all ? 0 : Math.Max(0, data.Length - 1 - FigureSetControl.FIGURE_SIZE)];
			Array.Copy(data, 1, words, 0, words.Length);
			data = FigureSetControl.ToFigureData(words);
			figSetMask.SetFigureData(data);
			FZ_FormBase.FZ_FormBase.SetUnitFigure(unitNo, figSetMask.DataIdentNum_Figure, data);
			FreeHandEnabled();
		}

		private void rdStaticMask_CheckedChanged(object sender, EventArgs e)
		{
			if (!bInit || !((RadioButton)sender).Checked)
				return;
			if (rdDynamicMask.Checked)
				ChangeMaskEditMode(1);
			else
				ChangeMaskEditMode(rdAnyMask.Checked ? 2 : 3);
			imgMain.Refresh();
		}

		private void figSetMask_FigureChanged(object sender, EventArgs e)
		{
			double TmpDouble = figSetMask.FigCount == 0 ? get_UnitDataN("ClearMask") : get_UnitDataN("MakeStaticMask");
			FreeHandEnabled();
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
