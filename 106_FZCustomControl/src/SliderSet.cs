/*
 * Keeps a track bar in step with the number that NumericBox holds. The track works in whole steps
 * of the last decimal, so values are scaled by 10 to the power DecimalDigits on the way in and
 * divided by it on the way out. ShowTrack pushes the limits, value and step onto the track when
 * the value changes, the control is created or data is read. A moved track goes back through
 * SetValue, and the moving flag keeps ShowTrack's own writes from coming back as a new value.
 */
using System;
using System.Drawing;
using System.Windows.Forms;

namespace FZ_CustomControl
{
	/// <summary>
	/// スライダー設定: a number between MinValue and MaxValue set by a track bar or typed in a box,
	/// bound to the unit's value like NumericBox; Title is the caption above it.
	/// </summary>
	public partial class SliderSet : NumericBox
	{
		private TrackBar trackBar;
		private Label labelTitle;
		private bool trackBarOnly = false;
		/// <summary>
		/// True only while ShowTrack writes to the track, so trackBar_ValueChanged ignores those
		/// changes.
		/// </summary>
		private bool moving;
		private double smallChange = 1;

		public SliderSet()
		{
			this.trackBar = new TrackBar();
			this.labelTitle = new Label();
			this.labelTitle.Dock = DockStyle.Top;
			this.labelTitle.Height = 16;
			this.trackBar.Dock = DockStyle.Fill;
			this.trackBar.TickStyle = TickStyle.None;
			this.trackBar.Name = "trackBar";
			this.trackBar.ValueChanged += new EventHandler(this.trackBar_ValueChanged);
			this.textValue.Dock = DockStyle.Right;
			this.textValue.Width = 60;
			this.Controls.Add(this.trackBar);
			this.Controls.Add(this.labelTitle);
			// The Fill-docked track is brought to the front so it docks last and takes the space
			// the title and the text box leave.
			this.trackBar.BringToFront();
			this.Size = new Size(240, 48);
			// Any value change, typed or from the track, redraws the track.
			this.ValueChanged += delegate(object s, EventArgs e) { ShowTrack(); };
		}

		public string Title { get { return labelTitle.Text; } set { labelTitle.Text = value ?? ""; } }
		public bool TrackBarOnly { get { return trackBarOnly; } set { trackBarOnly = value; textValue.Visible = !value; } }
		public int SliderStyle { get; set; }
		public int Interval { get; set; }
		public int PushMargin { get; set; }
		public bool ZeroPaddingIgnored { get; set; }
		/// <summary>The step of the track's arrow keys, in the unit of the value.</summary>
		public double SmallChange { get { return smallChange; } set { smallChange = value; ShowTrack(); } }
		public int LargeChange { get { return trackBar.LargeChange; } set { trackBar.LargeChange = value; } }
		public double TickFrequency { get { return trackBar.TickFrequency; } set { trackBar.TickFrequency = (int)Math.Round(value); } }
		public TickStyle TickStyle { get { return trackBar.TickStyle; } set { trackBar.TickStyle = value; } }

		/// <summary>The track covers MinValue..MaxValue in steps of the last decimal.</summary>
		private double Scale { get { return Math.Pow(10, DecimalDigits); } }

		/// <summary>
		/// With DecimalDigits 1, MinValue 0, MaxValue 10 and Value 2.5, the track gets Minimum 0,
		/// Maximum 100 and Value 25.
		/// </summary>
		private void ShowTrack()
		{
			moving = true;
			try
			{
				trackBar.Minimum = (int)Math.Round(MinValue * Scale);
				// Maximum is held at least at Minimum so the track's range never inverts.
				trackBar.Maximum = Math.Max(trackBar.Minimum, (int)Math.Round(MaxValue * Scale));
				// The value is clamped into Minimum..Maximum, since TrackBar throws for a value
				// outside its range.
				trackBar.Value = Math.Max(trackBar.Minimum, Math.Min(trackBar.Maximum, (int)Math.Round(Value * Scale)));
				// The track's step is at least 1; SmallChange 0.5 with one decimal gives 5.
				trackBar.SmallChange = Math.Max(1, (int)Math.Round(smallChange * Scale));
			}
			finally
			{
				moving = false;
			}
		}

		private void trackBar_ValueChanged(object sender, EventArgs e)
		{
			// Dividing back: track value 25 with one decimal becomes 2.5.
			if (!moving)
				SetValue(trackBar.Value / Scale);
		}

		protected override void OnCreateControl()
		{
			base.OnCreateControl();
			ShowTrack();
		}

		protected override void GetDataProc()
		{
			base.GetDataProc();
			ShowTrack();
		}

		protected override void OnEnabledChanged(EventArgs e)
		{
			trackBar.Enabled = this.Enabled;
			base.OnEnabledChanged(e);
		}
	}
}
