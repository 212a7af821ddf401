/*
 * Opens the licence tool's main form directly, lets it process messages once, and checks its
 * private label and button fields, read by reflection.
 */
using System.Windows.Forms;
using FZ_FH_FJ_Licence_Tool;
using Xunit;

namespace CSTests
{
    /// <summary>The licence tool, as Program.Main runs it, over the licence stand-in that always refuses.</summary>
    public class LicenceToolTests
    {
        /// <summary>
        /// Controls are taken from frmMain's private fields by name, not from its Controls
        /// collection.
        /// </summary>
        static Control Find(Form form, string name) =>
            (Control)typeof(frmMain).GetField(name, System.Reflection.BindingFlags.NonPublic | System.Reflection.BindingFlags.Instance).GetValue(form);

        static frmMain Open()
        {
            Application.EnableVisualStyles();
            var form = new frmMain();
            form.Show();
            // DoEvents lets the form's start-up handlers run, so the labels are filled before they
            // are read.
            Application.DoEvents();
            return form;
        }

        [Fact]
        public void ShowsInvalidWhenNoLicenceIsFound()
        {
            using (var form = Open())
            {
                Assert.Equal("Invalid", Find(form, "lblLicence").Text);
                Assert.Equal("-", Find(form, "lblCompanyData").Text);
                Assert.Equal("-", Find(form, "lblUserData").Text);
                Assert.True(Find(form, "btnRegist").Enabled);
            }
        }

        [Fact]
        public void RegistIsRefusedAndStateStaysInvalid()
        {
            using (var form = Open())
            {
                // The label is emptied first, so "Invalid" afterwards must have been written by
                // the Regist click.
                Find(form, "lblLicence").Text = "";
                ((Button)Find(form, "btnRegist")).PerformClick();
                Assert.Equal("Invalid", Find(form, "lblLicence").Text);
                Assert.True(Find(form, "btnRegist").Enabled);
            }
        }

        [Fact]
        public void CloseEndsTheTool()
        {
            // There is no using here, because OK is expected to close and dispose the form;
            // DoEvents then processes the close.
            var form = Open();
            ((Button)Find(form, "btnOK")).PerformClick();
            Application.DoEvents();
            Assert.True(form.IsDisposed);
        }
    }
}
