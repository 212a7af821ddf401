using System;
using System.ComponentModel;
using System.Drawing;
using System.Runtime.InteropServices;
using System.Windows.Forms;

namespace FZ_CustomControl
{
	/// <summary>The scroll bar state GetScrollInfo fills (the fields of the Windows SCROLLINFO).</summary>
	[StructLayout(LayoutKind.Sequential)]
	public struct SCROLLINFO
	{
		public int cbSize;
		public int fMask;
		public int nMin;
		public int nMax;
		public int nPage;
		public int nPos;
		public int nTrackPos;
	}

	/// <summary>
	/// テキストボックス: a TextBox that shows the unit's data named DataIdent (and writes the text typed
	/// back when it is left), and tells which of its lines are in view.
	/// </summary>
	public partial class TextBoxEx : TextBox
	{
		private UnitDataLink link = new UnitDataLink();
		private string textIdent = "";
		private bool loading;

		/// <summary>Kept for the designer: there is no window subclassing here.</summary>
		public bool DoSubClass;

		[DefaultValue(-1)]
		public int UnitNo { get { return link.UnitNo; } set { link.UnitNo = value; RefreshData(); } }
		[DefaultValue("")]
		public string DataIdent { get { return link.DataIdent; } set { link.DataIdent = value ?? ""; RefreshData(); } }
		public DATATYPE DataType { get { return link.DataType; } set { link.DataType = value; } }
		public Control RefreshWindow { get { return link.RefreshWindow; } set { link.RefreshWindow = value; } }

		[DefaultValue("")]
		public string TextIdent
		{
			get { return textIdent; }
			set
			{
				textIdent = value ?? "";
				string text = ControlBase.GetFormText(this, textIdent);
				if (!string.IsNullOrEmpty(text))
					this.Text = text;
			}
		}

		private void RefreshData()
		{
			if (!link.IsBound)
				return;
			loading = true;
			try
			{
				this.Text = link.Read(this.Text);
			}
			finally
			{
				loading = false;
			}
		}

		protected override void OnValidated(EventArgs e)
		{
			if (!loading && link.IsBound && link.Write(this.Text) != 0)
				RefreshData();
			base.OnValidated(e);
		}

		/// <summary>The index of the first line in view.</summary>
		public int GetFirstVisibleLine()
		{
			return this.GetLineFromCharIndex(this.GetCharIndexFromPosition(new Point(1, 1)));
		}

		/// <summary>
		/// The vertical scroll state (bar 1, SB_VERT) in lines: range 0 to the last line, page the lines
		/// in view, position the first line in view. True where the box has lines.
		/// </summary>
		public bool GetScrollInfo(IntPtr handle, int bar, ref SCROLLINFO info)
		{
			int lines = Math.Max(1, this.Lines.Length);
			int lineHeight = Math.Max(1, this.Font.Height);
			info.nMin = 0;
			info.nMax = lines - 1;
			info.nPage = Math.Max(1, this.ClientSize.Height / lineHeight);
			info.nPos = GetFirstVisibleLine();
			info.nTrackPos = info.nPos;
			return this.Lines.Length > 0;
		}
	}
}
