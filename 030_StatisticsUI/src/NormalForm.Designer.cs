using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.CodeDom.Compiler;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
namespace Statistics_UI
{
	public partial class NormalForm : ProcItemForm.ProcItemForm
	{
		
		public enum BTNSTYLE
		{
			btnOther = -1,
			btnWarningUpL = 1,
			btnWarningUpR,
			btnWarningLowL,
			btnWarningLowR,
			btnAreaUpL,
			btnAreaUpR,
			btnAreaLowL,
			btnAreaLowR,
			btnMoveUp,
			btnMoveDown,
			btnSizeUp,
			btnSizeDown
		}
		
		private void btnGlaphAuto_Click(object sender, EventArgs e)
		{
			int dataCount = checked((int)Math.Round(base.get_UnitDataN("dataCount")));
			if (dataCount < 2)
			{
				this.lblmsg.Visible = true;
			}
			else
			{
				this.lblmsg.Visible = false;
				base.set_UnitDataN("autoDispMax", 0.0);
				base.set_UnitDataN("autoDispMin", 0.0);
				if (this.limGraphArea.UppValue < base.get_UnitDataN(this.limGraphArea.DataIdentLow))
				{
					this.limGraphArea.UppValue = base.get_UnitDataN(this.limGraphArea.DataIdentUpp);
					this.limGraphArea.LowValue = base.get_UnitDataN(this.limGraphArea.DataIdentLow);
				}
				else
				{
					this.limGraphArea.LowValue = base.get_UnitDataN(this.limGraphArea.DataIdentLow);
					this.limGraphArea.UppValue = base.get_UnitDataN(this.limGraphArea.DataIdentUpp);
				}
				this.imgMain.Refresh();
			}
		}
		
		private void numButton_ValueChanged(object sender, EventArgs e)
		{
			this.imgMain.Refresh();
		}
		
		private void btnMoveUp_Click(object sender, EventArgs e)
		{
			double step = base.get_UnitDataN(this.numButton.DataIdent);
			this.limGraphArea.UppValue += step;
			this.limGraphArea.LowValue += step;
			TrackBar trackBar = this.trkAreaMax;
			this.TrackBarValueSet(ref trackBar, this.limGraphArea.UppValue, this.limGraphArea.MinValue, this.limGraphArea.MaxValue);
			this.trkAreaMax = trackBar;
			trackBar = this.trkAreaMin;
			this.TrackBarValueSet(ref trackBar, this.limGraphArea.LowValue, this.limGraphArea.MinValue, this.limGraphArea.MaxValue);
			this.trkAreaMin = trackBar;
			this.imgMain.Refresh();
		}
		
		private void btnMoveUp_MouseDown(object sender, MouseEventArgs e)
		{
			this.btnUpDiv = NormalForm.BTNSTYLE.btnMoveUp;
			this.timGlaphMax.Interval = 500;
			this.timGlaphMax.Enabled = true;
		}
		
		private void btnMoveUp_MouseUp(object sender, MouseEventArgs e)
		{
			this.timGlaphMax.Enabled = false;
			this.imgMain.Refresh();
		}
		
		private void btnMoveDown_Click(object sender, EventArgs e)
		{
			double step = base.get_UnitDataN(this.numButton.DataIdent);
			this.limGraphArea.UppValue -= step;
			this.limGraphArea.LowValue -= step;
			TrackBar trackBar = this.trkAreaMax;
			this.TrackBarValueSet(ref trackBar, this.limGraphArea.UppValue, this.limGraphArea.MinValue, this.limGraphArea.MaxValue);
			this.trkAreaMax = trackBar;
			trackBar = this.trkAreaMin;
			this.TrackBarValueSet(ref trackBar, this.limGraphArea.LowValue, this.limGraphArea.MinValue, this.limGraphArea.MaxValue);
			this.trkAreaMin = trackBar;
			this.imgMain.Refresh();
		}
		
		private void btnMoveDown_MouseDown(object sender, MouseEventArgs e)
		{
			this.btnUpDiv = NormalForm.BTNSTYLE.btnMoveDown;
			this.timGlaphMax.Interval = 500;
			this.timGlaphMax.Enabled = true;
		}
		
