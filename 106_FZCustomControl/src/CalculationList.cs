/*
 * Shows CalculateCount expression rows in a list view, reading each cell from the unit data item
 * named by a header plus the row number. The single expression box and comment box below the list
 * are rebound to whichever row is picked. Edits in those boxes, Clear and Paste all lead to
 * RowChanged, which re-reads that row's cells and raises ValueChanged. Copy keeps a row's stored
 * text in fields so that Paste can write it into another row.
 */
using System;
using System.Globalization;
using System.Windows.Forms;

namespace FZ_CustomControl
{
	/// <summary>
	/// 計算式リスト: CalculateCount rows of expressions, each kept in the unit data
	/// DataIdentHeader_Calc + row (and its comment in DataIdentHeader_Comment + row, its result read
	/// from DataIdentHeader_Result + row). The row picked in the list ("listCalcucate") is edited
	/// below it; Copy, Paste and Clear act on that row. A change of a row raises ValueChanged.
	/// </summary>
	public partial class CalculationList : ControlBase
	{
		private ListView listCalcucate = new ListView();
		private CalculationBox calcBox = new CalculationBox();
		private SoftKeyboard2 txtComment = new SoftKeyboard2();
		private ImageButton btnCopy = new ImageButton();
		private ImageButton btnPaste = new ImageButton();
		private ImageButton btnClear = new ImageButton();
		/// <summary>
		/// Never negative, because CalculateCount clamps it; FillList rebuilds the rows from it.
		/// </summary>
		private int calculateCount = 8;
		private bool commentEnabled = true;
		/// <summary>
		/// Null until the first Copy; Paste does nothing while it is null, which is also why
		/// btnPaste starts disabled.
		/// </summary>
		private string copiedCalc;
		private string copiedComment;

		/// <summary>
		/// Each header plus a row number names one unit data item; an empty header reads back as an
		/// empty cell.
		/// </summary>
		public string DataIdentHeader_Calc = "";
		public string DataIdentHeader_Comment = "";
		public string DataIdentHeader_JdgLow = "";
		public string DataIdentHeader_JdgUpp = "";
		public string DataIdentHeader_Result = "";
		public int DecimalDigits = 4;
		public bool JudgeEnabled;

		public event EventHandler ValueChanged;

		public CalculationList()
		{
			listCalcucate.Name = "listCalcucate";
			listCalcucate.View = View.Details;
			listCalcucate.FullRowSelect = true;
			listCalcucate.HideSelection = false;
			listCalcucate.MultiSelect = false;
			listCalcucate.Dock = DockStyle.Fill;
			listCalcucate.Columns.Add(GetControlText("CalcListNo", "No."), 50);
			listCalcucate.Columns.Add(GetControlText("CalcListExpression", "Expression"), 300);
			listCalcucate.Columns.Add(GetControlText("CalcListComment", "Comment"), 200);
			listCalcucate.Columns.Add(GetControlText("CalcListResult", "Result"), 120);
			listCalcucate.SelectedIndexChanged += delegate(object s, EventArgs e) { ShowRow(); };
			Panel edit = new Panel();
			edit.Dock = DockStyle.Bottom;
			edit.Height = 60;
			calcBox.Name = "calcBox";
			txtComment.Name = "txtComment";
			calcBox.SetBounds(0, 2, 400, 26);
			txtComment.SetBounds(0, 32, 400, 24);
			// An edit in either box refreshes the picked row's cells and raises ValueChanged
			// through RowChanged.
			calcBox.CalculateChanged += delegate(object s, EventArgs e) { RowChanged(); };
			txtComment.ValueChanged += delegate(object s, EventArgs e) { RowChanged(); };
			AddButton(btnCopy, "btnCopy", GetControlText("Copy", "Copy"), 410, delegate { Copy(); });
			AddButton(btnPaste, "btnPaste", GetControlText("Paste", "Paste"), 490, delegate { Paste(); });
			// Clear writes empty text to both the expression and the comment of the picked row.
			AddButton(btnClear, "btnClear", GetControlText("Clear", "Clear"), 570, delegate { Write("", ""); });
			edit.Controls.Add(calcBox);
			edit.Controls.Add(txtComment);
			this.Controls.Add(listCalcucate);
			this.Controls.Add(edit);
			btnPaste.Enabled = false;
			FillList();
		}

		/// <summary>The buttons are children of the list itself, where its forms look for them by name.</summary>
		private void AddButton(ImageButton button, string name, string text, int left, EventHandler click)
		{
			button.Name = name;
			button.Text = text;
			button.SetBounds(left, this.Height - 58, 76, 26);
			button.Anchor = AnchorStyles.Bottom | AnchorStyles.Left;
			button.Click += click;
			this.Controls.Add(button);
			button.BringToFront();
		}

		public int CalculateCount
		{
			get { return calculateCount; }
			// A negative count is taken as 0, and the list is rebuilt at once.
			set { calculateCount = Math.Max(0, value); FillList(); }
		}

		public bool CommentEnabled
		{
			get { return commentEnabled; }
			// Hiding comments narrows the comment column to zero width and, through ShowRow,
			// unbinds the comment box.
			set { commentEnabled = value; txtComment.Visible = value; listCalcucate.Columns[2].Width = value ? 200 : 0; ShowRow(); }
		}

		public int MaxLengthCalculate
		{
			get { return calcBox.MaxLength; }
			// Zero or negative lengths are ignored and the previous limit stays.
			set { if (value > 0) calcBox.MaxLength = value; }
		}

