/*
 * A composite input control pairs a label that holds an expression text with a "..." button that
 * opens a CalcDialog to edit it. Once the box is created, each text change goes to TrySetData. If
 * it is rejected, the stored value is restored and the label turns red. If it is accepted,
 * GetDataProc reloads the value. CalculateChanged subscribers are called after either outcome.
 * RefreshStateBackColor keeps a state colour in defaultColor, RefreshDefaultBackColor applies it
 * to the label, and Gold keeps the box disabled.
 */
using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
namespace FZ_CustomControl
{
	/// <summary>
	/// 計算式入力ボックス
	/// </summary>
	/// 

	public class CalculationBox : FZ_CustomControl.ControlBase
	{

		/// <summary>
		/// Per instance, so setting MaxLength on one box changes the limit for that CalculationBox
		/// only.
		/// </summary>
		private int max_length = 256;
		/// <summary>
		/// Backing delegate for CalculateChanged, built by the event accessors; null while nobody
		/// subscribes.
		/// </summary>
		private System.EventHandler ae;
		/// <summary>
		/// Cyan when a variable is assigned, White when editable or without data access, Gold when
		/// monitor-only; Empty until RefreshStateBackColor first runs.
		/// </summary>
		private System.Drawing.Color defaultColor;

		public event System.EventHandler CalculateChanged {   add { ae = (System.EventHandler) System.Delegate.Combine(ae, value); }
			remove { ae = (System.EventHandler) System.Delegate.Remove(ae, value); } }

		/// <summary>
		/// Window title for the dialog; null or empty gives "CalcDialog".
		/// </summary>
		public string Caption;
		private System.ComponentModel.IContainer components;

		/// <summary>
		/// Used here only to set the dialog's limit when the button opens it.
		/// </summary>
		public int MaxLength
		{
			get
			{
				return max_length;
			}
			set
			{
				max_length = value;
			}
		}

		private FZ_CustomControl.LabelEx textCalculate;
		private FZ_CustomControl.ImageButton btnCalculate;

		public string CalculateStr
		{
			get
			{
				return textCalculate.Text;
			}
			set
			{
				textCalculate.Text = value;
			}
		}

		/// <summary>
		/// コンストラクタ
		/// </summary>
		public CalculationBox ()
		{
			InitializeComponent();
			// An expression is a text, whatever type its result has.
			TextData = true;
			textCalculate.BackColor = System.Drawing.Color.White;
			textCalculate.ContextMenu = null;
			btnCalculate.ContextMenu = null;
			this.ContextMenu = menu;
		}


		/******************************/
		/*  テキストボックス文字変化  */
		/******************************/
		private void textCalculate_TextChanged(object sender, System.EventArgs e)
		{
			// Skips validation while StopChangeEvent is set, so text written by GetDataProc or
			// RestoreDataProc does not reach TrySetData and raise CalculateChanged; so does the
			// designer's text, set before the box is created.
			if ( StopChangeEvent == true || !Created )
				return;
			int ret;
			// A nonzero result means the text was rejected.
			ret = TrySetData(CalculateStr);
			if ( ret != 0 )
			{
				// Red is set after RestoreDataProc because RestoreDataProc itself calls
				// RefreshDefaultBackColor(false), which would overwrite it.
				RestoreDataProc();
				RefreshDefaultBackColor(true);
			}
			else
			{
				GetDataProc();
				RefreshDefaultBackColor(false);
			}
			this.Invalidate();
			// Subscribers receive the label as sender, not this box.
			if (ae != null)
			{
				ae(sender, e);
			}
		}

		/**************************/
		/*  カリキュレータボタン  */
		/**************************/
		private void btnCalculate_Click(object sender, EventArgs e)
		{
			// 右ボタンは無効
			if (SharedClass.verifyMouseButtons(e, MouseButtons.Left) == false)
				return;

			// The dialog gets the caption, the limit and the current text, and is disposed once
			// the modal call returns.
			CalcDialog calc = new CalcDialog();
			if (string.IsNullOrEmpty(Caption))
				calc.Text = "CalcDialog";
			else
				calc.Text = Caption;
			calc.MaxLength = this.MaxLength;
			calc.CalculateStr = this.textCalculate.Text;

			// The parent's TopMost is read before Owner is assigned, written back afterwards, and
			// passed on to _ShowDialog.
			bool TopMost = ( this.ParentForm != null && this.ParentForm.TopMost);
			calc.Owner = this.ParentForm;
			if ( this.ParentForm != null )
				this.ParentForm.TopMost = TopMost;

			// OwnerControlセット
			calc.OwnerControl = this;
			
			// ダイアログ表示
			ControlBase._ShowDialog(calc, this.ParentForm, TopMost);
			calc.Dispose();			
		}
	