		private void btnMoveDown_MouseUp(object sender, MouseEventArgs e)
		{
			this.timGlaphMax.Enabled = false;
			this.imgMain.Refresh();
		}
		
		private void btnSizeUp_Click(object sender, EventArgs e)
		{
			double newUpper = this.limGraphArea.UppValue - this.numButton.Value;
			double newLower = this.limGraphArea.LowValue + this.numButton.Value;
			if (newUpper > newLower)
			{
				this.limGraphArea.UppValue = newUpper;
				this.limGraphArea.LowValue = newLower;
			}
			else if (newUpper == newLower)
			{
				this.limGraphArea.UppValue = newUpper;
				this.limGraphArea.LowValue = newUpper - 1.0;
			}
			TrackBar trackBar = this.trkAreaMax;
			this.TrackBarValueSet(ref trackBar, this.limGraphArea.UppValue, this.limGraphArea.MinValue, this.limGraphArea.MaxValue);
			this.trkAreaMax = trackBar;
			trackBar = this.trkAreaMin;
			this.TrackBarValueSet(ref trackBar, this.limGraphArea.LowValue, this.limGraphArea.MinValue, this.limGraphArea.MaxValue);
			this.trkAreaMin = trackBar;
			this.imgMain.Refresh();
		}
		
		private void btnSizeDown_Click(object sender, EventArgs e)
		{
			this.limGraphArea.UppValue += this.numButton.Value;
			this.limGraphArea.LowValue -= this.numButton.Value;
			TrackBar trackBar = this.trkAreaMax;
			this.TrackBarValueSet(ref trackBar, this.limGraphArea.UppValue, this.limGraphArea.MinValue, this.limGraphArea.MaxValue);
			this.trkAreaMax = trackBar;
			trackBar = this.trkAreaMin;
			this.TrackBarValueSet(ref trackBar, this.limGraphArea.LowValue, this.limGraphArea.MinValue, this.limGraphArea.MaxValue);
			this.trkAreaMin = trackBar;
			this.imgMain.Refresh();
		}
		
		private void btnSizeUp_MouseDown(object sender, MouseEventArgs e)
		{
			this.btnUpDiv = NormalForm.BTNSTYLE.btnSizeUp;
			this.timGlaphMax.Interval = 500;
			this.timGlaphMax.Enabled = true;
		}
		
		private void btnSizeUp_MouseUp(object sender, MouseEventArgs e)
		{
			this.timGlaphMax.Enabled = false;
			this.imgMain.Refresh();
		}
		
		private void btnSizeDown_MouseDown(object sender, MouseEventArgs e)
		{
			this.btnUpDiv = NormalForm.BTNSTYLE.btnSizeDown;
			this.timGlaphMax.Interval = 500;
			this.timGlaphMax.Enabled = true;
		}
		
		private void btnSizeDown_MouseUp(object sender, MouseEventArgs e)
		{
			this.timGlaphMax.Enabled = false;
			this.imgMain.Refresh();
		}
		
		private void limGraphArea_ValueChangedLow(object sender, EventArgs e)
		{
			this.limGraphArea.StopChangeEvent = true;
			if (this.limGraphArea.LowValue >= this.limGraphArea.UppValue)
			{
				if (this.limGraphArea.MinValue > this.limGraphArea.UppValue - 0.0001)
				{
					this.limGraphArea.LowValue = this.limGraphArea.MinValue;
				}
				else
				{
					this.limGraphArea.LowValue = this.limGraphArea.UppValue - 0.0001;
				}
			}
			else if (this.limGraphArea.LowValue < this.limGraphArea.MinValue)
			{
				this.limGraphArea.LowValue = this.limGraphArea.MinValue;
			}
			TrackBar trackBar = this.trkAreaMin;
			this.TrackBarValueSet(ref trackBar, this.limGraphArea.LowValue, this.limGraphArea.MinValue, this.limGraphArea.MaxValue);
			this.trkAreaMin = trackBar;
			if (this.limGraphArea.LowValue == this.limGraphArea.MinValue)
			{
				this.btnAreaDwnL.Enabled = false;
				if (this.btnUpDiv == NormalForm.BTNSTYLE.btnAreaLowL)
				{
					this.timGlaphMax.Enabled = false;
				}
			}
			else
			{
				this.btnAreaDwnL.Enabled = true;
			}
			if (this.limGraphArea.LowValue == this.limGraphArea.UppValue)
			{
				this.btnAreaDwnR.Enabled = false;
				this.btnAreaUpL.Enabled = false;
				if (this.btnUpDiv == NormalForm.BTNSTYLE.btnAreaLowR || this.btnUpDiv == NormalForm.BTNSTYLE.btnAreaUpL)
				{
					this.timGlaphMax.Enabled = false;
				}
			}
			else
			{
				this.btnAreaDwnR.Enabled = true;
				this.btnAreaUpL.Enabled = true;
			}
			this.imgMain.Refresh();
			this.limGraphArea.StopChangeEvent = false;
		}
		
