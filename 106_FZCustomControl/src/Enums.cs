/*
 * Any of these names may appear in designer code, and each compiles to its number; DATATYPE has
 * four distinct values (0 to 3), while ButtonStyle and ARRAYSTYLE have one value each (0), so code
 * that compares or switches on them sees only the number, never the name.
 */
namespace FZ_CustomControl
{
	/// <summary>
	/// データ型: how a control keeps its unit data. 0 (None and the other names of "no data") lets the
	/// control keep its own kind; the integer and real names store a number; the string names a text.
	/// </summary>
	public enum DATATYPE
	{
		/// <summary>
		/// UnitDataLink reads only the number: IsNumber holds for 1 and 2 (as INT and REAL_TYPE)
		/// unless TextOnly is set, and IsString holds for 3 (as STRING). So BOOL (1) or SETTING (2)
		/// reads and writes a number, CHAR (3) a text, and DATA_BOOL (0) is neither, so
		/// Read(string) and Write(string) take the text path while Write(double) writes a number.
		/// </summary>
		tInteger = 1, INT32 = 1,
		/// <summary>
		/// Because names share values, a switch may hold only one case label per value, and
		/// ToString or Enum.GetName may give any one of a value's names rather than the one
		/// written; Enum.Parse accepts every name.
		/// </summary>
		NODATA = 0, UNITMEMORY = 0, Output = 0, PointF = 0, FIGType = 0, T_UINT32 = 1, N_DATA = 2, DATATYPE_DOUBLE = 2, T_STRING = 3, DATATYPE_STRING = 3,
		NONE_TYPE = 0, INT_TYPE = 1, FLOAT = 2, GenericDataType = 2, LineDataType = 2,
		None = 0, NONE = 0, CNT_NONE = 0, DATA_NONE = 0, DATA_TYPE_NONE = 0, TYPE_NONE = 0,
		Unknown = 0, Unkown = 0, OTHER = 0, System = 0, Change = 0, LABEL = 0, MRU = 0,
		DT0 = 0, NUM = 0, NUMERIC = 0, Single = 0, Standard = 0, INVALID = 0, NON = 0,
		INT = 1, Integer = 1, INT16_RANGE0_T = 1, TYP_U8 = 1, BOOL = 1, BIT = 1,
		DT1 = 1, TYPE_LONG = 1, TYPE_BOOL = 1, S_Bool = 1, DATATYPE_WORD = 1,
		REAL_TYPE = 2, DECIMAL = 2, FZ_MONDATSUCTRL_TYPEDATA = 2,
		N = 2, NUMBER = 2, TYPE_REAL = 2, LREAL = 2, VALUE = 2, MM = 2, ActualNumber = 2, REAL = 2, DOUBLE = 2,
		STRING = 3, TEXT = 3, tString = 3, STRING_ = 3, PRC_TEXT_DATA = 3,
		STR = 3, TYPE_STRING = 3, STRING_DT = 3,
		NULL = 0, SYSTEM = 0,
		Cls = 0, EXTERNAL = 0, TypeBYTE = 0, DATA_BOOL = 0, SETTING = 2, TypeBYTE_ARRAY = 2, DATA_REAL = 2, TYPE_DOUBLE = 2, string_type = 3,
		Undefined = 0, UNDEFINED = 0, NONE_DATATYPE = 0, DT_NONE = 0, NOTYPE = 0, DATANONE = 0, DATATYPE_NONE = 0, NOCHECK = 0, X = 0, NOMAL = 0, LOCALREG = 0, IO_DATA_LOCAL = 0, LOCAL_DATA = 0, DATA_WORD_D = 1, t_Byte = 1, INTEGER_TYPE = 1, SHORT = 1, INT1 = 1, SIGN = 1, NUMERICVALUE = 2, DATA_TYPE_STRING = 3, StringType = 3, Str = 3, CHAR = 3,
		NOTYYPE = 0,
		DtNone = 0, EVENT = 0, LIST = 0, Static = 0, nothing = 0, Doubleword = 1, SINT8 = 1, DT_DIGITAL = 1,
		ANALOG = 2, DT_STRING = 3, DT_INSTRUCTION = 0, DateTime = 0,
		NUL = 0, COMMON = 0, DATAMEMORY = 0, Data = 0, IB_NONE = 0, TYPE_DEF = 0, CTRL_NO_TYPE = 0, DATA_TYPE_INTEGER = 1, IB_DOUBLE = 2, DT_REAL = 2, CTRL_REAL_TYPE = 2,
		AsString = 3, Ascii = 3, DisplayOnlyString = 3,
		System_String = 3, IMAGE = 0, Figure = 0,
		PATHDATA = 0, string8 = 3, T_NONE = 0,
	}

