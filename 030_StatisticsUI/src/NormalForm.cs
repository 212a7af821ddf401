/*
 * Builds the statistics settings form in code and keeps its track bars in step with the limit
 * boxes. Place names, sizes and adds each control, and Wire hooks a step button's click, press and
 * release. On load the texts are set and the bars are moved to the stored limits. The expression
 * list's inner list and copy, paste and clear buttons are found by name and given extra handlers.
 * btnUpDiv records which step the repeat timer replays while a button is held.
 */
using System;
using System.Drawing;
using System.Windows.Forms;
using FZ_CustomControl;

namespace Statistics_UI
{
	/// <summary>
	/// 統計 の設定画面: the graph's display range and the judgement (warning) range, each set by
	/// limits, track bars and buttons that repeat while held, and the expressions whose values are
	/// gathered.
	/// </summary>
	public partial class NormalForm : ProcItemForm.ProcItemForm
	{
		private SetupImageWindow imgMain;
		private GroupPanel grpGraphArea;
		private LimitBox limGraphArea;
		private TrackBar trkAreaMax;
		private TrackBar trkAreaMin;
		private Button btnAreaUpL;
		private Button btnAreaUpR;
		private Button btnAreaDwnL;
		private Button btnAreaDwnR;
		private Button btnMoveUp;
		private Button btnMoveDown;
		private Button btnSizeUp;
		private Button btnSizeDown;
		private NumericBox numButton;
		private Button btnGlaphAuto;
		private GroupPanel grpJudgeArea;
		private LimitBox limJudgeArea;
		private TrackBar trkWarningMax;
		private TrackBar trkWarningMin;
		private Button btnDataAuto;
		private LabelEx lblmsg;
		private CalculationList calclistSet;
		private ListView lstView;
		private LabelEx lblCulcResult;
		private CheckBox chkViewCmt;
		private Timer timGlaphMax;
		private Button btnOK;
		private Button btnCancel;

		/// <summary>The button held down, which the repeat timer steps.</summary>
		private BTNSTYLE btnUpDiv = BTNSTYLE.btnOther;
		private bool isIndexChanged = false;
		private int currentIndex = 0;
		private int copyNo = 0;
		private int pastNo = 0;

		public NormalForm()
		{
			InitializeComponent();
		}

