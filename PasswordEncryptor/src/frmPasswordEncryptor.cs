/*
 * Collects proxy and web service credentials plus three folder paths, then rewrites the user
 * settings in three program configuration files. The browse buttons fill the folder boxes through
 * one shared folder dialog. The encrypt handler checks that all four credential boxes are filled
 * and that each folder holds its config file, encrypts both passwords once with Crypto, and writes
 * them with the usernames into each file in turn. Any exception during encryption, loading or
 * saving is caught and shown in a message box.
 */
using System;
using System.IO;
using System.Windows.Forms;
using System.Xml;

namespace PasswordEncryptor {
    /// <summary>
    /// Summary description for frmPasswordEncryptor.
    /// </summary>
    public partial class frmPasswordEncryptor : System.Windows.Forms.Form {
        /// <summary>
        /// Click handlers are attached by the designer's button property setters when
        /// InitializeComponent assigns the buttons, so no button responds until that call has run.
        /// </summary>
        public frmPasswordEncryptor() {
            Load += frmPasswordEncryptor_Load;
            InitializeComponent();
        }

        private void frmPasswordEncryptor_Load(object sender, EventArgs e) {
        }

        /// <summary>
        /// Application.Exit ends the message loop for every open form, not just this one.
        /// </summary>
        private void btnExit_Click(object sender, EventArgs e) {
            Application.Exit();
        }

        /// <summary>
        /// All three browse handlers share FolderBrowserDialog1, so a path picked for one folder is
        /// preselected the next time any browse button is used; Cancel leaves the text box
        /// unchanged.
        /// </summary>
        private void btnFolderSBX1_Click(object sender, EventArgs e) {
            if (FolderBrowserDialog1.ShowDialog() == System.Windows.Forms.DialogResult.OK) {
                txtSBX1Folder.Text = FolderBrowserDialog1.SelectedPath;
            }
        }

        private void btnFolderSBX2_Click(object sender, EventArgs e) {
            if (FolderBrowserDialog1.ShowDialog() == System.Windows.Forms.DialogResult.OK) {
                txtSBX2Folder.Text = FolderBrowserDialog1.SelectedPath;
            }
        }

        private void btnFolderSBX3_Click(object sender, EventArgs e) {
            if (FolderBrowserDialog1.ShowDialog() == System.Windows.Forms.DialogResult.OK) {
                txtSBX3Folder.Text = FolderBrowserDialog1.SelectedPath;
            }
        }

