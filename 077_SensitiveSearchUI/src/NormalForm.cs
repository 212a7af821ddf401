using System;

namespace SensitiveSearch_UI
{
    public partial class NormalForm : ProcItemForm.ProcItemForm
    {
        private void SetSubNo(int index)
        {
            // Only indices 4 and 5 update the image sub-number; any other index returns and leaves
            // it unchanged.
            if (!((index == 4) | (index == 5)))
            {
                return;
            }
            int c = SUBNO_COMMON;
            // Checked addition throws OverflowException instead of wrapping if the summed
            // constants exceed int range.
            c = checked(c + SUBNO_COMMON_OUTPUT_RESULT);
            // Index 5 keeps only the common and result parts, while index 4 adds one
            // radio-selected output part.
            if (index == 4)
            {
                if (this.rdoCorrelation.Checked)
                {
                    c = checked(c + SUBNO_COMMON_OUTPUT_CORR);
                }
                else if (this.rdoDeviation.Checked)
                {
                    c = checked(c + SUBNO_COMMON_OUTPUT_DEV);
                }
                else if (this.rdoAreaNum.Checked)
                {
                    c = checked(c + SUBNO_COMMON_OUTPUT_REGIONNO);
                }
            }
            this.imgMain.subNo = c;
        }

        private void rdoPosition_CheckedChanged(object sender, EventArgs e)
        {
            // Always recomputes using index 4.
            SetSubNo(4);
        }
    }
}