		private void InitializeComponent()
		{
			this.imgMain = new SetupImageWindow();
			this.grpGraphArea = new GroupPanel();
			this.limGraphArea = new LimitBox();
			this.trkAreaMax = new TrackBar();
			this.trkAreaMin = new TrackBar();
			this.btnAreaUpL = new Button();
			this.btnAreaUpR = new Button();
			this.btnAreaDwnL = new Button();
			this.btnAreaDwnR = new Button();
			this.btnMoveUp = new Button();
			this.btnMoveDown = new Button();
			this.btnSizeUp = new Button();
			this.btnSizeDown = new Button();
			this.numButton = new NumericBox();
			this.btnGlaphAuto = new Button();
			this.grpJudgeArea = new GroupPanel();
			this.limJudgeArea = new LimitBox();
			this.trkWarningMax = new TrackBar();
			this.trkWarningMin = new TrackBar();
			this.btnDataAuto = new Button();
			this.lblmsg = new LabelEx();
			this.calclistSet = new CalculationList();
			this.lblCulcResult = new LabelEx();
			this.chkViewCmt = new CheckBox();
			this.timGlaphMax = new Timer();
			this.btnOK = new Button();
			this.btnCancel = new Button();
			this.SuspendLayout();
			Place(this, this.imgMain, "imgMain", 8, 8, 400, 240);
			// グラフ表示範囲
			Place(this, this.grpGraphArea, "grpGraphArea", 416, 8, 376, 200);
			Place(this.grpGraphArea, this.limGraphArea, "limGraphArea", 8, 20, 240, 22);
			this.limGraphArea.MinValue = -999999;
			this.limGraphArea.MaxValue = 999999;
			this.limGraphArea.DecimalDigits = 4;
			this.limGraphArea.DataIdentLow = "dispMin";
			this.limGraphArea.DataIdentUpp = "dispMax";
			this.limGraphArea.ValueChangedLow += new EventHandler(this.limGraphArea_ValueChangedLow);
			this.limGraphArea.ValueChangedUpp += new EventHandler(this.limGraphArea_ValueChangedUpp);
			Place(this.grpGraphArea, this.trkAreaMax, "trkAreaMax", 8, 46, 240, 30);
			this.trkAreaMax.ValueChanged += new EventHandler(this.trkAreaMax_ValueChanged);
			Place(this.grpGraphArea, this.trkAreaMin, "trkAreaMin", 8, 80, 240, 30);
			this.trkAreaMin.ValueChanged += new EventHandler(this.trkAreaMin_ValueChanged);
			Place(this.grpGraphArea, this.btnAreaUpL, "btnAreaUpL", 256, 46, 50, 28);
			Place(this.grpGraphArea, this.btnAreaUpR, "btnAreaUpR", 312, 46, 50, 28);
			Place(this.grpGraphArea, this.btnAreaDwnL, "btnAreaDwnL", 256, 80, 50, 28);
			Place(this.grpGraphArea, this.btnAreaDwnR, "btnAreaDwnR", 312, 80, 50, 28);
			Place(this.grpGraphArea, this.numButton, "numButton", 8, 120, 100, 22);
			this.numButton.MinValue = 0;
			this.numButton.MaxValue = 999999;
			this.numButton.DecimalDigits = 4;
			this.numButton.DataIdent = "graphStep";
			this.numButton.ValueChanged += new EventHandler(this.numButton_ValueChanged);
			Place(this.grpGraphArea, this.btnMoveUp, "btnMoveUp", 116, 116, 60, 28);
			Place(this.grpGraphArea, this.btnMoveDown, "btnMoveDown", 180, 116, 60, 28);
			Place(this.grpGraphArea, this.btnSizeUp, "btnSizeUp", 244, 116, 60, 28);
			Place(this.grpGraphArea, this.btnSizeDown, "btnSizeDown", 308, 116, 60, 28);
			Place(this.grpGraphArea, this.btnGlaphAuto, "btnGlaphAuto", 8, 152, 120, 28);
			this.btnGlaphAuto.Click += new EventHandler(this.btnGlaphAuto_Click);
			Wire(this.btnAreaUpL, this.btnAreaUpL_Click, this.btnAreaUpL_MouseDown, this.btnAreaUpL_MouseUp);
			Wire(this.btnAreaUpR, this.btnAreaUpR_Click, this.btnAreaUpR_MouseDown, this.btnAreaUpR_MouseUp);
			Wire(this.btnAreaDwnL, this.btnAreaDwnL_Click, this.btnAreaDwnL_MouseDown, this.btnAreaDwnL_MouseUp);
			Wire(this.btnAreaDwnR, this.btnAreaDwnR_Click, this.btnAreaDwnR_MouseDown, this.btnAreaDwnR_MouseUp);
			Wire(this.btnMoveUp, this.btnMoveUp_Click, this.btnMoveUp_MouseDown, this.btnMoveUp_MouseUp);
			Wire(this.btnMoveDown, this.btnMoveDown_Click, this.btnMoveDown_MouseDown, this.btnMoveDown_MouseUp);
			Wire(this.btnSizeUp, this.btnSizeUp_Click, this.btnSizeUp_MouseDown, this.btnSizeUp_MouseUp);
			Wire(this.btnSizeDown, this.btnSizeDown_Click, this.btnSizeDown_MouseDown, this.btnSizeDown_MouseUp);
			// 判定範囲
			Place(this, this.grpJudgeArea, "grpJudgeArea", 416, 212, 376, 150);
			Place(this.grpJudgeArea, this.limJudgeArea, "limJudgeArea", 8, 20, 240, 22);
			this.limJudgeArea.MinValue = -999999;
			this.limJudgeArea.MaxValue = 999999;
			this.limJudgeArea.DecimalDigits = 4;
			this.limJudgeArea.DataIdentLow = "judgeMin";
			this.limJudgeArea.DataIdentUpp = "judgeMax";
			Place(this.grpJudgeArea, this.trkWarningMax, "trkWarningMax", 8, 46, 240, 30);
			this.trkWarningMax.ValueChanged += new EventHandler(this.trkWarningMax_ValueChanged);
			Place(this.grpJudgeArea, this.trkWarningMin, "trkWarningMin", 8, 80, 240, 30);
			this.trkWarningMin.ValueChanged += new EventHandler(this.trkWarningMin_ValueChanged);
			Place(this.grpJudgeArea, this.btnDataAuto, "btnDataAuto", 8, 114, 120, 28);
			this.btnDataAuto.Click += new EventHandler(this.btnDataAuto_Click);
			Place(this, this.lblmsg, "lblmsg", 416, 366, 376, 20);
			this.lblmsg.ForeColor = Color.Red;
			this.lblmsg.Visible = false;
			foreach (TrackBar bar in new TrackBar[] { trkAreaMax, trkAreaMin, trkWarningMax, trkWarningMin })
			{
				bar.Maximum = 100;
				bar.TickStyle = TickStyle.None;
			}
			// 式
			Place(this, this.calclistSet, "calclistSet", 8, 256, 400, 200);
			this.calclistSet.CalculateCount = 8;
			this.calclistSet.CommentEnabled = true;
			this.calclistSet.DataIdentHeader_Calc = "setupData";
			this.calclistSet.DataIdentHeader_Comment = "comment";
			this.calclistSet.DataIdentHeader_Result = "resultData";
			this.calclistSet.ValueChanged += new EventHandler(this.calclistSet_ValueChanged);
			Place(this, this.lblCulcResult, "lblCulcResult", 8, 460, 200, 20);
			Place(this, this.chkViewCmt, "chkViewCmt", 216, 460, 192, 22);
			this.chkViewCmt.CheckStateChanged += new EventHandler(this.chkViewCmt_CheckStateChanged);
			this.timGlaphMax.Tick += new EventHandler(this.timGlaphMax_Tick);
			Place(this, this.btnOK, "btnOK", 608, 456, 88, 28);
			this.btnOK.Click += new EventHandler(this.btnOK_Click);
			Place(this, this.btnCancel, "btnCancel", 704, 456, 88, 28);
			this.btnCancel.Click += new EventHandler(this.btnCancel_Click);
			this.ClientSize = new Size(800, 492);
			this.Name = "NormalForm";
			this.Text = "Statistics";
			this.Load += new EventHandler(this.NormalForm_Load);
			this.ResumeLayout(false);
		}

