/*
 * Sets up and runs the unit's defect settings form. On load the image window is shared with the
 * zoom and figure controls, and the combos get their data names. The stored data then loads, and
 * the area and mask panels are laid out before bInit turns on. The mask panels follow three stored
 * numbers. The reference unit pickers limit the stored image number to that unit's image count.
 * The mask figure buttons write each edit both to the figure control and to the unit's stored
 * figure.
 */
using System;
using System.Windows.Forms;
using FZ_CustomControl;

namespace Defect_UI
{
	public partial class NormalForm : ProcItemForm.ProcItemForm
	{
		/// <summary>The image display numbers by name (the form's SUBNO_ constants).</summary>
		private static class ImageCtrlSelectNO
		{
			public const int SUBNO_COMMON = NormalForm.SUBNO_COMMON;
			public const int SUBNO_COMMON_MASKFIG = NormalForm.SUBNO_COMMON_MASKFIG;
			public const int SUBNO_MASKIMG = NormalForm.SUBNO_MASKIMG;
			public const int SUBNO_MASKIMG_MASKFIG = NormalForm.SUBNO_MASKIMG_MASKFIG;
			public const int SUBNO_MASKTWOVALUEIMG_MASKFIG = NormalForm.SUBNO_MASKTWOVALUEIMG_MASKFIG;
		}

		private void NormalForm_Load(object sender, EventArgs e)
		{
			this.Text = GetText("Title");
			imgMain.unitNo = unitNo;
			zoomMain.ImageWindow = imgMain;
			figsetSetting.ImageWindow = imgMain;
			InitControl();
			// The combos are listed by InitControl: they show the unit's choice after it.
			cmbColor.DataIdent = "defectColor";
			cmbUpper.DataIdent = "defectSizeUpper";
			cmbLower.DataIdent = "defectSizeLower";
			cmbUpper2.DataIdent = "defectSizeUpper";
			cmbLower2.DataIdent = "defectSizeLower";
			chkchoose.DataIdent = "chkChoose";
			cbRegionColor.DataIdent = "regionColor";
			tsbNormal.TabControl = tcNormal;
			DataLoad();
			areaSetting();
			RefreshMask();
			// Set last: until now mask_Changed only redraws the image, so the panels are laid out
			// once, by the RefreshMask call above.
			bInit = true;
		}

