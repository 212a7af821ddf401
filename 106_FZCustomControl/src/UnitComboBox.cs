/*
 * Lists the scene's units in a drop-down list, with unitNos holding the unit number of each item
 * at the same index, so SelectedIndex maps to ItemNo. RefreshList rebuilds both lists from the
 * platform's store. RefreshData reads the bound value and selects the matching item. A selection
 * the user makes is written back through the link, and a failed write reads the value again. The
 * loading flag keeps selections made by code from being written back or raised. OnCreateControl
 * fills the list and reads the value.
 */
using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace FZ_CustomControl
{
	/// <summary>
	/// ユニット選択コンボ: the units of the scene ("n.title", from MinUnitNo to MaxUnitNo, -1: no
	/// limit; only items named FilterItemName where it is set), with NothingString first where
	/// SupportNothing is set. ItemNo is the unit chosen (-1: nothing); bound, it is the unit's value.
	/// </summary>
	public class UnitComboBox : ComboBox
	{
		private UnitDataLink link = new UnitDataLink();
		private string textIdent = "";
		private bool transparentBackground;
		private string nothingString = "";
		private bool loading;
		/// <summary>
		/// Runs parallel to Items; -1 marks the NothingString entry.
		/// </summary>
		private System.Collections.Generic.List<int> unitNos = new System.Collections.Generic.List<int>();

		public int MinUnitNo = -1;
		public int MaxUnitNo = -1;
		public int SceneNo = -1;
		public bool SupportNothing = true;
		public bool RefreshEnabled = true;
		public bool StopChangeEvent;
		public string FilterItemName = "";
		// Category filters of the controller's item catalogue, which this platform does not hold.
		public int FilterCategory;
		public int[] FilterCategories;

		public UnitComboBox()
		{
			this.DropDownStyle = ComboBoxStyle.DropDownList;
		}

		[DefaultValue(-1)]
		public int UnitNo { get { return link.UnitNo; } set { link.UnitNo = value; RefreshData(); } }
		[DefaultValue("")]
		public string DataIdent { get { return link.DataIdent; } set { link.DataIdent = value ?? ""; RefreshData(); } }
		public DATATYPE DataType { get { return link.DataType; } set { link.DataType = value; } }
		public Control RefreshWindow { get { return link.RefreshWindow; } set { link.RefreshWindow = value; } }
		public string TextIdent { get { return textIdent; } set { textIdent = value ?? ""; } }

		public bool TransparentBackground
		{
			get { return transparentBackground; }
			set { transparentBackground = value; }
		}

		public string NothingString
		{
			get { return nothingString; }
			set { nothingString = value ?? ""; }
		}

		/// <summary>The unit chosen; -1 for nothing.</summary>
		public int ItemNo
		{
			// No selection and the nothing entry both give -1.
			get { return this.SelectedIndex < 0 ? -1 : unitNos[this.SelectedIndex]; }
			set
			{
				if (unitNos.Count == 0)
					RefreshList();
				// A unit number not in the list gives IndexOf -1, which clears the selection.
				this.SelectedIndex = unitNos.IndexOf(value);
			}
		}

		/// <summary>Lists the units again and keeps the one chosen.</summary>
		public void RefreshList()
		{
			// The choice is remembered by unit number rather than index, so it is kept when the
			// filter or limits change the items.
			int current = this.SelectedIndex < 0 || this.SelectedIndex >= unitNos.Count ? -1 : unitNos[this.SelectedIndex];
			loading = true;
			try
			{
				this.BeginUpdate();
				this.Items.Clear();
				unitNos.Clear();
				if (SupportNothing)
				{
					this.Items.Add(nothingString);
					unitNos.Add(-1);
				}
				int count = FZPlatform.DataStore.UnitCount(SceneNo);
				// With 10 units, MinUnitNo 2 and MaxUnitNo 4 list units 2, 3 and 4; a -1 limit
				// means from 0 or up to the last unit.
				for (int no = Math.Max(0, MinUnitNo); no < count && (MaxUnitNo < 0 || no <= MaxUnitNo); no++)
				{
					// The item ident is compared without regard to case.
					if (!string.IsNullOrEmpty(FilterItemName) && !string.Equals(FZ_FormBase.FZ_FormBase.GetUnitItemIdent(SceneNo, no), FilterItemName, StringComparison.OrdinalIgnoreCase))
						continue;
					this.Items.Add(no.ToString() + "." + FZ_FormBase.FZ_FormBase.GetUnitTitle(SceneNo, no));
					unitNos.Add(no);
				}
				this.EndUpdate();
				// If the remembered unit is no longer listed, IndexOf gives -1 and nothing is
				// selected.
				this.SelectedIndex = unitNos.IndexOf(current);
			}
			finally
			{
				loading = false;
			}
		}

		private void RefreshData()
		{
			if (!link.IsBound)
				return;
			loading = true;
			try
			{
				if (unitNos.Count == 0)
					RefreshList();
				// The current ItemNo is passed to Read, and the value read is rounded to a unit
				// number before the matching item is looked up.
				this.SelectedIndex = unitNos.IndexOf((int)Math.Round(link.Read((double)ItemNo)));
			}
			finally
			{
				loading = false;
			}
		}

		protected override void OnSelectedIndexChanged(EventArgs e)
		{
			if (loading)
				return;
			// A nonzero result from Write reads the bound value back and the event is not raised;
			// with StopChangeEvent set nothing is written, but the event still is.
			if (!StopChangeEvent && link.Write((double)ItemNo) != 0)
			{
				RefreshData();
				return;
			}
			base.OnSelectedIndexChanged(e);
		}

		protected override void OnCreateControl()
		{
			base.OnCreateControl();
			StopChangeEvent = false;
			if (RefreshEnabled && unitNos.Count == 0)
				RefreshList();
			// RefreshData does nothing unless the list is bound to a data ident.
			RefreshData();
		}
	}
}