	/// <summary>
	/// ボタンの形: every name the forms give stands for the one push button of ImageButton.
	/// </summary>
	public enum ButtonStyle
	{
		/// <summary>
		/// Every ButtonStyle name is 0, so ButtonStyle.Radio == ButtonStyle.Push is true and no
		/// code can tell two styles apart by this value.
		/// </summary>
		toggle = 0, TYPE1 = 0,
		Button = 0, NoColor = 0, StandardButton = 0, Both = 0, Califia = 0, NomalButton = 0,
		Normal = 0, NORMAL = 0, Push = 0, PUSH = 0, PushButton = 0, ButtonG = 0, Switching = 0,
		Default = 0, Text = 0, ImageButton = 0, Gradient = 0, Flat = 0, StayPush = 0, AutoSize = 0,
		niu = 0, Standard = 0, STYLE_LR_COLOR = 0, Rise = 0, Kind1 = 0, ImageButtonStyle = 0,
		CreateType = 0, Command = 0, ColorChange = 0, TwoStateButton = 0, Image = 0, HardWare = 0,
		DropDown = 0, BUTTON_TOGGLE = 0,
		NormalImage = 0, ImageMode = 0, RECTANGLE = 0,
		TRANSFER = 0, RoundedBorder = 0, ft_CP = 0,
		BS_PUSH = 0,
		Brush = 0, CommandButton4 = 0, Radio = 0, ToolBarButton = 0, none = 0,
		Icon = 0, Dialog = 0, BS_NOMAL = 0, GTBUTTON = 0, TextButton = 0,
		DETAIL = 0, buttonNormal = 0, quickoff = 0, Simple = 0, Indeterminacy = 0, TriState = 0, Standard1 = 0, CHANGE_BUTTON = 0,
		FlatStyle = 0, XP = 0,
	}

	/// <summary>
	/// 調整ボタンの並び of ValueSetControl/NumericBox: every name the forms give is the one layout.
	/// </summary>
	public enum ARRAYSTYLE
	{
		/// <summary>
		/// Every name is 0 here too, so ARRAYSTYLE.VERTICAL and ARRAYSTYLE.HORIZONTAL compare
		/// equal.
		/// </summary>
		AUTO_ADJUST = 0,
		NORMAL = 0, Single = 0, UpLine = 0, UnderLine = 0, LEFT = 0, DEFAULT = 0, NUM = 0, AREA = 0,
		MAXMIN_TYPE = 0, MINMAX_TYPE = 0, Process = 0, VERTICAL = 0, TBArray = 0, Setting = 0,
		TILE = 0, MULTIPLE = 0, UP_TO_DOWN = 0, ROW = 0, NUMROL1 = 0, LRUD = 0,
		STYLE_1D = 0, ThisUnit = 0, CLASSIC = 0, NowArray = 0, VALUE = 0,
		NULL = 0,
		Scene = 0, Each = 0, NONE = 0,
		ASCENDSTYLE = 0, Calculate = 0, HORIZONTAL = 0, SELECTSTYLE = 0, SLIDER_MODE_NORDER = 0, SLIDER_MODE_NORMAL = 0, STYLE_1BYTE = 0,
		DSUB_HORIZONTAL = 0, ByReal = 0, ByInteger = 0, AS_ScalarMode = 0, CtrlScalarMode = 0, ARRAYSTYLE_NONE = 0,
		t_FixedDecimal = 0, ASC = 0, Nomal = 0, LEFTHORIZONTAL = 0, DEC = 0, BINARY = 0, AllLeft = 0,
		AS_UNIT = 0,
	}
}