		public int MaxLengthComment
		{
			get { return txtComment.MaxLength; }
			set { txtComment.MaxLength = value; }
		}

		/// <summary>The row picked (-1: none).</summary>
		public int SelectedIndex
		{
			get { return listCalcucate.SelectedIndices.Count == 0 ? -1 : listCalcucate.SelectedIndices[0]; }
			set
			{
				listCalcucate.SelectedIndices.Clear();
				if (value >= 0 && value < listCalcucate.Items.Count)
					listCalcucate.Items[value].Selected = true;
			}
		}

		private int DataUnit
		{
			// A negative UnitNo falls back to the unit of the setup in progress.
			get { return UnitNo >= 0 ? UnitNo : ProcItemForm.Initialize.UnitNo; }
		}

		private string Read(string header, int row)
		{
			string text = "";
			if (DataUnit < 0 || string.IsNullOrEmpty(header))
				return "";
			// The item name is the header followed by the row, e.g. header "H" and row 2 read item
			// "H2".
			FZ_FormBase.FZ_FormBase.GetUnitData(DataUnit, header + row.ToString(), ref text);
			return text;
		}

		protected override void OnCreateControl()
		{
			base.OnCreateControl();
			// The rows are filled again here because the constructor filled them while every
			// header was still empty.
			FillList();
		}

		private void FillList()
		{
			// The picked row survives the rebuild, clamped into the new count: with row 6 picked
			// and the count changed to 4, row 3 is picked. With no row picked, row 0 is picked
			// afterwards, and with a count of 0 no row is picked.
			int selected = Math.Max(0, SelectedIndex);
			listCalcucate.BeginUpdate();
			listCalcucate.Items.Clear();
			for (int row = 0; row < calculateCount; row++)
				listCalcucate.Items.Add(new ListViewItem(new string[] { row.ToString(), "", "", "" }));
			for (int row = 0; row < calculateCount; row++)
				RefreshRow(row);
			listCalcucate.EndUpdate();
			SelectedIndex = Math.Min(selected, calculateCount - 1);
		}

		private void RefreshRow(int row)
		{
			ListViewItem item = listCalcucate.Items[row];
			item.SubItems[1].Text = Read(DataIdentHeader_Calc, row);
			item.SubItems[2].Text = Read(DataIdentHeader_Comment, row);
			double result;
			string text = Read(DataIdentHeader_Result, row);
			// A numeric result is shown with DecimalDigits decimals in the current culture, e.g.
			// "2.5" with 4 digits shows as 2.5000; any other text is shown as read.
			item.SubItems[3].Text = double.TryParse(text, NumberStyles.Float, CultureInfo.InvariantCulture, out result) ? result.ToString("F" + DecimalDigits.ToString()) : text;
		}

		/// <summary>Binds the edit boxes to the row picked.</summary>
		private void ShowRow()
		{
			int row = SelectedIndex;
			// Change events stay off while the boxes are rebound and loaded, so showing a row does
			// not count as an edit of it.
			calcBox.StopChangeEvent = true;
			txtComment.StopChangeEvent = true;
			calcBox.UnitNo = UnitNo;
			txtComment.UnitNo = UnitNo;
			txtComment.DataType = DATATYPE.STRING;
			calcBox.DataType = DATATYPE.STRING;
			calcBox.DataIdent = row < 0 ? "" : DataIdentHeader_Calc + row.ToString();
			txtComment.DataIdent = row < 0 || !commentEnabled ? "" : DataIdentHeader_Comment + row.ToString();
			calcBox.CalculateStr = row < 0 ? "" : Read(DataIdentHeader_Calc, row);
			txtComment.TextString = row < 0 ? "" : Read(DataIdentHeader_Comment, row);
			calcBox.StopChangeEvent = false;
			txtComment.StopChangeEvent = false;
			calcBox.Enabled = row >= 0;
			txtComment.Enabled = row >= 0;
		}

		private void RowChanged()
		{
			if (SelectedIndex < 0)
				return;
			RefreshRow(SelectedIndex);
			if (ValueChanged != null)
				ValueChanged(this, EventArgs.Empty);
		}

		private void Copy()
		{
			if (SelectedIndex < 0)
				return;
			// Copy takes the stored values of the row, not the text currently in the boxes.
			copiedCalc = Read(DataIdentHeader_Calc, SelectedIndex);
			copiedComment = Read(DataIdentHeader_Comment, SelectedIndex);
			btnPaste.Enabled = true;
		}

		private void Paste()
		{
			if (copiedCalc != null)
				Write(copiedCalc, copiedComment);
		}

		/// <summary>Writes the expression and the comment of the row picked.</summary>
		private void Write(string calc, string comment)
		{
			int row = SelectedIndex;
			// With no row picked or no unit, nothing is written and no event is raised.
			if (row < 0 || DataUnit < 0)
				return;
			FZ_FormBase.FZ_FormBase.SetUnitData(DataUnit, DataIdentHeader_Calc + row.ToString(), calc);
			if (commentEnabled && !string.IsNullOrEmpty(DataIdentHeader_Comment))
				FZ_FormBase.FZ_FormBase.SetUnitData(DataUnit, DataIdentHeader_Comment + row.ToString(), comment);
			// ShowRow reloads the boxes with the new text before RowChanged refreshes the cells
			// and raises ValueChanged.
			ShowRow();
			RowChanged();
		}
	}
}
