using System;
using System.Collections.Generic;
using System.Globalization;
using System.Windows.Forms;
using FZ_CustomControl;

namespace CircularScanEdgeWidth_UI
{
	public partial class NormalForm : ProcItemForm.ProcItemForm
	{
		/// <summary>The image display number of each tab (8: the transformed image of tab 0).</summary>
		private int[] SubNo = new int[9];
		/// <summary>The half-pitch of n diameter lines (dAngle[n]) and the step between n-1 and n lines (dAnglePush[n-1]).</summary>
		private double[] dAngle = new double[181];
		private double[] dAnglePush = new double[181];
		/// <summary>Cleared while the line list is rebuilt, so its check events are not taken as the user's.</summary>
		private bool IsLoadFlag = false;
		/// <summary>Set while the region is shown for measuring (a click on the image picks a line).</summary>
		private bool IsFigFlag = false;
		/// <summary>Cleared while several lines are switched at once: the image is redrawn once after.</summary>
		private bool IsImgUpdataFlag = true;
		/// <summary>The order of the next column sort: true ascending.</summary>
		private bool IsSortFlag = true;
		/// <summary>The fixed-width setting when the region edit began.</summary>
		private bool isFixScanLine = false;
		private double dPreCount = 0;
		private double dPreAngle = 0;

		public NormalForm()
		{
			InitializeComponent();
			this.Load += new EventHandler(this.NormalForm_Load);
			// The kinds are listed by the load: the combo shows the unit's kind after it.
			this.Load += delegate(object sender, EventArgs e) { cmbKind.DataIdent = "kind"; };
		}

		/// <summary>Enables the search-range setting (only with a measurement region).</summary>
		private void MeasureAreaSetEnable(bool enable)
		{
			grpMeasureAreaSet.Enabled = enable;
		}

		/// <summary>
		/// Lists the scan lines (number, on/off, angle) from the unit's line count and pitch; the
		/// list shows from line start on. The reverse range covers the lines.
		/// </summary>
		private void DisplayLstEdgeInfo(int start)
		{
			int count = (int)Math.Round(get_UnitDataN("scan_num"));
			double pitch = get_UnitDataN("notch_angle");
			double startAngle = get_UnitDataN("startAngle");
			listIndex.BeginUpdate();
			listIndex.Items.Clear();
			for (int i = 0; i < count; i++)
			{
				SetUnitData("tmpAreaNo", i);
				bool on = get_UnitDataN("GetAreaEnabled") != 0;
				ListViewItem item = new ListViewItem(i.ToString());
				item.SubItems.Add(on ? "ON" : "OFF");
				item.SubItems.Add((startAngle + i * pitch).ToString("0.000", CultureInfo.InvariantCulture));
				item.SubItems.Add("");
				item.Checked = on;
				listIndex.Items.Add(item);
			}
			listIndex.EndUpdate();
			limReverse.MaxValue = Math.Max(0, count - 1);
			if (start >= 0 && start < listIndex.Items.Count)
				listIndex.EnsureVisible(start);
		}

		/// <summary>Sorts the list by the column, as numbers where both texts are numbers.</summary>
		private void InsertSort(ListView list, int column, bool ascending)
		{
			List<ListViewItem> items = new List<ListViewItem>();
			foreach (ListViewItem item in list.Items)
				items.Add(item);
			items.Sort(delegate(ListViewItem a, ListViewItem b)
			{
				string ta = a.SubItems[column].Text;
				string tb = b.SubItems[column].Text;
				double na, nb;
				int order = double.TryParse(ta, NumberStyles.Float, CultureInfo.InvariantCulture, out na) && double.TryParse(tb, NumberStyles.Float, CultureInfo.InvariantCulture, out nb)
					? na.CompareTo(nb) : string.CompareOrdinal(ta, tb);
				return ascending ? order : -order;
			});
			list.Items.Clear();
			list.Items.AddRange(items.ToArray());
		}
	}
}
