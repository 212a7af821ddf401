namespace FZ_FH_FJ_Licence_Tool
{
    partial class frmMain
    {
        private System.ComponentModel.IContainer components = null;

        protected override void Dispose(bool disposing)
        {
            if (disposing && (components != null))
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        #region Windows Form Designer generated code

        private void InitializeComponent()
        {
            this.lblCompany = new System.Windows.Forms.Label();
            this.lblUser = new System.Windows.Forms.Label();
            this.lblUserData = new System.Windows.Forms.Label();
            this.lblCompanyData = new System.Windows.Forms.Label();
            this.btnRegist = new System.Windows.Forms.Button();
            this.btnOK = new System.Windows.Forms.Button();
            this.lblLicence = new System.Windows.Forms.Label();
            this.lblLicenceTitle = new System.Windows.Forms.Label();
            this.lblInstStrData = new System.Windows.Forms.Label();
            this.lblDateData = new System.Windows.Forms.Label();
            this.SuspendLayout();
            // 
            // lblCompany
            // 
            this.lblCompany.Location = new System.Drawing.Point(28, 74);
            this.lblCompany.Name = "lblCompany";
            this.lblCompany.Size = new System.Drawing.Size(75, 12);
            this.lblCompany.TabIndex = 1;
            this.lblCompany.Text = "Company :";
            this.lblCompany.TextAlign = System.Drawing.ContentAlignment.TopRight;
            // 
            // lblUser
            // 
            this.lblUser.Location = new System.Drawing.Point(28, 105);
            this.lblUser.Name = "lblUser";
            this.lblUser.Size = new System.Drawing.Size(75, 12);
            this.lblUser.TabIndex = 2;
            this.lblUser.Text = "Name :";
            this.lblUser.TextAlign = System.Drawing.ContentAlignment.TopRight;
            // 
            // lblUserData
            // 
            this.lblUserData.AutoSize = true;
            this.lblUserData.Location = new System.Drawing.Point(136, 105);
            this.lblUserData.Name = "lblUserData";
            this.lblUserData.Size = new System.Drawing.Size(9, 12);
            this.lblUserData.TabIndex = 6;
            this.lblUserData.Text = " ";
            // 
            // lblCompanyData
            // 
            this.lblCompanyData.AutoSize = true;
            this.lblCompanyData.Location = new System.Drawing.Point(136, 74);
            this.lblCompanyData.Name = "lblCompanyData";
            this.lblCompanyData.Size = new System.Drawing.Size(9, 12);
            this.lblCompanyData.TabIndex = 5;
            this.lblCompanyData.Text = " ";
            // 
            // btnRegist
            // 
            this.btnRegist.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Bottom | System.Windows.Forms.AnchorStyles.Right)));
            this.btnRegist.Location = new System.Drawing.Point(250, 141);
            this.btnRegist.Name = "btnRegist";
            this.btnRegist.Size = new System.Drawing.Size(93, 31);
            this.btnRegist.TabIndex = 8;
            this.btnRegist.Text = "Regist";
            this.btnRegist.UseVisualStyleBackColor = true;
            this.btnRegist.Click += new System.EventHandler(this.btnRegist_Click);
            // 
            // btnOK
            // 
            this.btnOK.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Bottom | System.Windows.Forms.AnchorStyles.Right)));
            this.btnOK.Location = new System.Drawing.Point(375, 141);
            this.btnOK.Name = "btnOK";
            this.btnOK.Size = new System.Drawing.Size(93, 31);
            this.btnOK.TabIndex = 9;
            this.btnOK.Text = "Close";
            this.btnOK.UseVisualStyleBackColor = true;
            this.btnOK.Click += new System.EventHandler(this.btnOK_Click);
            // 
            // lblLicence
            // 
            this.lblLicence.AutoSize = true;
            this.lblLicence.Location = new System.Drawing.Point(136, 39);
            this.lblLicence.Name = "lblLicence";
            this.lblLicence.Size = new System.Drawing.Size(9, 12);
            this.lblLicence.TabIndex = 11;
            this.lblLicence.Text = " ";
            // 
            // lblLicenceTitle
            // 
            this.lblLicenceTitle.Location = new System.Drawing.Point(28, 39);
            this.lblLicenceTitle.Name = "lblLicenceTitle";
            this.lblLicenceTitle.Size = new System.Drawing.Size(75, 12);
            this.lblLicenceTitle.TabIndex = 10;
            this.lblLicenceTitle.Text = "Licence :";
            this.lblLicenceTitle.TextAlign = System.Drawing.ContentAlignment.TopRight;
            // 
            // lblInstStrData
            // 
            this.lblInstStrData.AutoSize = true;
            this.lblInstStrData.Location = new System.Drawing.Point(433, 135);
            this.lblInstStrData.Name = "lblInstStrData";
            this.lblInstStrData.Size = new System.Drawing.Size(9, 12);
            this.lblInstStrData.TabIndex = 7;
            this.lblInstStrData.Text = " ";
            this.lblInstStrData.Visible = false;
            // 
            // lblDateData
            // 
            this.lblDateData.AutoSize = true;
            this.lblDateData.Location = new System.Drawing.Point(436, 105);
            this.lblDateData.Name = "lblDateData";
            this.lblDateData.Size = new System.Drawing.Size(9, 12);
            this.lblDateData.TabIndex = 4;
            this.lblDateData.Text = " ";
            this.lblDateData.Visible = false;
            // 
            // frmMain
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 12F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.ClientSize = new System.Drawing.Size(480, 204);
            this.ControlBox = false;
            this.Controls.Add(this.lblLicence);
            this.Controls.Add(this.lblLicenceTitle);
            this.Controls.Add(this.btnOK);
            this.Controls.Add(this.btnRegist);
            this.Controls.Add(this.lblInstStrData);
            this.Controls.Add(this.lblUserData);
            this.Controls.Add(this.lblCompanyData);
            this.Controls.Add(this.lblDateData);
            this.Controls.Add(this.lblUser);
            this.Controls.Add(this.lblCompany);
            this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle;
            this.MaximizeBox = false;
            this.MinimizeBox = false;
            this.Name = "frmMain";
            this.Text = "FZ/FH/FJ Licence Tool";
            this.Load += new System.EventHandler(this.Form1_Load);
            this.ResumeLayout(false);
            this.PerformLayout();
        }

        #endregion

        private System.Windows.Forms.Label lblCompany;
        private System.Windows.Forms.Label lblUser;
        private System.Windows.Forms.Label lblUserData;
        private System.Windows.Forms.Label lblCompanyData;
        private System.Windows.Forms.Button btnRegist;
        private System.Windows.Forms.Button btnOK;
        private System.Windows.Forms.Label lblLicence;
        private System.Windows.Forms.Label lblLicenceTitle;
        private System.Windows.Forms.Label lblInstStrData;
        private System.Windows.Forms.Label lblDateData;
    }
}