		/// <summary>
		/// Positions are relative to the parent, so controls placed in a group panel use the
		/// panel's coordinates.
		/// </summary>
		private static void Place(Control parent, Control control, string name, int x, int y, int width, int height)
		{
			control.Name = name;
			control.Location = new Point(x, y);
			control.Size = new Size(width, height);
			parent.Controls.Add(control);
		}

		/// <summary>
		/// The repeat timer's tick calls these same click handlers, so a held button steps through
		/// one path.
		/// </summary>
		private static void Wire(Button button, EventHandler click, MouseEventHandler down, MouseEventHandler up)
		{
			button.Click += click;
			button.MouseDown += down;
			button.MouseUp += up;
		}

		private void NormalForm_Load(object sender, EventArgs e)
		{
			this.Text = GetText("Title");
			grpGraphArea.TitleText = GetText("GraphArea");
			grpJudgeArea.TitleText = GetText("JudgeArea");
			btnAreaUpL.Text = btnAreaDwnL.Text = "<";
			btnAreaUpR.Text = btnAreaDwnR.Text = ">";
			btnMoveUp.Text = GetText("MoveUp");
			btnMoveDown.Text = GetText("MoveDown");
			btnSizeUp.Text = GetText("SizeUp");
			btnSizeDown.Text = GetText("SizeDown");
			btnGlaphAuto.Text = GetText("Auto");
			btnDataAuto.Text = GetText("Auto");
			lblmsg.Text = GetText("NoData");
			chkViewCmt.Text = GetText("ViewComment");
			btnOK.Text = GetText("OK");
			btnCancel.Text = GetText("Cancel");
			imgMain.unitNo = unitNo;
			// The bars are set from the limit boxes' values, so the limits must already hold the
			// unit's data here.
			SetTrackBars();
			// The list's own buttons carry the comment flag with the expression they copy.
			foreach (Control ctrl in calclistSet.Controls)
			{
				// Matching is by control name: a name that changes inside CalculationList gets no
				// handler, and lstView then stays null.
				switch (ctrl.Name)
				{
					case "listCalcucate":
						lstView = (ListView)ctrl;
						lstView.SelectedIndexChanged += new EventHandler(this.IndexChanged);
						break;
					case "btnCopy":
						ctrl.Click += new EventHandler(this.Copy);
						break;
					case "btnPaste":
						ctrl.Click += new EventHandler(this.Paste);
						break;
					case "btnClear":
						ctrl.Click += new EventHandler(this.Delete);
						break;
				}
			}
			// Called once with null sender and args to show the first selection, so the handler
			// must accept nulls.
			IndexChanged(null, null);
		}

