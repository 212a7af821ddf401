namespace FZ_CustomControl
{
	/// <summary>
	/// データ型: how a control keeps its unit data. 0 (None and the other names of "no data") lets the
	/// control keep its own kind; the integer and real names store a number; the string names a text.
	/// </summary>
	public enum DATATYPE
	{
		None = 0, NONE = 0, CNT_NONE = 0, DATA_NONE = 0, DATA_TYPE_NONE = 0, TYPE_NONE = 0,
		Unknown = 0, Unkown = 0, OTHER = 0, System = 0, Change = 0, LABEL = 0, MRU = 0,
		INT = 1, Integer = 1, INT16_RANGE0_T = 1, TYP_U8 = 1, BOOL = 1, BIT = 1,
		REAL_TYPE = 2, DECIMAL = 2, FZ_MONDATSUCTRL_TYPEDATA = 2,
		STRING = 3, TEXT = 3, tString = 3, STRING_ = 3, PRC_TEXT_DATA = 3,
		NOTYYPE = 0,
		PATHDATA = 0, string8 = 3, T_NONE = 0,
	}

	/// <summary>
	/// ボタンの形: every name the forms give stands for the one push button of ImageButton.
	/// </summary>
	public enum ButtonStyle
	{
		Normal = 0, NORMAL = 0, Push = 0, PUSH = 0, PushButton = 0, ButtonG = 0, Switching = 0,
		Default = 0, Text = 0, ImageButton = 0, Gradient = 0, Flat = 0, StayPush = 0, AutoSize = 0,
		niu = 0, Standard = 0, STYLE_LR_COLOR = 0, Rise = 0, Kind1 = 0, ImageButtonStyle = 0,
		CreateType = 0, Command = 0, ColorChange = 0, TwoStateButton = 0, Image = 0, HardWare = 0,
		DropDown = 0, BUTTON_TOGGLE = 0,
		BS_PUSH = 0,
		FlatStyle = 0, XP = 0,
	}

	/// <summary>
	/// 調整ボタンの並び of ValueSetControl/NumericBox: every name the forms give is the one layout.
	/// </summary>
	public enum ARRAYSTYLE
	{
		TILE = 0, MULTIPLE = 0, UP_TO_DOWN = 0, ROW = 0, NUMROL1 = 0, LRUD = 0,
		AS_UNIT = 0,
	}
}
