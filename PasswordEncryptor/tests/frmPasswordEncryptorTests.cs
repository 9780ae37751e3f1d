/*
 * Tests the encryptor form by driving its controls directly against three temporary config folders
 * built from the SBX1.EXE.Config placed beside the test binaries. xUnit creates a fresh class
 * instance per test: the constructor builds the folders and fills the text boxes, and Dispose
 * removes the form and the temporary tree. ClickClosingWindows presses a button while a timer
 * shuts any extra form, so a handler that opens modal windows returns control. Settings reads
 * values back from a file for comparison. Parallel runs are disabled because the tests share
 * Application.OpenForms and the message loop.
 */
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Windows.Forms;
using System.Xml;
using Xunit;

[assembly: CollectionBehavior(DisableTestParallelization = true)]

namespace PasswordEncryptor.Tests {
    public class frmPasswordEncryptorTests : IDisposable {
        // The key the form passes to Crypto.
        const string CryptoKey = "CRYPTO_KEY_PLACEHOLDER";
        /// <summary>
        /// A random name under the temp folder gives each test instance its own tree.
        /// </summary>
        readonly string root = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName());
        readonly frmPasswordEncryptor form = new frmPasswordEncryptor();

        // Three folders, each holding SBXn.EXE.Config made from SBX1's own App.config.
        public frmPasswordEncryptorTests() {
            string sbx1Config = File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "SBX1.EXE.Config"));
            foreach (int n in new[] { 1, 2, 3 }) {
                Directory.CreateDirectory(Folder(n));
                // Renames the settings section so that each file's section matches the SBXn path
                // that Settings(n) queries.
                File.WriteAllText(ConfigFile(n), sbx1Config.Replace("SBX1.My.MySettings", "SBX" + n + ".My.MySettings"));
            }
            // Button.PerformClick only raises Click on a control that can be selected, which needs
            // the form to be visible.
            form.Show();
            form.txtSBX1Folder.Text = Folder(1);
            form.txtSBX2Folder.Text = Folder(2);
            form.txtSBX3Folder.Text = Folder(3);
            form.txtUsername.Text = "proxy user";
            form.txtPassword.Text = "proxy secret";
            form.txtWSUserName.Text = "ws user";
            form.txtWSPassword.Text = "ws secret";
        }

        public void Dispose() {
            form.Dispose();
            Directory.Delete(root, true);
        }

        string Folder(int n) => Path.Combine(root, "SBX" + n);
        string ConfigFile(int n) => Path.Combine(Folder(n), "SBX" + n + ".EXE.Config");

        // Clicks the button while a timer closes every other window it opens; returns how many.
        int ClickClosingWindows(Button button, Action<Form> beforeClose = null) {
            int closed = 0;
            // A Windows Forms timer ticks on the UI thread, so it still fires inside the modal
            // loop while PerformClick blocks.
            Timer timer = new Timer { Interval = 100 };
            timer.Tick += (s, e) => {
                // ToList takes a snapshot because Close removes forms from OpenForms during the
                // loop.
                foreach (Form other in Application.OpenForms.Cast<Form>().Where(f => f != form).ToList()) {
                    beforeClose?.Invoke(other);
                    other.Close();
                    closed++;
                }
            };
            timer.Start();
            button.PerformClick();
            timer.Stop();
            timer.Dispose();
            return closed;
        }

        Dictionary<string, string> Settings(int n) {
            XmlDocument doc = new XmlDocument();
            doc.Load(ConfigFile(n));
            // ToDictionary throws if two setting elements share a name.
            return doc.SelectNodes("/configuration/userSettings/SBX" + n + ".My.MySettings/setting").Cast<XmlElement>()
                .ToDictionary(s => s.GetAttribute("name"), s => s.InnerText);
        }

        [Fact]
        public void Encrypt_WritesUserNamesAsTypedAndEncryptedPasswordsIntoAllThreeFiles() {
            // Crypto gives the same output for the same text and key, so the expected ciphertext
            // can be recomputed with the same key.
            Assert.Equal(1, ClickClosingWindows(form.btnEncrypt));

            Crypto crypto = new Crypto();
            foreach (int n in new[] { 1, 2, 3 }) {
                Dictionary<string, string> settings = Settings(n);
                Assert.Equal("proxy user", settings["ProxyServerUserName"]);
                Assert.Equal(crypto.Encrypt("proxy secret", CryptoKey), settings["ProxyServerPassword"]);
                Assert.Equal("ws user", settings["SBUserName"]);
                Assert.Equal(crypto.Encrypt("ws secret", CryptoKey), settings["SBPassword"]);
                Assert.Equal("20", settings["VATRate"]);
            }
            // Fails if the stored password equals the plain text.
            Assert.NotEqual("proxy secret", Settings(1)["ProxyServerPassword"]);
        }

        [Theory]
        [InlineData("empty credential box")]
        [InlineData("folder without its config file")]
        public void Encrypt_WritesNothingWhenACheckFails(string fault) {
            if (fault == "empty credential box") {
                form.txtWSPassword.Text = "";
            } else {
                File.Delete(ConfigFile(2));
            }
            // Only files 1 and 3 are snapshotted, since file 2 may have been deleted.
            string[] before = new[] { 1, 3 }.Select(n => File.ReadAllText(ConfigFile(n))).ToArray();

            Assert.Equal(1, ClickClosingWindows(form.btnEncrypt));

            // Unchanged text in the files that were valid shows that nothing was written to any
            // file.
            Assert.Equal(before, new[] { 1, 3 }.Select(n => File.ReadAllText(ConfigFile(n))).ToArray());
        }

        [Fact]
        public void Browse_PutsTheChosenFolderIntoItsBox() {
            form.txtSBX2Folder.Text = "";
            form.FolderBrowserDialog1.SelectedPath = Folder(3);

            // Presses the accept button of each opened window before it closes, so the preset
            // SelectedPath is taken.
            ClickClosingWindows(form.btnFolderSBX2, dialog => dialog.AcceptButton.PerformClick());

            Assert.Equal(Folder(3), form.txtSBX2Folder.Text);
        }

        [Fact]
        public void Exit_EndsTheMessageLoopThatRunsTheWindow() {
            bool endedByExit = true;
            // If Exit fails to end the loop, the fallback closes the form after five seconds and
            // records the failure, so the test cannot hang.
            Timer click = new Timer { Interval = 100 }, fallback = new Timer { Interval = 5000 };
            click.Tick += (s, e) => { click.Stop(); form.btnExit.PerformClick(); };
            fallback.Tick += (s, e) => { fallback.Stop(); endedByExit = false; form.Close(); };
            click.Start();
            fallback.Start();

            // Runs a real message loop for Exit to end; the call returns when the loop stops.
            Application.Run(form);

            // Stopped so it cannot fire after the assertion.
            fallback.Stop();
            Assert.True(endedByExit);
        }
    }
}
