/*
 * Builds the flow editor's controls in code. InitializeComponent creates the item tree, a hidden
 * second unit flow at the tree's place, the main unit flow, fourteen buttons that NewButton stacks
 * in a right-hand column, two check boxes and a small image window, and wires their events to the
 * form's handlers.
 */
using System;
using System.Drawing;
using System.Windows.Forms;

namespace FZ_Flow
{
	/// <summary>The enumeration of the work the polling timer does.</summary>
	public enum FUNC_TIMER
	{
		None
	}

	// The controls of the flow editor, plainly laid out: the processing items (left), the unit flow
	// (middle), the buttons (right).
	public partial class FZ_FlowForm
	{
		private FZ_CustomControl.UnitFlow UnitFlow1 { get { return _UnitFlow1; } }
		private FZ_CustomControl.UnitFlow UnitFlow2 { get { return _UnitFlow2; } }
		private FZ_CustomControl.ItemTree tvwItemList { get { return _tvwItemList; } }
		private FZ_FormBase.ImageWindowS ImageWindowS { get { return _ImageWindowS; } }
		private CheckBox chkSelCnt { get { return _chkSelCnt; } }
		private CheckBox chkSizeUnitlist { get { return _chkSizeUnitlist; } }

		private FZ_CustomControl.ImageButton NewButton(string name, string text, int row, EventHandler click)
		{
			FZ_CustomControl.ImageButton button = new FZ_CustomControl.ImageButton();
			button.Name = name;
			button.Text = text;
			// Each row sits 44 pixels below the one before, so row 13 (Close) lands at y = 582 and
			// ends at 620.
			button.Location = new Point(640, 10 + row * 44);
			button.Size = new Size(160, 38);
			button.Click += click;
			this.Controls.Add(button);
			return button;
		}

		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
			this.SuspendLayout();
			this._tvwItemList = new FZ_CustomControl.ItemTree();
			this._tvwItemList.Name = "tvwItemList";
			this._tvwItemList.Location = new Point(10, 10);
			this._tvwItemList.Size = new Size(250, 600);
			this._tvwItemList.HideSelection = false;
			this._tvwItemList.MouseDown += tvwItemList_MouseDown;
			this._UnitFlow2 = new FZ_CustomControl.UnitFlow();
			this._UnitFlow2.Name = "UnitFlow2";
			this._UnitFlow2.Location = new Point(10, 10);
			this._UnitFlow2.Size = new Size(250, 600);
			this._UnitFlow2.Visible = false;
			this._UnitFlow1 = new FZ_CustomControl.UnitFlow();
			this._UnitFlow1.Name = "UnitFlow1";
			this._UnitFlow1.Location = new Point(270, 10);
			this._UnitFlow1.Size = new Size(360, 600);
			this._UnitFlow1.MultiSelect = true;
			this._UnitFlow1.Mode = FZ_CustomControl.UnitFlowMode.ReverseDrawing;
			this._UnitFlow1.ItemButtonClick += () => UnitFlow1_ItemButtonClick(UnitFlow1.SelectItem);
			this._UnitFlow1.ItemDragDrop += UnitFlow1_ItemDragDrop;
			this._UnitFlow1.MouseDown += UnitFlow1_MouseDown;
			this._btnInsert = NewButton("btnInsert", "Insert", 0, btnInsert_Click);
			this._btnAdd = NewButton("btnAdd", "Add", 1, btnAdd_Click);
			this._btnNewFolder = NewButton("btnNewFolder", "New folder", 2, btnMakeFolder_Click);
			this._btnProperty = NewButton("btnProperty", "Property", 3, btnProperty_Click);
			this._btnRename = NewButton("btnRename", "Rename", 4, btnRename_Click);
			this._btnDelete = NewButton("btnDelete", "Delete", 5, btnDelete_Click);
			this._btnCopy = NewButton("btnCopy", "Copy", 6, btnCopy_Click);
			this._btnPaste = NewButton("btnPaste", "Paste", 7, btnPaste_Click);
			this._btnMoveUp = NewButton("btnMoveUp", "Up", 8, btnMoveUp_Click);
			this._btnMoveDown = NewButton("btnMoveDown", "Down", 9, btnMoveDown_Click);
			this._btnSaveUnit = NewButton("btnSaveUnit", "Save unit", 10, btnSaveUnit_Click);
			this._btnLoadUnit = NewButton("btnLoadUnit", "Load unit", 11, btnLoadUnit_Click);
			this._btnHelp = NewButton("btnHelp", "Help", 12, btnHelp_Click);
			this._btnClose = NewButton("btnClose", "Close", 13, btnClose_Click);
			this._chkSelCnt = new CheckBox();
			this._chkSelCnt.Name = "chkSelCnt";
			this._chkSelCnt.Text = "Select several";
			this._chkSelCnt.Location = new Point(270, 620);
			this._chkSelCnt.Size = new Size(170, 24);
			this._chkSizeUnitlist = new CheckBox();
			this._chkSizeUnitlist.Name = "chkSizeUnitlist";
			this._chkSizeUnitlist.Text = "Large unit list";
			this._chkSizeUnitlist.Location = new Point(450, 620);
			this._chkSizeUnitlist.Size = new Size(170, 24);
			this._chkSizeUnitlist.CheckStateChanged += chkSizeUnitlist_CheckStateChanged;
			this._ImageWindowS = new FZ_FormBase.ImageWindowS();
			this._ImageWindowS.Name = "ImageWindowS";
			this._ImageWindowS.Location = new Point(10, 620);
			this._ImageWindowS.Size = new Size(250, 30);
			this.Controls.Add(this._tvwItemList);
			this.Controls.Add(this._UnitFlow2);
			this.Controls.Add(this._UnitFlow1);
			this.Controls.Add(this._chkSelCnt);
			this.Controls.Add(this._chkSizeUnitlist);
			this.Controls.Add(this._ImageWindowS);
			this.ClientSize = new Size(810, 660);
			this.Name = "FZ_FlowForm";
			this.Text = "FZ-Flow";
			this.ResumeLayout(false);
		}
	}
}