		/********/
		/*  描く  */
		/********/
		protected override void OnPaint(PaintEventArgs e)
		{
			try
			{
				base.OnPaint(e);
				// This white is overwritten below by the label's current colour.
				Color Back_Color = System.Drawing.Color.White;		// 文字の背景色初期値

				if (this.Enabled == true)
				{
					textCalculate.ForeColor = Color.Black;
				}
				else
				{
					textCalculate.ForeColor = Color.Gray;
				}

				Back_Color = textCalculate.BackColor;

				// 背景描く
				e.Graphics.FillRectangle(new System.Drawing.SolidBrush(Back_Color), 0, 0, Width, Height);

				// 縁取り
				// 左上側
				e.Graphics.DrawLine(new System.Drawing.Pen(Color.FromArgb(128, 128, 128)), 0, 0, Width, 0);
				// Two grey lines on the top and left edges and one light line at the bottom give a
				// sunken frame.
				e.Graphics.DrawLine(new System.Drawing.Pen(Color.FromArgb(128, 128, 128)), 0, 0, 0, Height);
				e.Graphics.DrawLine(new System.Drawing.Pen(Color.FromArgb(64, 64, 64)), 1, 1, Width, 1);
				e.Graphics.DrawLine(new System.Drawing.Pen(Color.FromArgb(64, 64, 64)), 1, 1, 1, Height);
				// 右下側
				e.Graphics.DrawLine(new System.Drawing.Pen(Color.FromArgb(212, 208, 200)), 1, Height - 1, Width, Height - 1);
			}
			catch (System.OutOfMemoryException exp)
			{
				SharedClass.ExceptionOutOfMemory(exp);
			}
		}
		
		/**************************/
		/*  サイズ変更（描き直し）  */
		/**************************/
		protected override void OnResize(EventArgs e)
		{
			base.OnResize(e);
			// The height is forced to 20 and the width to at least 40, so a resize to 30x50 ends
			// as 40x20.
			this.Height = 20;
			if ( this.Width < 40 )
				this.Width = 40;
		}

		protected override void SetBoundsCore(int x, int y, int width, int height, BoundsSpecified specified)
		{
			// The same limits as OnResize, taken before the bounds change: a docked box then keeps
			// them without OnResize undoing the layout, which Mono's layout would redo endlessly.
			base.SetBoundsCore(x, y, Math.Max(width, 40), 20, specified);
		}

		/****************/
		/*  有効状態変化  */
		/****************/
		protected override void OnEnabledChanged(EventArgs e)
		{
			// While the state is Gold, enabling is undone; setting Enabled re-enters this method
			// with Enabled false.
			if ( this.Enabled == true && this.defaultColor == Color.Gold )
			{
				this.Enabled = false;
			}
			RefreshDefaultBackColor(false);
			this.Invalidate();
			base.OnEnabledChanged(e);
		}

		/**************/
		/*  データ取得  */
		/**************/
		protected override void GetDataProc()
		{
			CalculateStr = GetData(CalculateStr);
			RefreshStateBackColor();
			RefreshDefaultBackColor(false);
			this.Invalidate();
			base.GetDataProc();
		}

		/**********************/
		/*  データを元に戻す  */
		/**********************/
		void RestoreDataProc()
		{
			// Passing an empty string to GetData makes the stored value replace the rejected text.
			CalculateStr = GetData("");
			RefreshStateBackColor();
			RefreshDefaultBackColor(false);
			this.Invalidate();
		}

		/******************/
		/*  状態色を描く  */
		/******************/
		void RefreshStateBackColor()
		{
			// Without data access, the colour is always White.
			if (SharedClass.verifyFusionForm() == true)
			{
				// データアクセスあり
				if (IsEditableParameter() == true) // 編集できる状態
				{
					// The colour is cleared before enabling, because OnEnabledChanged would
					// disable the box again while it is still Gold.
					if ( this.defaultColor == Color.Gold )
					{
						this.defaultColor = Color.Empty;
						this.Enabled = true;
					}

					// 背景シアン
					if (IsVariableAssigned() == true)
					{
						// Cyan wins and returns early; otherwise the editable state falls through
						// to White.
						this.defaultColor = Color.Cyan;
						return;
					}

					// 背景白
					this.defaultColor = Color.White;
				}
				else
				{
					// モニタのみ（編集不可）
					this.defaultColor = Color.Gold;
					// Gold is set before disabling, so OnEnabledChanged keeps the box disabled and
					// RefreshDefaultBackColor keeps Gold.
					this.Enabled = false;
				}
			}
			else
			{
				// データアクセスなし
				this.defaultColor = Color.White;
			}
		}

