using System;
using System.ComponentModel;
using System.Drawing;
using System.Globalization;
using System.Windows.Forms;

namespace FZ_CustomControl
{
	/// <summary>
	/// データ連携コントロールの基本クラス
	/// A control with UnitNo and DataIdent shows that unit's value of that name (GetDataProc) and
	/// writes a change back through the platform (TrySetData); TextIdent names its caption in the
	/// text table of the form that opens it.
	/// </summary>
	public partial class ControlBase : UserControl
	{
		private UnitDataLink link = new UnitDataLink();
		private string textIdent = "";
		private bool transparentBackground = false;

		/// <summary>
		/// Set while the control writes its value itself (data load), so no change event is
		/// raised; the designer sets it during InitializeComponent and the control clears it
		/// once it is created. It is set from the start, since the designer gives values before it.
		/// </summary>
		private bool stopChangeEvent = true;

		protected ContextMenu menu;
		protected DataIdentMenuItem menuDataIdent;

		public ControlBase()
		{
			menuDataIdent = new DataIdentMenuItem();
			menu = new ContextMenu(new MenuItem[] { menuDataIdent });
		}

		/******************/
		/*  プロパティ    */
		/******************/
		[DefaultValue(-1)]
		public int UnitNo
		{
			get { return link.UnitNo; }
			set
			{
				link.UnitNo = value;
				OnChangeDataIdent();
				RefreshData();
			}
		}

		[DefaultValue("")]
		public string DataIdent
		{
			get { return link.DataIdent; }
			set
			{
				link.DataIdent = value ?? "";
				OnChangeDataIdent();
				RefreshData();
			}
		}

		public DATATYPE DataType
		{
			get { return link.DataType; }
			set
			{
				link.DataType = value;
				OnChangeDataType();
			}
		}

		[DefaultValue("")]
		public string TextIdent
		{
			get { return textIdent; }
			set
			{
				textIdent = value ?? "";
				RefreshText();
			}
		}

		public bool StopChangeEvent
		{
			get { return stopChangeEvent; }
			set { stopChangeEvent = value; }
		}

		public bool TransparentBackground
		{
			get { return transparentBackground; }
			set
			{
				transparentBackground = value;
				if (value)
				{
					this.SetStyle(ControlStyles.SupportsTransparentBackColor, true);
					this.BackColor = Color.Transparent;
				}
			}
		}

		/// <summary>The image window that is redrawn after the control wrote its data.</summary>
		public Control RefreshWindow
		{
			get { return link.RefreshWindow; }
			set { link.RefreshWindow = value; }
		}

		/******************/
		/*  データ連携    */
		/******************/

		/// <summary>True: the control keeps its data as a text whatever DataType says (an expression).</summary>
		protected bool TextData
		{
			get { return link.TextOnly; }
			set { link.TextOnly = value; }
		}

		/// <summary>Shows the unit's value: override to put GetData(...) into the control.</summary>
		protected virtual void GetDataProc()
		{
		}

		protected virtual void OnChangeDataIdent()
		{
		}

		protected virtual void OnChangeDataType()
		{
		}

		/// <summary>Reloads the unit's value into the control without raising its change events.</summary>
		protected void RefreshData()
		{
			if (!link.IsBound)
				return;
			bool stop = stopChangeEvent;
			stopChangeEvent = true;
			try
			{
				GetDataProc();
			}
			finally
			{
				stopChangeEvent = stop;
			}
		}

		/// <summary>The unit's value as text; defaultValue where the control is not bound or the unit lacks it.</summary>
		protected string GetData(string defaultValue)
		{
			return link.Read(defaultValue);
		}

		/// <summary>The unit's value as a number; defaultValue where the control is not bound or the unit lacks it.</summary>
		protected double GetData(double defaultValue)
		{
			return link.Read(defaultValue);
		}

		/// <summary>Writes the value to the unit: 0 when written (or not bound), nonzero when refused.</summary>
		protected int TrySetData(string value)
		{
			return link.Write(value);
		}

		protected int TrySetData(double value)
		{
			return link.Write(value);
		}

		/// <summary>False where the control is bound to a unit that the scene does not hold (monitor only).</summary>
		protected bool IsEditableParameter()
		{
			return link.IsEditable();
		}

