using System.Collections.Generic;
using System.Windows.Forms;

namespace FZ_CustomControl
{
	public delegate void ItemDragDropEventHandler(UnitFlowItem FromNode, UnitFlowItem ToNode);

	/// <summary>
	/// The folders of a unit flow: a unit "FolderStart" opens a folder, the "FolderEnd" after it closes
	/// it; the units between are in the folder. The list always shows every unit.
	/// </summary>
	public partial class UnitFlowItem
	{
		private const string FOLDER_ST = "FolderStart";
		private const string FOLDER_ED = "FolderEnd";

		public bool isFolder { get { return ItemIdent == FOLDER_ST; } }

		/// <summary>1 for a folder, 0 for a unit.</summary>
		public int UnitType { get { return isFolder ? 1 : 0; } }

		/// <summary>The last unit of a folder (its FolderEnd); a unit's own number.</summary>
		public int last_unitno
		{
			get
			{
				if (!isFolder)
					return UnitNo;
				int level = 0;
				for (int no = UnitNo; no < owner.UnitCount; no++)
				{
					string ident = owner.GetUnitFlowItem(no).ItemIdent;
					level += ident == FOLDER_ST ? 1 : ident == FOLDER_ED ? -1 : 0;
					if (level == 0)
						return no;
				}
				return owner.UnitCount - 1;
			}
		}

		/// <summary>How many folders hold the item.</summary>
		public int Level
		{
			get
			{
				int level = ItemIdent == FOLDER_ED ? -1 : 0;
				for (int no = 0; no < UnitNo; no++)
				{
					string ident = owner.GetUnitFlowItem(no).ItemIdent;
					level += ident == FOLDER_ST ? 1 : ident == FOLDER_ED ? -1 : 0;
				}
				return level;
			}
		}

		/// <summary>How deep the folders of a folder go, itself included; 0 for a unit.</summary>
		public int Level_Under
		{
			get
			{
				int level = 0, deepest = 0;
				for (int no = UnitNo; isFolder && no <= last_unitno; no++)
				{
					string ident = owner.GetUnitFlowItem(no).ItemIdent;
					level += ident == FOLDER_ST ? 1 : ident == FOLDER_ED ? -1 : 0;
					deepest = System.Math.Max(deepest, level);
				}
				return deepest;
			}
		}

		/// <summary>The folder that holds the item, or null.</summary>
		public UnitFlowItem Parent
		{
			get
			{
				int depth = ItemIdent == FOLDER_ED ? 1 : 0;
				for (int no = UnitNo - 1; no >= 0; no--)
				{
					string ident = owner.GetUnitFlowItem(no).ItemIdent;
					if (ident == FOLDER_ED)
						depth++;
					else if (ident == FOLDER_ST && depth-- == 0)
						return owner.GetUnitFlowItem(no);
				}
				return null;
			}
		}

		/// <summary>Shows the folder's units (the list shows them all already).</summary>
		public void Expand()
		{
		}

		/// <summary>The title a new unit of the item gets: its item ident.</summary>
		public string GetDefaultTitle()
		{
			return ItemIdent;
		}
	}

	public partial class UnitFlow
	{
		private ItemDragDropEventHandler itemDragDrop;
		private int dragIndex = -1;

		/// <summary>The unit selected, or null.</summary>
		public UnitFlowItem SelectItem
		{
			get { return GetUnitFlowItem(SelectUnitNo); }
		}

		/// <summary>The units selected, in order.</summary>
		public List<UnitFlowItem> SelectedItemArray
		{
			get
			{
				List<UnitFlowItem> list = new List<UnitFlowItem>();
				foreach (int index in lstFlow.SelectedIndices)
					list.Add(items[index]);
				list.Sort((a, b) => a.UnitNo.CompareTo(b.UnitNo));
				return list;
			}
		}

		/// <summary>A unit dragged onto another: FromNode is to stand before ToNode.</summary>
		public event ItemDragDropEventHandler ItemDragDrop
		{
			add
			{
				if (itemDragDrop == null)
				{
					lstFlow.AllowDrop = true;
					lstFlow.MouseMove += lstFlow_MouseMove;
					lstFlow.DragOver += (sender, e) => e.Effect = DragDropEffects.Move;
					lstFlow.DragDrop += lstFlow_DragDrop;
				}
				itemDragDrop += value;
			}
			remove { itemDragDrop -= value; }
		}

		private void lstFlow_MouseMove(object sender, MouseEventArgs e)
		{
			if (e.Button != MouseButtons.Left || lstFlow.SelectedIndex < 0)
				return;
			dragIndex = lstFlow.SelectedIndex;
			lstFlow.DoDragDrop(items[dragIndex], DragDropEffects.Move);
		}

		private void lstFlow_DragDrop(object sender, DragEventArgs e)
		{
			int index = lstFlow.IndexFromPoint(lstFlow.PointToClient(new System.Drawing.Point(e.X, e.Y)));
			if (dragIndex < 0 || index < 0 || index == dragIndex || itemDragDrop == null)
				return;
			itemDragDrop(items[dragIndex], items[index]);
			dragIndex = -1;
		}
	}
}