        private void btnEncrypt_Click(object sender, EventArgs e) {
            try {
                string cryptoKey = "CRYPTO_KEY_PLACEHOLDER";

                // A single empty box is enough to stop here, before any file is checked or
                // touched.
                if (txtUsername.Text == "" | txtPassword.Text == "" | txtWSUserName.Text == "" | txtWSPassword.Text == "") {
                    MessageBox.Show("Please provide both a proxy username, a proxy password, a webservice username and a webservice password");
                    return;
                }

                // All three file checks run even after one fails, so the user may see up to three
                // messages before the handler stops.
                bool okayToProceed = true;

                // The path is the box text plus a fixed file name; an empty box yields a path
                // starting with a backslash, which Windows resolves against the root of the
                // current drive.
                if (!File.Exists(txtSBX1Folder.Text + "\\SBX1.EXE.Config")) {
                    MessageBox.Show("There is no configuration file found in the location provided for SBX1");
                    okayToProceed = false;
                }

                if (!File.Exists(txtSBX2Folder.Text + "\\SBX2.EXE.Config")) {
                    MessageBox.Show("There is no configuration file found in the location provided for SBX2");
                    okayToProceed = false;
                }

                if (!File.Exists(txtSBX3Folder.Text + "\\SBX3.EXE.Config")) {
                    MessageBox.Show("There is no configuration file found in the location provided for SBX3");
                    okayToProceed = false;
                }

                if (okayToProceed) {
                    //encrypt
                    Crypto crypto = new Crypto();
                    string proxyusername = txtUsername.Text;
                    // Each password is encrypted once, and the same ciphertext is written into all
                    // three files; usernames are stored as typed.
                    string proxypassword = crypto.Encrypt(txtPassword.Text, cryptoKey);


                    string webserviceusername = txtWSUserName.Text;
                    string webservicepassword = crypto.Encrypt(txtWSPassword.Text, cryptoKey);

                    //Go through the steps to replace all encrypted passwords with updated encrypted passwords.

                    XmlDocument XMLDoc = new XmlDocument();
                    // A null resolver stops Load from fetching any external DTD or entity the file
                    // refers to.
                    XMLDoc.XmlResolver = null;
                    XMLDoc.Load(txtSBX1Folder.Text + "\\SBX1.EXE.Config");

                    //Load the config file in so parts of it can be changed.
                    // The settings section name includes the program's own name, so each file is
                    // searched under its own path. If the section is absent the file is still
                    // saved, with no values changed and no warning.
                    XmlNode sectionNode = XMLDoc.SelectSingleNode("/configuration/userSettings/SBX1.My.MySettings");
                    if (sectionNode != null) {
                        foreach (XmlNode settingNode in sectionNode.ChildNodes) {
                            // Matching is exact and case-sensitive on the name attribute; the new
                            // value replaces the text of the setting's first child element, and
                            // settings with other names are left as they were.
                            if (settingNode.Attributes["name"].Value == "ProxyServerUserName") {
                                settingNode.ChildNodes[0].InnerText = proxyusername;
                            }

                            if (settingNode.Attributes["name"].Value == "ProxyServerPassword") {
                                settingNode.ChildNodes[0].InnerText = proxypassword;
                            }

                            if (settingNode.Attributes["name"].Value == "SBUserName") {
                                settingNode.ChildNodes[0].InnerText = webserviceusername;
                            }

                            if (settingNode.Attributes["name"].Value == "SBPassword") {
                                settingNode.ChildNodes[0].InnerText = webservicepassword;
                            }
                        }
                    }
                    // Saving writes the whole document back over the original file, so a failure
                    // while loading SBX2 or SBX3 leaves the SBX1 file already changed.
                    XMLDoc.Save(txtSBX1Folder.Text + "\\SBX1.EXE.Config");

                    XmlDocument XMLDoc2 = new XmlDocument();
                    XMLDoc2.XmlResolver = null;
                    XMLDoc2.Load(txtSBX2Folder.Text + "\\SBX2.EXE.Config");

                    //Load the config file in so parts of it can be changed.
                    // Same steps as for SBX1, against the SBX2 file and settings section.
                    XmlNode sectionNode2 = XMLDoc2.SelectSingleNode("/configuration/userSettings/SBX2.My.MySettings");
                    if (sectionNode2 != null) {
                        foreach (XmlNode settingNode2 in sectionNode2.ChildNodes) {
                            if (settingNode2.Attributes["name"].Value == "ProxyServerUserName") {
                                settingNode2.ChildNodes[0].InnerText = proxyusername;
                            }

                            if (settingNode2.Attributes["name"].Value == "ProxyServerPassword") {
                                settingNode2.ChildNodes[0].InnerText = proxypassword;
                            }

                            if (settingNode2.Attributes["name"].Value == "SBUserName") {
                                settingNode2.ChildNodes[0].InnerText = webserviceusername;
                            }

                            if (settingNode2.Attributes["name"].Value == "SBPassword") {
                                settingNode2.ChildNodes[0].InnerText = webservicepassword;
                            }
                        }
                    }
                    XMLDoc2.Save(txtSBX2Folder.Text + "\\SBX2.EXE.Config");

                    XmlDocument XMLDoc3 = new XmlDocument();
                    XMLDoc3.XmlResolver = null;
                    XMLDoc3.Load(txtSBX3Folder.Text + "\\SBX3.EXE.Config");

                    //Load the config file in so parts of it can be changed.
                    // Same steps as for SBX1, against the SBX3 file and settings section.
                    XmlNode sectionNode3 = XMLDoc3.SelectSingleNode("/configuration/userSettings/SBX3.My.MySettings");
                    if (sectionNode3 != null) {
                        foreach (XmlNode settingNode3 in sectionNode3.ChildNodes) {
                            if (settingNode3.Attributes["name"].Value == "ProxyServerUserName") {
                                settingNode3.ChildNodes[0].InnerText = proxyusername;
                            }

                            if (settingNode3.Attributes["name"].Value == "ProxyServerPassword") {
                                settingNode3.ChildNodes[0].InnerText = proxypassword;
                            }

                            if (settingNode3.Attributes["name"].Value == "SBUserName") {
                                settingNode3.ChildNodes[0].InnerText = webserviceusername;
                            }

                            if (settingNode3.Attributes["name"].Value == "SBPassword") {
                                settingNode3.ChildNodes[0].InnerText = webservicepassword;
                            }
                        }
                    }
                    XMLDoc3.Save(txtSBX3Folder.Text + "\\SBX3.EXE.Config");

                    // Reached only after all three files have been saved without an exception.
                    System.Windows.Forms.MessageBox.Show("Encryption Successful.");
                }
            } catch (Exception ex) {
                // Only the exception message is shown, and the error does not say which of the
                // three files failed or whether any were already written.
                MessageBox.Show("Encryption Unsuccessful, an error occurred: " + ex.Message);
            }
        }
    }
}