		private void limGraphArea_ValueChangedUpp(object sender, EventArgs e)
		{
			this.limGraphArea.StopChangeEvent = true;
			if (this.limGraphArea.UppValue <= this.limGraphArea.LowValue)
			{
				if (this.limGraphArea.LowValue + 0.0001 > this.limGraphArea.MaxValue)
				{
					this.limGraphArea.UppValue = this.limGraphArea.MaxValue;
				}
				else
				{
					this.limGraphArea.UppValue = this.limGraphArea.LowValue + 0.0001;
				}
			}
			else if (this.limGraphArea.UppValue > this.limGraphArea.MaxValue)
			{
				this.limGraphArea.UppValue = this.limGraphArea.MaxValue;
			}
			TrackBar trackBar = this.trkAreaMax;
			this.TrackBarValueSet(ref trackBar, this.limGraphArea.UppValue, this.limGraphArea.MinValue, this.limGraphArea.MaxValue);
			this.trkAreaMax = trackBar;
			if (this.limGraphArea.UppValue == this.limGraphArea.MaxValue)
			{
				this.btnAreaUpR.Enabled = false;
				if (this.btnUpDiv == NormalForm.BTNSTYLE.btnAreaUpR)
				{
					this.timGlaphMax.Enabled = false;
				}
			}
			else
			{
				this.btnAreaUpR.Enabled = true;
			}
			if (this.limGraphArea.UppValue == this.limGraphArea.LowValue)
			{
				this.btnAreaUpL.Enabled = false;
				this.btnAreaDwnR.Enabled = false;
				if (this.btnUpDiv == NormalForm.BTNSTYLE.btnAreaUpL || this.btnUpDiv == NormalForm.BTNSTYLE.btnAreaLowR)
				{
					this.timGlaphMax.Enabled = false;
				}
			}
			else
			{
				this.btnAreaUpL.Enabled = true;
				this.btnAreaDwnR.Enabled = true;
			}
			this.imgMain.Refresh();
			this.limGraphArea.StopChangeEvent = false;
		}
		
		private void trkAreaMax_ValueChanged(object sender, EventArgs e)
		{
			if (RuntimeHelpers.GetObjectValue(this.trkAreaMax.Tag) != null && Conversions.ToBoolean(this.trkAreaMax.Tag))
			{
				return;
			}
			try
			{
				if (this.trkAreaMax.Value <= this.trkAreaMin.Value)
				{
					this.trkAreaMax.Value = this.trkAreaMin.Value;
					this.limGraphArea.UppValue = this.limGraphArea.LowValue;
				}
				else
				{
					TrackBar trackBar = this.trkAreaMax;
					FZ_CustomControl.LimitBox limitBox = this.limGraphArea;
					double value = this.TrackBarValueGet(ref trackBar, ref limitBox);
					this.limGraphArea = limitBox;
					this.trkAreaMax = trackBar;
					this.limGraphArea.UppValue = value;
				}
				this.imgMain.Refresh();
			}
			catch (Exception ex)
			{
				ProjectData.SetProjectError(ex);
				ProjectData.ClearProjectError();
			}
		}
		
