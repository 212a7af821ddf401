using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace FZ_CustomControl
{
	/// <summary>
	/// 数値設定コントロール: a NumericBox with buttons that step the value by PushChange; held down,
	/// a button repeats every Interval ms after PushMargin ms.
	/// </summary>
	public class ValueSetControl : NumericBox
	{
		private Button btnDown;
		private Button btnUp;
		private Timer timerRepeat;
		private double pushChange = 1;
		private int interval = 100;
		private int pushMargin = 500;
		private ARRAYSTYLE adjustMode = ARRAYSTYLE.TILE;
		private int repeatStep;
		private bool mouseStepped;

		public ValueSetControl()
		{
			this.btnDown = new Button();
			this.btnUp = new Button();
			this.timerRepeat = new Timer();
			this.btnDown.Text = "-";
			this.btnDown.Name = "btnDown";
			this.btnDown.Dock = DockStyle.Right;
			this.btnDown.Width = 24;
			this.btnDown.MouseDown += delegate(object s, MouseEventArgs e) { StartRepeat(e, -1); };
			this.btnDown.MouseUp += delegate(object s, MouseEventArgs e) { timerRepeat.Stop(); };
			this.btnDown.Click += delegate(object s, EventArgs e) { Clicked(-1); };
			this.btnUp.Text = "+";
			this.btnUp.Name = "btnUp";
			this.btnUp.Dock = DockStyle.Right;
			this.btnUp.Width = 24;
			this.btnUp.MouseDown += delegate(object s, MouseEventArgs e) { StartRepeat(e, 1); };
			this.btnUp.MouseUp += delegate(object s, MouseEventArgs e) { timerRepeat.Stop(); };
			this.btnUp.Click += delegate(object s, EventArgs e) { Clicked(1); };
			this.timerRepeat.Tick += new EventHandler(this.timerRepeat_Tick);
			this.Controls.Add(this.btnDown);
			this.Controls.Add(this.btnUp);
			this.textValue.BringToFront();
			this.Size = new Size(160, 25);
		}

		public double PushChange { get { return pushChange; } set { pushChange = value; } }
		public int Interval { get { return interval; } set { interval = Math.Max(1, value); } }
		public int PushMargin { get { return pushMargin; } set { pushMargin = Math.Max(1, value); } }
		public ARRAYSTYLE AdjustMode { get { return adjustMode; } set { adjustMode = value; } }

		/// <summary>Steps the value by PushChange (direction 1 up, -1 down), kept inside the range.</summary>
		private void Step(int direction)
		{
			double next = Math.Max(MinValue, Math.Min(MaxValue, Value + direction * pushChange));
			SetValue(next);
		}

		private void StartRepeat(MouseEventArgs e, int direction)
		{
			if (e.Button != MouseButtons.Left)
				return;
			CommitText();
			Step(direction);
			mouseStepped = true;
			repeatStep = direction;
			timerRepeat.Interval = pushMargin;
			timerRepeat.Start();
		}

		/// <summary>A click by the keyboard steps; one by the mouse has stepped on its press.</summary>
		private void Clicked(int direction)
		{
			if (!mouseStepped)
				Step(direction);
			mouseStepped = false;
		}

		private void timerRepeat_Tick(object sender, EventArgs e)
		{
			// The repeat lasts while the button is held: a dialog the step opens takes the release.
			if ((Control.MouseButtons & MouseButtons.Left) == 0)
			{
				timerRepeat.Stop();
				return;
			}
			timerRepeat.Interval = interval;
			Step(repeatStep);
		}

		protected override void OnEnabledChanged(EventArgs e)
		{
			btnDown.Enabled = this.Enabled;
			btnUp.Enabled = this.Enabled;
			if (!this.Enabled)
				timerRepeat.Stop();
			base.OnEnabledChanged(e);
		}

		protected override void Dispose(bool disposing)
		{
			if (disposing)
				timerRepeat.Dispose();
			base.Dispose(disposing);
		}
	}
}
