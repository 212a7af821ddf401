using System;
using System.Drawing;
using System.Windows.Forms;

namespace FZ_CustomControl
{
	/// <summary>
	/// 色設定 bound to a colour of the unit: R/G/B (and the ranges GR/GG/GB) show the unit's values
	/// named DataIdent_R ... DataIdent_GB; a click on the colour lets the user choose another, which
	/// is written to those names and raises ValueChanged.
	/// </summary>
	public partial class ColorSetControl
	{
		private string dataIdentR = "", dataIdentG = "", dataIdentB = "", dataIdentGR = "", dataIdentGG = "", dataIdentGB = "";

		public event EventHandler ValueChanged;

		public string DataIdent_R { get { return dataIdentR; } set { dataIdentR = value ?? ""; LoadColor(); } }
		public string DataIdent_G { get { return dataIdentG; } set { dataIdentG = value ?? ""; LoadColor(); } }
		public string DataIdent_B { get { return dataIdentB; } set { dataIdentB = value ?? ""; LoadColor(); } }
		public string DataIdent_GR { get { return dataIdentGR; } set { dataIdentGR = value ?? ""; LoadColor(); } }
		public string DataIdent_GG { get { return dataIdentGG; } set { dataIdentGG = value ?? ""; LoadColor(); } }
		public string DataIdent_GB { get { return dataIdentGB; } set { dataIdentGB = value ?? ""; LoadColor(); } }

		/// <summary>Whether the colour has a range (GR/GG/GB) besides R/G/B.</summary>
		public bool ColorRangeSupport { get; set; }

		public bool CompactMode { get; set; }

		protected override void OnChangeDataIdent()
		{
			LoadColor();
			base.OnChangeDataIdent();
		}

		protected override void OnCreateControl()
		{
			base.OnCreateControl();
			labelColor.Click -= labelColor_Click;
			labelColor.Click += labelColor_Click;
			LoadColor();
		}

		private void LoadColor()
		{
			r = ReadColor(dataIdentR, r);
			g = ReadColor(dataIdentG, g);
			b = ReadColor(dataIdentB, b);
			gr = ReadColor(dataIdentGR, gr);
			gg = ReadColor(dataIdentGG, gg);
			gb = ReadColor(dataIdentGB, gb);
			ShowColor();
		}

		private int ReadColor(string ident, int value)
		{
			double stored = 0;
			if (UnitNo < 0 || ident.Length == 0 || FZ_FormBase.FZ_FormBase.GetUnitData(UnitNo, ident, ref stored) != FZ_FormBase.FZ_FormBase.NORMAL_END)
				return value;
			return (int)stored;
		}

		private void WriteColor(string ident, int value)
		{
			if (UnitNo >= 0 && ident.Length > 0)
				FZ_FormBase.FZ_FormBase.SetUnitData(UnitNo, ident, value);
		}

		private void labelColor_Click(object sender, EventArgs e)
		{
			if (!this.Enabled)
				return;
			using (ColorDialog dialog = new ColorDialog())
			{
				dialog.Color = Color.FromArgb(Clamp(r), Clamp(g), Clamp(b));
				if (dialog.ShowDialog(this.FindForm()) != DialogResult.OK)
					return;
				SetColor(dialog.Color);
			}
		}

		/// <summary>Takes the colour the user chose: the unit keeps it, and ValueChanged tells the form.</summary>
		public void SetColor(Color color)
		{
			WriteColor(dataIdentR, color.R);
			WriteColor(dataIdentG, color.G);
			WriteColor(dataIdentB, color.B);
			LoadColor();
			if (ValueChanged != null)
				ValueChanged(this, EventArgs.Empty);
		}
	}
}