		private void trkAreaMin_ValueChanged(object sender, EventArgs e)
		{
			if (RuntimeHelpers.GetObjectValue(this.trkAreaMin.Tag) != null && Conversions.ToBoolean(this.trkAreaMin.Tag))
			{
				return;
			}
			try
			{
				if (this.trkAreaMax.Value <= this.trkAreaMin.Value)
				{
					this.trkAreaMin.Value = this.trkAreaMax.Value;
					this.limGraphArea.LowValue = this.limGraphArea.UppValue;
				}
				else
				{
					TrackBar trackBar = this.trkAreaMin;
					FZ_CustomControl.LimitBox limitBox = this.limGraphArea;
					double value = this.TrackBarValueGet(ref trackBar, ref limitBox);
					this.limGraphArea = limitBox;
					this.trkAreaMin = trackBar;
					this.limGraphArea.LowValue = value;
				}
				this.imgMain.Refresh();
			}
			catch (Exception ex)
			{
				ProjectData.SetProjectError(ex);
				ProjectData.ClearProjectError();
			}
		}
		
		private void trkWarningMax_ValueChanged(object sender, EventArgs e)
		{
			if (RuntimeHelpers.GetObjectValue(this.trkWarningMax.Tag) != null && Conversions.ToBoolean(this.trkWarningMax.Tag))
			{
				return;
			}
            try
			{
				if (this.trkWarningMax.Value <= this.trkWarningMin.Value)
				{
					this.trkWarningMax.Value = this.trkWarningMin.Value;
					this.limJudgeArea.UppValue = this.limJudgeArea.LowValue;
				}
				else
				{
					TrackBar trackBar = this.trkWarningMax;
					FZ_CustomControl.LimitBox limitBox = this.limJudgeArea;
					double value = this.TrackBarValueGet(ref trackBar, ref limitBox);
					this.limJudgeArea = limitBox;
					this.trkWarningMax = trackBar;
					this.limJudgeArea.UppValue = value;
				}
			}
			catch (Exception ex)
			{
				ProjectData.SetProjectError(ex);
				ProjectData.ClearProjectError();
			}
			this.imgMain.Refresh();
		}
		
		private void trkWarningMin_ValueChanged(object sender, EventArgs e)
		{
			if (RuntimeHelpers.GetObjectValue(this.trkWarningMin.Tag) != null && Conversions.ToBoolean(this.trkWarningMin.Tag))
			{
				return;
			}
			try
			{
				if (this.trkWarningMax.Value <= this.trkWarningMin.Value)
				{
					this.trkWarningMin.Value = this.trkWarningMax.Value;
					this.limJudgeArea.LowValue = this.limJudgeArea.UppValue;
				}
				else
				{
					TrackBar trackBar = this.trkWarningMin;
					FZ_CustomControl.LimitBox limitBox = this.limJudgeArea;
					double value = this.TrackBarValueGet(ref trackBar, ref limitBox);
					this.limJudgeArea = limitBox;
					this.trkWarningMin = trackBar;
					this.limJudgeArea.LowValue = value;
				}
				this.imgMain.Refresh();
			}
			catch (Exception ex)
			{
				ProjectData.SetProjectError(ex);
				ProjectData.ClearProjectError();
			}
		}
		
		private double TrackBarValueGet(ref TrackBar pTrkBar, ref FZ_CustomControl.LimitBox pNumBox)
		{
			double range = 0.0;
			double result = 0.0;
			range = pNumBox.MaxValue - pNumBox.MinValue;
			result = pNumBox.MinValue + range * ((double)pTrkBar.Value / 100.0);
			if (result < pNumBox.MinValue)
			{
				result = pNumBox.MinValue;
			}
			else if (result > pNumBox.MaxValue)
			{
				result = pNumBox.MaxValue;
			}
			return result;
		}
		
		private void btnAreaUpL_Click(object sender, EventArgs e)
		{
			if (this.limGraphArea.UppValue - 1.0 < this.limGraphArea.LowValue)
			{
				this.limGraphArea.UppValue = this.limGraphArea.LowValue;
			}
			else
			{
				this.limGraphArea.UppValue -= 1.0;
			}
			TrackBar trackBar = this.trkAreaMax;
			this.TrackBarValueSet(ref trackBar, this.limGraphArea.UppValue, this.limGraphArea.MinValue, this.limGraphArea.MaxValue);
			this.trkAreaMax = trackBar;
			this.imgMain.Refresh();
		}
		