		private void tcNormal_SelectedIndexChanged(object sender, EventArgs e)
		{
			areaSetting();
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

		/// <summary>
		/// Shows the mask settings of the stored mask: none, dynamic (another unit's image) or
		/// static (an area drawn, or another unit's image).
		/// </summary>
		private void RefreshMask()
		{
			// Any nonzero isMask turns masking on; only the value 1 selects a dynamic mask or an
			// image-based static mask, and any other value falls to static or drawn.
			bool use = get_UnitDataN("isMask") != 0;
			bool dynamic = get_UnitDataN("maskType") == 1;
			bool image = get_UnitDataN("staticMaskType") == 1;
			rdStaticMask.Enabled = use;
			rdDynamicMask.Enabled = use;
			grpDynMask.Visible = use && dynamic;
			grpStaticMask.Visible = use && !dynamic;
			// These two follow staticMaskType alone, whether or not masking is on.
			grpManualSet.Visible = !image;
			grpStaticImgMask.Visible = image;
			grpMaskSetting.Enabled = use && !dynamic;
			// The figure editor is shown only for a drawn static mask that is in use.
			figSetMask.Visible = use && !dynamic && !image;
		}

		private void mask_Changed(object sender, EventArgs e)
		{
			if (bInit)
				RefreshMask();
			// The image is redrawn on every change, even before bInit.
			imgMain.Refresh();
		}

		/// <summary>The image numbers of the static reference unit: 0..its images - 1; a unit with none is dropped.</summary>
		private void MakeStaticFigureList(int unitNo, ref ValueSetControl figureValueSet)
		{
			MakeFigureList(unitNo, figureValueSet, "staticUnitNo", "staticImageNo");
		}

		private void MakeDynFigureList(int unitNo, ref ValueSetControl figureValueSet)
		{
			MakeFigureList(unitNo, figureValueSet, "dynUnitNo", "dynImageNo");
		}

		private void MakeFigureList(int refUnitNo, ValueSetControl figureValueSet, string unitIdent, string imageIdent)
		{
			// A negative unit number counts as no images and is never queried. Example: a unit
			// with 3 image layers gives count 3, so the picker allows 0..2.
			int count = refUnitNo < 0 ? 0 : FZ_FormBase.FZ_FormBase.GetUnitInfo(refUnitNo, FZ_FormBase.FZ_FormBase.UnitInfoKind.PicLayerNum);
			if (count <= 0)
			{
				// Only a real unit without images has its choice reset to -1; a negative choice is
				// left as stored.
				if (refUnitNo >= 0)
					set_UnitDataN(unitIdent, -1.0);
				set_UnitDataN(imageIdent, 0.0);
				figureValueSet.Value = 0;
				figureValueSet.Enabled = false;
				return;
			}
			figureValueSet.MaxValue = count - 1;
			// A stored image number past the last image is pulled back: 5 with count 3 becomes 2.
			if (get_UnitDataN(imageIdent) > count - 1)
				set_UnitDataN(imageIdent, count - 1);
			figureValueSet.Value = get_UnitDataN(imageIdent);
			figureValueSet.Enabled = true;
		}

		private void ucbStaticMaskUnit_SelectedIndexChanged(object sender, EventArgs e)
		{
			var figureValueSet = this.vscStaticImageNum;
			// The unit choice is read back from the unit data and rounded to the nearest int.
			MakeStaticFigureList((int)Math.Round(get_UnitDataN("staticUnitNo")), ref figureValueSet);
			imgMain.Refresh();
		}

		private void ucbDynMaskUnit_SelectedIndexChanged(object sender, EventArgs e)
		{
			var figureValueSet = this.vscDynImageNum;
			MakeDynFigureList((int)Math.Round(get_UnitDataN("dynUnitNo")), ref figureValueSet);
			imgMain.Refresh();
		}

		/// <summary>Drops every figure of the mask area.</summary>
		private void ClearMaskSeedFigure()
		{
			// The one-word array stands for an empty figure list; the same data goes to the
			// control and to the unit so both agree.
			figSetMask.SetFigureData(new int[] { 0 });
			FZ_FormBase.FZ_FormBase.SetUnitFigure(unitNo, figSetMask.DataIdentNum_Figure, new int[] { 0 });
		}

		private void btnMaskClear_Click(object sender, EventArgs e)
		{
			ClearMaskSeedFigure();
			imgMain.Refresh();
		}

		/// <summary>Drops the last figure of the mask area.</summary>
		private void btnMaskUndo_Click(object sender, EventArgs e)
		{
			int[] data = new int[0];
			figSetMask.GetFigureData(ref data);
			// The first word is skipped and the last FIGURE_SIZE words, the newest figure, are
			// dropped. Example: with FIGURE_SIZE 10 and 21 words, 10 words remain. Math.Max keeps
			// the length at 0 when there is nothing to drop.
			int[] words = new int[Math.Max(0, data.Length - 1 - FigureSetControl.FIGURE_SIZE)];
			Array.Copy(data, 1, words, 0, words.Length);
			// ToFigureData rebuilds the full figure data from the remaining words, which is then
			// stored exactly as ClearMaskSeedFigure does.
			data = FigureSetControl.ToFigureData(words);
			figSetMask.SetFigureData(data);
			FZ_FormBase.FZ_FormBase.SetUnitFigure(unitNo, figSetMask.DataIdentNum_Figure, data);
			imgMain.Refresh();
		}
	}
}