		/// <summary>True where a variable is assigned to the bound parameter.</summary>
		protected bool IsVariableAssigned()
		{
			return link.IsVariableAssigned();
		}

		/// <summary>Puts the text of TextIdent (from the opening form's table) into Text.</summary>
		protected void RefreshText()
		{
			string text = GetFormText(this, textIdent);
			if (!string.IsNullOrEmpty(text))
				this.Text = text;
		}

		protected override void OnCreateControl()
		{
			base.OnCreateControl();
			// The designer's setting of StopChangeEvent ends with its initialization.
			stopChangeEvent = false;
			RefreshText();
			RefreshTextAfterLoad(this, textIdent, RefreshText);
			RefreshData();
		}

		/**********************/
		/*  共通処理 (static)  */
		/**********************/

		/// <summary>
		/// The text of key in the table of the form that holds ctl: a processing item's form reads its
		/// item's table, a window of FZ_PanDAForm the table it opened, any other the table opened last.
		/// </summary>
		public static string GetFormText(Control ctl, string key)
		{
			if (string.IsNullOrEmpty(key))
				return "";
			Form form = ctl == null ? null : ctl.FindForm();
			ProcItemForm.ProcItemForm itemForm = form as ProcItemForm.ProcItemForm;
			if (itemForm != null)
				return itemForm.GetText(key);
			FZ_PanDAForm.FZ_PanDAForm panDAForm = form as FZ_PanDAForm.FZ_PanDAForm;
			if (panDAForm != null)
				return panDAForm.GetText(key);
			return FZ_FormBase.FZ_FormBase.GetText(key);
		}

		/// <summary>
		/// Calls refresh again after the Load of ctl's window of FZ_PanDAForm where that window has no table
		/// open yet: it opens its own in its Load, which runs after its controls are created.
		/// </summary>
		internal static void RefreshTextAfterLoad(Control ctl, string key, Action refresh)
		{
			Form form = ctl.FindForm();
			if (form is FZ_PanDAForm.FZ_PanDAForm && !string.IsNullOrEmpty(key) && GetFormText(ctl, key) == "")
				form.Load += delegate { refresh(); };
		}

		/// <summary>The text of key in this library's own table (FZ_CustomControl.txt).</summary>
		public static string GetControlText(string key)
		{
			return FZPlatform.TextTable.GetText(FZPlatform.TextTable.Open("FZ_CustomControl"), key);
		}

		/// <summary>The library's text of key, or defaultText where the table lacks it.</summary>
		internal static string GetControlText(string key, string defaultText)
		{
			string text = GetControlText(key);
			return string.IsNullOrEmpty(text) ? defaultText : text;
		}

		/// <summary>Shows dlg modally over parent and gives parent back its TopMost.</summary>
		public static DialogResult _ShowDialog(Form dlg, Form parent, bool topMost)
		{
			if (topMost)
				dlg.TopMost = true;
			DialogResult result;
			if (parent != null && dlg.Owner == null)
				result = dlg.ShowDialog(parent);
			else
				result = dlg.ShowDialog();
			if (parent != null)
				parent.TopMost = topMost;
			return result;
		}

		/// <summary>The location that centres frm on the primary screen.</summary>
		public static Point SetCenterScreen(Form frm)
		{
			Rectangle area = Screen.PrimaryScreen.WorkingArea;
			return new Point(area.Left + (area.Width - frm.Width) / 2, area.Top + (area.Height - frm.Height) / 2);
		}
	}

	/// <summary>
	/// The item of a control's context menu that shows the name of the data it is bound to.
	/// </summary>
	public class DataIdentMenuItem : MenuItem
	{
		private string dataIdent = "";

		public DataIdentMenuItem()
		{
			this.Enabled = false;
			this.Visible = false;
		}

		public string DataIdent
		{
			get { return dataIdent; }
			set
			{
				dataIdent = value ?? "";
				this.Text = dataIdent;
				this.Visible = dataIdent.Length > 0;
			}
		}
	}