		private void btnAreaUpR_Click(object sender, EventArgs e)
		{
			if (this.limGraphArea.UppValue + 1.0 > this.limGraphArea.MaxValue)
			{
				this.limGraphArea.UppValue = this.limGraphArea.MaxValue;
			}
			else
			{
				this.limGraphArea.UppValue += 1.0;
			}
			TrackBar trackBar = this.trkAreaMax;
			this.TrackBarValueSet(ref trackBar, this.limGraphArea.UppValue, this.limGraphArea.MinValue, this.limGraphArea.MaxValue);
			this.trkAreaMax = trackBar;
			this.imgMain.Refresh();
		}
		
		private void btnAreaDwnL_Click(object sender, EventArgs e)
		{
			if (this.limGraphArea.LowValue - 1.0 <= this.limGraphArea.MinValue)
			{
				this.limGraphArea.LowValue = this.limGraphArea.MinValue;
			}
			else
			{
				this.limGraphArea.LowValue -= 1.0;
			}
			TrackBar trackBar = this.trkAreaMin;
			this.TrackBarValueSet(ref trackBar, this.limGraphArea.LowValue, this.limGraphArea.MinValue, this.limGraphArea.MaxValue);
			this.trkAreaMin = trackBar;
			this.imgMain.Refresh();
		}
		
		private void btnAreaDwnR_Click(object sender, EventArgs e)
		{
			if (this.limGraphArea.LowValue + 1.0 > this.limGraphArea.UppValue)
			{
				this.limGraphArea.LowValue = this.limGraphArea.UppValue;
			}
			else
			{
				this.limGraphArea.LowValue += 1.0;
			}
			TrackBar trackBar = this.trkAreaMin;
			this.TrackBarValueSet(ref trackBar, this.limGraphArea.LowValue, this.limGraphArea.MinValue, this.limGraphArea.MaxValue);
			this.trkAreaMin = trackBar;
			this.imgMain.Refresh();
		}
		
		private void btnAreaUpL_MouseDown(object sender, MouseEventArgs e)
		{
			this.btnUpDiv = NormalForm.BTNSTYLE.btnAreaUpL;
			this.timGlaphMax.Interval = 500;
			this.timGlaphMax.Enabled = true;
		}
		
		private void btnAreaUpL_MouseUp(object sender, MouseEventArgs e)
		{
			this.timGlaphMax.Enabled = false;
			TrackBar trackBar = this.trkAreaMax;
			this.TrackBarValueSet(ref trackBar, this.limGraphArea.UppValue, this.limGraphArea.MinValue, this.limGraphArea.MaxValue);
			this.trkAreaMax = trackBar;
			this.trkAreaMax.Refresh();
			this.imgMain.Refresh();
		}
		
		private void btnAreaUpR_MouseDown(object sender, MouseEventArgs e)
		{
			this.btnUpDiv = NormalForm.BTNSTYLE.btnAreaUpR;
			this.timGlaphMax.Interval = 500;
			this.timGlaphMax.Enabled = true;
		}
		
		private void btnAreaUpR_MouseUp(object sender, MouseEventArgs e)
		{
			this.timGlaphMax.Enabled = false;
			TrackBar trackBar = this.trkAreaMax;
			this.TrackBarValueSet(ref trackBar, this.limGraphArea.UppValue, this.limGraphArea.MinValue, this.limGraphArea.MaxValue);
			this.trkAreaMax = trackBar;
			this.trkAreaMax.Refresh();
			this.imgMain.Refresh();
		}
		
		private void btnAreaDwnL_MouseDown(object sender, MouseEventArgs e)
		{
			this.btnUpDiv = NormalForm.BTNSTYLE.btnAreaLowL;
			this.timGlaphMax.Interval = 500;
			this.timGlaphMax.Enabled = true;
		}
		
		private void btnAreaDwnL_MouseUp(object sender, MouseEventArgs e)
		{
			this.timGlaphMax.Enabled = false;
			TrackBar trackBar = this.trkAreaMin;
			this.TrackBarValueSet(ref trackBar, this.limGraphArea.LowValue, this.limGraphArea.MinValue, this.limGraphArea.MaxValue);
			this.trkAreaMin = trackBar;
			this.trkAreaMin.Refresh();
			this.imgMain.Refresh();
		}
		
