namespace FZ_Flow {
    using Microsoft.VisualBasic;
    using System;
    /// <summary>
    /// Form to assemble program.
    /// </summary>
    [global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
    public partial class FZ_FlowForm : FZ_PanDAForm.FZ_PanDAForm {
        private System.ComponentModel.IContainer components;

        private FZ_CustomControl.ImageButton _btnInsert;

        private FZ_CustomControl.ImageButton _btnProperty;

        private FZ_CustomControl.ImageButton _btnDelete;

        private FZ_CustomControl.ImageButton _btnCopy;

        private FZ_CustomControl.ImageButton _btnPaste;

        private FZ_CustomControl.ImageButton _btnMoveUp;

        private FZ_CustomControl.ImageButton _btnMoveDown;

        private FZ_CustomControl.LabelEx _lblUnitName;

        private FZ_CustomControl.ImageButton _btnHelp;

        private FZ_CustomControl.ImageButton _btnClose;

        private FZ_FormBase.ImageWindowS _ImageWindowS;

        private FZ_CustomControl.ImageButton _btnRename;

        private FZ_CustomControl.ImagePanel _ImagePanel1;

        private FZ_CustomControl.ImageButton _btnAdd;

        private FZ_CustomControl.ImageButton _btnSearchDown;

        private FZ_CustomControl.ImageButton _btnSearchUp;

        private FZ_CustomControl.ImageButton _btnTop;

        private FZ_CustomControl.ImageButton _btnBottom;

        private FZ_CustomControl.ImageButton _btnUp;

        private FZ_CustomControl.ImageButton _btnDown;

        private FZ_CustomControl.GroupPanel _GroupPanel1;

        private System.Windows.Forms.CheckBox _chkSizeUnitlist;

        private System.Windows.Forms.CheckBox _chkSizeImgProc;

        private System.Windows.Forms.Timer _timPolling;

        private System.Windows.Forms.ImageList _ImageList24;

        private System.Windows.Forms.ImageList _ImageList40;

        private FZ_CustomControl.ImageButton _btnNewFolder;

        private FZ_CustomControl.UnitFlow _UnitFlow1;

        private System.Windows.Forms.CheckBox _chkShowGuide;

        private System.Windows.Forms.CheckBox _chkSelCnt;

        private FZ_CustomControl.ItemTree _tvwItemList;

        private FZ_CustomControl.ImageButton _btnChangeAllFigureLocate;

        private FZ_CustomControl.UnitFlow _UnitFlow2;

        private System.Windows.Forms.ComboBox _cmbScene;

        private System.Windows.Forms.CheckBox _chkUseOtherScene;

        private FZ_CustomControl.LabelEx _lblRefScene;

        private FZ_CustomControl.ImageButton _btnSaveUnit;

        private FZ_CustomControl.ImageButton _btnLoadUnit;

        private FZ_CustomControl.ImageButton _btnUnitDisable;

        public int CopyItemNo;

        public bool PasteFlg;

        private FZ_PanDASupport.ProcItemIdentManager manager;

        private System.DateTime m_StartTime;

        private FUNC_TIMER m_FlagFunc;

        private int m_ImageMax;

        private bool m_FlagEndLoad;

        private bool m_FlagTimerEnable;

        private System.Windows.Forms.TreeNode SelectedNode;

        private const int MAX_FOLDER_LEVEL = 10;

        private System.Windows.Forms.ImageList IconList24;

        private System.Windows.Forms.ImageList IconList40;

        string SaveFileName;

        string LoadFileName;

        FZ_PanDASupport.FileSaveForm.CONFIRM_RETURN checkRet;

        int sceneNo;

        int unitNo;

        int unitCount;

        int loadRet;

        int NodeIndex;

        int[] m_CopyItemArray;

        int m_CopyItemCount;

        int[] m_DragItemArray;

        int m_DragItemCount;

        const string FOLDER_ST = "FolderStart";

        const string FOLDER_ED = "FolderEnd";

        const int UNITFLOWSIZE_NORMAL = 30;

        const int UNITFLOWSIZE_LARGE = 47;

        private FZ_PanDASupport.ProcItemIdent SelItem;

        private int SelectSceneNo;

        private const int MaxUnitCount = 10000;

        private const int MaxMoveUnit = 150;

        private int a;

        public FZ_FlowForm() {
            LostFocus += FZ_FlowForm_LostFocus;
            Load += Form1_Load;     // コンストラクタ、初期化処理

            CopyItemNo = -1;                     // コピー項目No.
            PasteFlg = false;                    // ペースト可能フラグ

            m_FlagFunc = FUNC_TIMER.None;

            m_ImageMax = -1;

            m_FlagEndLoad = false;

            m_FlagTimerEnable = false;
            SelectedNode = null;
            NodeIndex = -1;
            m_CopyItemArray = null;
            m_CopyItemCount = 0;
            m_DragItemArray = null;
            m_DragItemCount = 0;
            SelectSceneNo = -1;
            a = 1;

            InitializeComponent();
        }

        // メイン
        public static void Main() {
            System.Windows.Forms.Application.Run(FZ_Flow.My.MyProject.Forms.FZ_FlowForm);
        }

        // Form overrides dispose to clean up the component list.
        [System.Diagnostics.DebuggerNonUserCode()]
        protected override void Dispose(bool disposing) {
            if (disposing && components != null) {
                components.Dispose();
            }
            base.Dispose(disposing);
        }
    }
}
