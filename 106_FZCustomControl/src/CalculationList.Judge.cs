using System;
using System.Windows.Forms;

namespace FZ_CustomControl
{
	/// <summary>
	/// 判定付き計算式リスト: with JudgeEnabled, the row picked also shows its judge limits, the unit data
	/// DataIdentHeader_JdgLow + row and DataIdentHeader_JdgUpp + row, in a LimitBox ("limitJudge")
	/// beside its comment; a change of a limit is a change of the row (ValueChanged).
	/// </summary>
	public partial class CalculationList
	{
		private Label lblJudge = new Label();
		private LimitBox limitJudge = new LimitBox();

		protected override void OnLoad(EventArgs e)
		{
			lblJudge.Text = GetControlText("CalcListJudge", "Judge");
			lblJudge.SetBounds(410, 36, 60, 20);
			limitJudge.Name = "limitJudge";
			limitJudge.SetBounds(470, 32, 226, 24);
			foreach (Control box in limitJudge.Controls)
				box.Width = 110;
			limitJudge.MinValue = -999999999.9999;
			limitJudge.MaxValue = 999999999.9999;
			limitJudge.ValueChangedLow += delegate(object s, EventArgs ev) { RowChanged(); };
			limitJudge.ValueChangedUpp += delegate(object s, EventArgs ev) { RowChanged(); };
			calcBox.Parent.Controls.Add(lblJudge);
			calcBox.Parent.Controls.Add(limitJudge);
			listCalcucate.SelectedIndexChanged += delegate(object s, EventArgs ev) { ShowJudge(); };
			ShowJudge();
			base.OnLoad(e);
		}

		/// <summary>Binds the limit box to the row picked.</summary>
		private void ShowJudge()
		{
			int row = SelectedIndex;
			lblJudge.Visible = JudgeEnabled;
			limitJudge.Visible = JudgeEnabled;
			limitJudge.Enabled = row >= 0;
			limitJudge.DecimalDigits = DecimalDigits;
			limitJudge.UnitNo = UnitNo;
			limitJudge.DataIdentLow = row < 0 || !JudgeEnabled ? "" : DataIdentHeader_JdgLow + row.ToString();
			limitJudge.DataIdentUpp = row < 0 || !JudgeEnabled ? "" : DataIdentHeader_JdgUpp + row.ToString();
		}
	}
}