		/******************/
		/*  基本背景色描く  */
		/******************/
		private void RefreshDefaultBackColor(bool bError)
		{
			// Red wins first, then an enabled box shows defaultColor. A disabled box keeps Gold or
			// Cyan; otherwise it gets Empty, so a disabled White box shows Empty.
			if ( bError == true )
				this.textCalculate.BackColor = System.Drawing.Color.Red;
			else if (this.Enabled)
				this.textCalculate.BackColor = this.defaultColor;
			else if (this.defaultColor == Color.Gold || this.defaultColor == Color.Cyan)
				this.textCalculate.BackColor = this.defaultColor;
			else
				this.textCalculate.BackColor = System.Drawing.Color.Empty;
		}

		/****************/
		/*  データ認識  */
		/****************/
		protected override void OnChangeDataIdent()
		{
			RefreshStateBackColor();
			RefreshDefaultBackColor(false);
			this.Invalidate();
			// The context menu is kept pointing at the same data identifier.
			this.menuDataIdent.DataIdent = DataIdent;
			base.OnChangeDataIdent ();
		}

		/************************/
		/*  データ型        */
		/************************/
		protected override void OnChangeDataType()
		{
			base.OnChangeDataType();
		}
		
		/********/
		/*	消  */
		/********/
		protected override void Dispose( bool disposing )
		{
			if( disposing )
				if (components != null)
					components.Dispose();
			base.Dispose( disposing );
		}

		/********************/
		/*	コンポーネント初期化	*/
		/********************/
		private void InitializeComponent()
		{
			this.textCalculate = new FZ_CustomControl.LabelEx();
			this.btnCalculate = new FZ_CustomControl.ImageButton();
			this.SuspendLayout();
			// 
			// textCalculate
			// 
			this.textCalculate.Anchor = ((AnchorStyles)(((AnchorStyles.Top | AnchorStyles.Bottom) 
				| AnchorStyles.Left) 
				| AnchorStyles.Right));
			this.textCalculate.DataIdent = "";
			this.textCalculate.DataType = FZ_CustomControl.DATATYPE.None;
			this.textCalculate.Font = new System.Drawing.Font("ＭＳ ゴシック", 10F, System.Drawing.FontStyle.Regular);
			this.textCalculate.Location = new System.Drawing.Point(2, 3);
			this.textCalculate.Name = "textCalculate";
			this.textCalculate.RefreshWindow = null;
			this.textCalculate.Size = new System.Drawing.Size(297, 14);
			this.textCalculate.StopChangeEvent = true;
			this.textCalculate.TabIndex = 0;
			this.textCalculate.TextAlign = System.Drawing.ContentAlignment.TopLeft;
			this.textCalculate.TextIdent = "";
			this.textCalculate.TransparentBackground = false;
			this.textCalculate.UnitNo = -1;
			this.textCalculate.TextChanged += new System.EventHandler(this.textCalculate_TextChanged);
			// 
			// btnCalculate
			// 
			this.btnCalculate.Anchor = ((AnchorStyles)((AnchorStyles.Top | AnchorStyles.Bottom) 
				| AnchorStyles.Right));
			this.btnCalculate.BorderColor = System.Drawing.Color.Empty;
			this.btnCalculate.ButtonStyle = FZ_CustomControl.ButtonStyle.Push;
			this.btnCalculate.DataIdent = "";
			this.btnCalculate.DataType = FZ_CustomControl.DATATYPE.None;
			this.btnCalculate.DropDownMenu = null;
			this.btnCalculate.Font = new System.Drawing.Font("ＭＳ ゴシック", 7F, System.Drawing.FontStyle.Bold);
			this.btnCalculate.Icon = null;
			this.btnCalculate.IconDisabled = null;
			this.btnCalculate.ImageDisabled = null;
			this.btnCalculate.ImageEnabledOFF = null;
			this.btnCalculate.ImageEnabledON = null;
			this.btnCalculate.Location = new System.Drawing.Point(300, 0);
			this.btnCalculate.Name = "btnCalculate";
			this.btnCalculate.RefreshWindow = null;
			this.btnCalculate.Size = new System.Drawing.Size(20, 20);
			this.btnCalculate.StopChangeEvent = true;
			this.btnCalculate.TabIndex = 1;
			this.btnCalculate.Text = "...";
			this.btnCalculate.TextAlign = System.Drawing.ContentAlignment.TopCenter;
			this.btnCalculate.TextIdent = "";
			this.btnCalculate.TransparentBackground = false;
			this.btnCalculate.UnitNo = -1;
			this.btnCalculate.Click += new System.EventHandler(this.btnCalculate_Click);
			// 
			// CalculationBox
			// 
			this.Controls.Add(this.btnCalculate);
			this.Controls.Add(this.textCalculate);
			this.Size = new System.Drawing.Size(320, 20);
			this.ResumeLayout(false);

		}
	}
}