	/// <summary>
	/// The link of a control to the unit data named DataIdent of unit UnitNo, through the platform's
	/// GetUnitData/SetUnitData. DataType chooses a number or a text; 0 keeps what the control hands.
	/// </summary>
	internal sealed class UnitDataLink
	{
		internal int UnitNo = -1;
		internal string DataIdent = "";
		internal DATATYPE DataType = DATATYPE.None;
		internal Control RefreshWindow;
		/// <summary>Set by a control whose data is always a text (an expression), whatever DataType says.</summary>
		internal bool TextOnly;

		/// <summary>Bound where the unit UnitNo holds the data named DataIdent.</summary>
		internal bool IsBound
		{
			get { return UnitNo >= 0 && !string.IsNullOrEmpty(DataIdent) && FZPlatform.DataStore.UnitHasValue(UnitNo, DataIdent, -1); }
		}

		internal bool IsNumber
		{
			get { return !TextOnly && (DataType == DATATYPE.INT || DataType == DATATYPE.REAL_TYPE); }
		}

		internal bool IsString
		{
			get { return DataType == DATATYPE.STRING; }
		}

		internal string Read(string defaultValue)
		{
			if (!IsBound)
				return defaultValue;
			if (IsNumber)
			{
				double number = 0;
				if (FZ_FormBase.FZ_FormBase.GetUnitData(UnitNo, DataIdent, ref number) != FZ_FormBase.FZ_FormBase.NORMAL_END)
					return defaultValue;
				return number.ToString(CultureInfo.InvariantCulture);
			}
			string text = "";
			if (FZ_FormBase.FZ_FormBase.GetUnitData(UnitNo, DataIdent, ref text) != FZ_FormBase.FZ_FormBase.NORMAL_END)
				return defaultValue;
			return text;
		}

		internal double Read(double defaultValue)
		{
			if (!IsBound)
				return defaultValue;
			double number = 0;
			if (FZ_FormBase.FZ_FormBase.GetUnitData(UnitNo, DataIdent, ref number) != FZ_FormBase.FZ_FormBase.NORMAL_END)
				return defaultValue;
			return number;
		}

		/// <summary>Writes value to the unit; nothing while the window's data controls are held (what the window then sets is no user's change).</summary>
		internal int Write(string value)
		{
			if (!IsBound || ProcItemForm.ProcItemForm.DataControlsHeld)
				return FZ_FormBase.FZ_FormBase.NORMAL_END;
			int result;
			if (IsNumber)
			{
				double number;
				// A number-typed data item refuses a text that is no number.
				if (!double.TryParse(value, NumberStyles.Float, CultureInfo.InvariantCulture, out number))
					return FZ_FormBase.FZ_FormBase.ERROR_END;
				result = FZ_FormBase.FZ_FormBase.SetUnitData(UnitNo, DataIdent, number);
			}
			else
				result = FZ_FormBase.FZ_FormBase.SetUnitData(UnitNo, DataIdent, value ?? "");
			return Written(result);
		}

		internal int Write(double value)
		{
			if (!IsBound || ProcItemForm.ProcItemForm.DataControlsHeld)
				return FZ_FormBase.FZ_FormBase.NORMAL_END;
			int result;
			if (IsString)
				result = FZ_FormBase.FZ_FormBase.SetUnitData(UnitNo, DataIdent, value.ToString(CultureInfo.InvariantCulture));
			else
				result = FZ_FormBase.FZ_FormBase.SetUnitData(UnitNo, DataIdent, value);
			return Written(result);
		}

		private int Written(int result)
		{
			if (result == FZ_FormBase.FZ_FormBase.NORMAL_END && RefreshWindow != null)
				RefreshWindow.Invalidate();
			return result;
		}

		internal bool IsEditable()
		{
			return !IsBound || FZPlatform.DataStore.UnitExists(UnitNo, -1);
		}

		/// <summary>True where the platform holds a variable assigned to the bound parameter.</summary>
		internal bool IsVariableAssigned()
		{
			string variable = "";
			return UnitNo >= 0 && !string.IsNullOrEmpty(DataIdent) && FZPlatform.DataStore.TryGetUnitValue(UnitNo, VariableManager.Unit.KEY_ASSIGNED_VARIABLE + DataIdent, ref variable, -1) && variable.Length > 0;
		}
	}
}