		private void btnAreaDwnR_MouseDown(object sender, MouseEventArgs e)
		{
			this.btnUpDiv = NormalForm.BTNSTYLE.btnAreaLowR;
			this.timGlaphMax.Interval = 500;
			this.timGlaphMax.Enabled = true;
		}
		
		private void btnAreaDwnR_MouseUp(object sender, MouseEventArgs e)
		{
			this.timGlaphMax.Enabled = false;
			TrackBar trackBar = this.trkAreaMin;
			this.TrackBarValueSet(ref trackBar, this.limGraphArea.LowValue, this.limGraphArea.MinValue, this.limGraphArea.MaxValue);
			this.trkAreaMin = trackBar;
			this.trkAreaMin.Refresh();
			this.imgMain.Refresh();
		}
		
		private void btnDataAuto_Click(object sender, EventArgs e)
		{
			int dataCount = checked((int)Math.Round(base.get_UnitDataN("dataCount")));
			if (dataCount < 2)
			{
				this.lblmsg.Visible = true;
			}
			else
			{
				this.lblmsg.Visible = false;
				base.set_UnitDataN("autoJudgeMax", 0.0);
				base.set_UnitDataN("autoJudgeMin", 0.0);
				if (this.limJudgeArea.UppValue < base.get_UnitDataN(this.limJudgeArea.DataIdentLow))
				{
					this.limJudgeArea.UppValue = base.get_UnitDataN(this.limJudgeArea.DataIdentUpp);
					this.limJudgeArea.LowValue = base.get_UnitDataN(this.limJudgeArea.DataIdentLow);
				}
				else
				{
					this.limJudgeArea.LowValue = base.get_UnitDataN(this.limJudgeArea.DataIdentLow);
					this.limJudgeArea.UppValue = base.get_UnitDataN(this.limJudgeArea.DataIdentUpp);
				}
				this.imgMain.Refresh();
			}
		}
		
		private void chkViewCmt_CheckStateChanged(object sender, EventArgs e)
		{
			if (this.isIndexChanged)
			{
				return;
			}
			if (this.chkViewCmt.Checked)
			{
				base.set_UnitDataN("commentView" + this.currentIndex.ToString(), 1.0);
			}
			else
			{
				base.set_UnitDataN("commentView" + this.currentIndex.ToString(), 0.0);
			}
		}
		
		private void IndexChanged(object sender, EventArgs e)
		{
			if (this.lstView.SelectedIndices.Count == 0)
			{
				return;
			}
			this.isIndexChanged = true;
			this.currentIndex = this.calclistSet.SelectedIndex;
			double result = base.get_UnitDataN("resultNowData" + this.currentIndex.ToString());
			this.lblCulcResult.Text = result.ToString("F4");
			if (base.get_UnitDataN("commentView" + this.currentIndex.ToString()) == 1.0)
			{
				this.chkViewCmt.Checked = true;
			}
			else
			{
				this.chkViewCmt.Checked = false;
			}
			this.isIndexChanged = false;
		}
		
		private void Copy(object sender, EventArgs e)
		{
			this.copyNo = this.calclistSet.SelectedIndex;
		}
		
		private void Paste(object sender, EventArgs e)
		{
			this.pastNo = this.calclistSet.SelectedIndex;
			if (base.get_UnitDataN("commentView" + this.copyNo.ToString()) == 1.0)
			{
				this.chkViewCmt.Checked = true;
			}
			else
			{
				this.chkViewCmt.Checked = false;
			}
		}
		
		private void Delete(object sender, EventArgs e)
		{
			int selectedIndex = this.calclistSet.SelectedIndex;
			this.chkViewCmt.Checked = false;
		}
		
		private void calclistSet_ValueChanged(object sender, EventArgs e)
		{
			double result = base.get_UnitDataN("resultNowData" + this.currentIndex.ToString());
			this.lblCulcResult.Text = result.ToString("F4");
		}
	}
}