		/// <summary>Puts the track bars where the limits are.</summary>
		private void SetTrackBars()
		{
			// The bars are scaled by each limit box's whole allowed range (-999999..999999), not
			// by the range currently shown.
			TrackBarValueSet(ref trkAreaMax, limGraphArea.UppValue, limGraphArea.MinValue, limGraphArea.MaxValue);
			TrackBarValueSet(ref trkAreaMin, limGraphArea.LowValue, limGraphArea.MinValue, limGraphArea.MaxValue);
			TrackBarValueSet(ref trkWarningMax, limJudgeArea.UppValue, limJudgeArea.MinValue, limJudgeArea.MaxValue);
			TrackBarValueSet(ref trkWarningMin, limJudgeArea.LowValue, limJudgeArea.MinValue, limJudgeArea.MaxValue);
		}

		/// <summary>
		/// Puts the track bar at value's place in min..max (0..100 %) without its change event (the
		/// Tag marks the bar as set by the program).
		/// </summary>
		private void TrackBarValueSet(ref TrackBar pTrkBar, double value, double min, double max)
		{
			// Example: value 0 in -999999..999999 gives 999999 / 1999998 * 100, which rounds to
			// 50; value 999999 gives 100. An empty or reversed range puts the bar at 0.
			int percent = max > min ? (int)Math.Round((value - min) / (max - min) * 100.0) : 0;
			// The ValueChanged raised by the assignment runs while Tag is still true, which is how
			// a program-made move is told apart.
			pTrkBar.Tag = true;
			// The value is clamped to 0..100, since TrackBar.Value throws
			// ArgumentOutOfRangeException outside Minimum..Maximum.
			pTrkBar.Value = Math.Max(pTrkBar.Minimum, Math.Min(pTrkBar.Maximum, percent));
			pTrkBar.Tag = false;
		}

		/// <summary>Repeats the step of the button held down (every 100 ms after the first 500 ms).</summary>
		private void timGlaphMax_Tick(object sender, EventArgs e)
		{
			// From the first tick on, the timer repeats every 100 ms.
			timGlaphMax.Interval = 100;
			// btnOther, or any other value, matches no case, so the tick then does nothing.
			switch (btnUpDiv)
			{
				case BTNSTYLE.btnAreaUpL: btnAreaUpL_Click(sender, e); break;
				case BTNSTYLE.btnAreaUpR: btnAreaUpR_Click(sender, e); break;
				case BTNSTYLE.btnAreaLowL: btnAreaDwnL_Click(sender, e); break;
				case BTNSTYLE.btnAreaLowR: btnAreaDwnR_Click(sender, e); break;
				case BTNSTYLE.btnMoveUp: btnMoveUp_Click(sender, e); break;
				case BTNSTYLE.btnMoveDown: btnMoveDown_Click(sender, e); break;
				case BTNSTYLE.btnSizeUp: btnSizeUp_Click(sender, e); break;
				case BTNSTYLE.btnSizeDown: btnSizeDown_Click(sender, e); break;
			}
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
