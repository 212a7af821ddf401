/*
 * Shows whether a licence for one fixed product code is registered, by asking a native licence
 * library, and lets the user register one. On load and after each registration attempt,
 * GetLicenceInfo queries the licence number. If one is found, it also fills the detail labels and
 * disables the register button; otherwise it shows dashes and enables the button.
 */
using System;
using System.Text;
using System.Windows.Forms;
using System.Runtime.InteropServices;

namespace FZ_FH_FJ_Licence_Tool
{
    public partial class frmMain : Form
    {
        #region Member

        /// <summary>
        /// Every native call receives this code, so the queries and the install all refer to the
        /// same product.
        /// </summary>
        const string ProductCode = "1677";
        #endregion


        #region external routine
        [System.Runtime.InteropServices.DllImport("OSLicence.dll")]
        private static extern int Install(
            [MarshalAs(UnmanagedType.LPStr)] string productCode,
            [MarshalAs(UnmanagedType.I4)] int Lang,
            [MarshalAs(UnmanagedType.U4)] uint flg,
            [MarshalAs(UnmanagedType.LPStr)] string Mode,
            [MarshalAs(UnmanagedType.LPStr)] string Str,
            [MarshalAs(UnmanagedType.LPStr)] string msg,
            [MarshalAs(UnmanagedType.LPStr)] string LN,
            IntPtr hwnd);

        [DllImport("OSLicence.dll")]
        private static extern bool GetLicenceNumber(
            [MarshalAs(UnmanagedType.LPStr)] string productCode,
             StringBuilder LN);

        [DllImport("OSLicence.dll")]
        private static extern bool GetInstallationMode(
            [MarshalAs(UnmanagedType.LPStr)] string szLicence,
            StringBuilder szMode, bool bUseULN);
        
        [DllImport("OSLicence.dll")]
        private static extern bool GetInstallationInfo (
            [MarshalAs(UnmanagedType.LPStr)] string productCode, eInfoType type, StringBuilder info);
        #endregion

        #region enum
        /// <summary>
        /// Selects which detail GetInstallationInfo writes; members pass as 0 to 3 in declaration
        /// order, so reordering them changes what the native side receives.
        /// </summary>
        enum eInfoType
        {
            IType_INSTALLATION_DATE = 0,
            IType_COMPANY_NAME,
            IType_USER_NAME,
            IType_INSTALLATION_STRING
        };
        #endregion

        public frmMain()
        {
            InitializeComponent();
        }

        /// <summary>
        /// Only the licence-number call decides Valid or Invalid; a failed detail query leaves that
        /// label's previous text unchanged.
        /// </summary>
        private void GetLicenceInfo()
        {
            StringBuilder LN = new StringBuilder(256);
            StringBuilder dateBuff = new StringBuilder(256);
            StringBuilder instBuff = new StringBuilder(256);
            StringBuilder compName = new StringBuilder(256);
            StringBuilder userName = new StringBuilder(256);

            if (GetLicenceNumber(ProductCode, LN))
            {
                // Reorders the first eight characters, e.g. "12345678" shows as "5678/34/12"; a
                // shorter buffer makes Substring throw.
                if (GetInstallationInfo(ProductCode, eInfoType.IType_INSTALLATION_DATE, dateBuff))
                    lblDateData.Text = dateBuff.ToString().Substring(4, 4) + "/" + dateBuff.ToString().Substring(2, 2) + "/" + dateBuff.ToString().Substring(0, 2);

                if (GetInstallationInfo(ProductCode, eInfoType.IType_COMPANY_NAME, compName))
                    lblCompanyData.Text = compName.ToString();

                if (GetInstallationInfo(ProductCode, eInfoType.IType_USER_NAME, userName))
                    lblUserData.Text = userName.ToString();

                if (GetInstallationInfo(ProductCode, eInfoType.IType_INSTALLATION_STRING, instBuff))
                    lblInstStrData.Text = instBuff.ToString();

                lblLicence.Text = "Valid";
                // Registration is offered only while no licence is found.
                btnRegist.Enabled = false;
            }
            else
            {
                lblLicence.Text         = "Invalid";
                lblDateData.Text        = "-";
                lblCompanyData.Text     = "-";
                lblUserData.Text        = "-";
                lblInstStrData.Text     = "-";
                btnRegist.Enabled       = true;
            }
        }

        private void Form1_Load(object sender, EventArgs e)
        {
            GetLicenceInfo();
        }

        private void btnOK_Click(object sender, EventArgs e)
        {
            this.Close();
        }

        private void btnRegist_Click(object sender, EventArgs e)
        {
            // Passes a null window handle to the installer and ignores its int result.
            Install(ProductCode, 0, 0x0A, "012", "OMRON FZ/FH", "Input Licence Key", "1234123412341234", IntPtr.Zero);
            // Re-queries so the labels and button reflect whether the install took effect.
            GetLicenceInfo();
        }
    }
}
