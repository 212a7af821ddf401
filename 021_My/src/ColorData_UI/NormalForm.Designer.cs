using System;
using System.Drawing;
using System.Windows.Forms;
using FZ_CustomControl;

namespace ColorData_UI
{
	public partial class NormalForm : ProcItemForm.ProcItemForm
	{
		private SetupImageWindow imgMain;
		private GroupPanel grpMaskSetting;
		private FigureSetControl figSetMask;
		private Button btnMaskUndo;
		private LabelEx lblStaticErrorMes;
		private LabelEx lblMemoryError;
		private Button btnOK;
		private Button btnCancel;

		public NormalForm()
		{
			InitializeComponent();
			this.Load += new EventHandler(this.NormalForm_Load);
		}

		private void InitializeComponent()
		{
			this.imgMain = new SetupImageWindow();
			this.grpMaskSetting = new GroupPanel();
			this.figSetMask = new FigureSetControl();
			this.btnMaskUndo = new Button();
			this.lblStaticErrorMes = new LabelEx();
			this.lblMemoryError = new LabelEx();
			this.btnOK = new Button();
			this.btnCancel = new Button();
			this.SuspendLayout();
			this.imgMain.Name = "imgMain";
			this.imgMain.Location = new Point(8, 8);
			this.imgMain.Size = new Size(320, 240);
			this.grpMaskSetting.Name = "grpMaskSetting";
			this.grpMaskSetting.Location = new Point(336, 8);
			this.grpMaskSetting.Size = new Size(240, 100);
			this.figSetMask.Name = "figSetMask";
			this.figSetMask.Location = new Point(8, 24);
			this.figSetMask.Size = new Size(224, 28);
			this.figSetMask.DataIdentNum_Figure = 1;
			this.figSetMask.FigureChanged += new EventHandler(this.figSetMask_FigureChanged);
			this.btnMaskUndo.Name = "btnMaskUndo";
			this.btnMaskUndo.Location = new Point(8, 60);
			this.btnMaskUndo.Size = new Size(100, 28);
			this.grpMaskSetting.Controls.Add(this.figSetMask);
			this.grpMaskSetting.Controls.Add(this.btnMaskUndo);
			this.lblStaticErrorMes.Name = "lblStaticErrorMes";
			this.lblStaticErrorMes.Location = new Point(336, 116);
			this.lblStaticErrorMes.Size = new Size(240, 20);
			this.lblStaticErrorMes.Visible = false;
			this.lblMemoryError.Name = "lblMemoryError";
			this.lblMemoryError.Location = new Point(336, 140);
			this.lblMemoryError.Size = new Size(240, 20);
			this.lblMemoryError.ForeColor = Color.Red;
			this.lblMemoryError.Visible = false;
			this.btnOK.Name = "btnOK";
			this.btnOK.Location = new Point(396, 220);
			this.btnOK.Size = new Size(88, 28);
			this.btnOK.Click += new EventHandler(this.btnOK_Click);
			this.btnCancel.Name = "btnCancel";
			this.btnCancel.Location = new Point(488, 220);
			this.btnCancel.Size = new Size(88, 28);
			this.btnCancel.Click += new EventHandler(this.btnCancel_Click);
			this.ClientSize = new Size(584, 256);
			this.Controls.Add(this.imgMain);
			this.Controls.Add(this.grpMaskSetting);
			this.Controls.Add(this.lblStaticErrorMes);
			this.Controls.Add(this.lblMemoryError);
			this.Controls.Add(this.btnOK);
			this.Controls.Add(this.btnCancel);
			this.Name = "NormalForm";
			this.Text = "Color Data";
			this.ResumeLayout(false);
		}

		private void NormalForm_Load(object sender, EventArgs e)
		{
			this.Text = GetText("Title");
			grpMaskSetting.TitleText = GetText("MaskSetting");
			btnMaskUndo.Text = GetText("Undo");
			lblMemoryError.Text = GetText("MemoryError");
			btnOK.Text = GetText("OK");
			btnCancel.Text = GetText("Cancel");
			imgMain.unitNo = unitNo;
			figSetMask.UnitNo = unitNo;
			figSetMask.ImageWindow = imgMain;
			FreeHandEnabled();
			MemoryErrorDisp();
		}

		private void figSetMask_FigureChanged(object sender, EventArgs e)
		{
			FreeHandEnabled();
		}

		private void ShowErrorMessage(double flag, ref LabelEx errorMessageLable1)
		{
			// フラグを受け取ってエラーがあればメッセージを表示し，エラーがなければ非表示にする
			if (flag != 0)
			{
				errorMessageLable1.Visible = true;
				errorMessageLable1.ForeColor = Color.Red;
				errorMessageLable1.Text = GetText("CannotDoMaskErrorMessage");
			}
			else
			{
				errorMessageLable1.Visible = false;
			}
		}

		private void btnOK_Click(object sender, EventArgs e)
		{
			this.DialogResult = DialogResult.OK;
			this.Close();
		}

		private void btnCancel_Click(object sender, EventArgs e)
		{
			this.DialogResult = DialogResult.Cancel;
			this.Close();
		}
	}
}
