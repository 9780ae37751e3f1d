using System;
using System.IO;
using System.Windows.Forms;
using System.Xml;

namespace PasswordEncryptor {
    /// <summary>
    /// Summary description for frmPasswordEncryptor.
    /// </summary>
    public partial class frmPasswordEncryptor : System.Windows.Forms.Form {
        public frmPasswordEncryptor() {
            Load += frmPasswordEncryptor_Load;
            InitializeComponent();
        }

        private void frmPasswordEncryptor_Load(object sender, EventArgs e) {
        }

        private void btnExit_Click(object sender, EventArgs e) {
            Application.Exit();
        }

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

        /// <summary>
        /// Checks every input before any file is touched, so a failed check leaves all three config
        /// files unchanged. Once saving starts there is no rollback: if the second or third file
        /// fails to load or save, the earlier files keep the new values and the catch only reports
        /// the message.
        /// </summary>
        private void btnEncrypt_Click(object sender, EventArgs e) {
            try {
                string cryptoKey;
                cryptoKey = "CRYPTO_KEY_PLACEHOLDER";

                // The non-short-circuit | evaluates all four comparisons, and any single empty box
                // stops the run. Whitespace-only entries pass this check.
                if (txtUsername.Text == "" | txtPassword.Text == "" | txtWSUserName.Text == "" | txtWSPassword.Text == "") {
                    MessageBox.Show("Please provide both a proxy username, a proxy password, a webservice username and a webservice password");
                    return;
                }

                // All three file checks run even after one fails, so the user sees one message per
                // missing config file rather than only the first.
                bool okayToProceed = true;

                // The folder text is joined with a backslash, so a folder path that already ends
                // in one still resolves to the same file. An empty folder box yields a
                // root-relative path that is not expected to exist.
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
                    Crypto t = new Crypto();
                    string proxyusername = txtUsername.Text;
                    // Both passwords are encrypted with the same key; the usernames are stored as
                    // typed.
                    string proxypassword = t.Encrypt(txtPassword.Text, cryptoKey);


                    string webserviceusername = txtWSUserName.Text;
                    string webservicepassword = t.Encrypt(txtWSPassword.Text, cryptoKey);
                    t = null;

                    //Go through the steps to replace all encrypted passwords with updated encrypted passwords.

                    XmlDocument XMLDoc = new XmlDocument();
                    // With no resolver, loading does not fetch external DTDs or entities named in
                    // the config file.
                    XMLDoc.XmlResolver = null;
                    XMLDoc.Load(txtSBX1Folder.Text + "\\SBX1.EXE.Config");

                    //Load the config file in so parts of it can be changed.
                    XmlNode myNode = default(XmlNode);
                    // The settings section name includes the program's own name, so each file is
                    // searched under its own path. If the section is absent the file is still
                    // saved, with no values changed and no warning.
                    myNode = XMLDoc.SelectSingleNode("/configuration/userSettings/SBX1.My.MySettings");
                    if (myNode != null) {
                        // Every child must carry a name attribute; a child without one, such as a
                        // comment node, makes Attributes["name"] null and aborts the whole run
                        // through the catch.
                        foreach (XmlNode rootNode in myNode.ChildNodes) {
                            if (rootNode.Attributes["name"].Value == "ProxyServerUserName") {
                                // Writes into the first child of the setting node. A setting whose
                                // value element is missing throws here.
                                rootNode.ChildNodes[0].InnerText = proxyusername;
                            }

                            if (rootNode.Attributes["name"].Value == "ProxyServerPassword") {
                                rootNode.ChildNodes[0].InnerText = proxypassword;
                            }

                            if (rootNode.Attributes["name"].Value == "SBUserName") {
                                rootNode.ChildNodes[0].InnerText = webserviceusername;
                            }

                            if (rootNode.Attributes["name"].Value == "SBPassword") {
                                rootNode.ChildNodes[0].InnerText = webservicepassword;
                            }
                        }
                    }
                    // Saving rewrites the whole file through XmlDocument, so its formatting may
                    // differ from the original even where no value changed.
                    XMLDoc.Save(txtSBX1Folder.Text + "\\SBX1.EXE.Config");

                    XmlDocument XMLDoc2 = new XmlDocument();
                    XMLDoc2.XmlResolver = null;
                    XMLDoc2.Load(txtSBX2Folder.Text + "\\SBX2.EXE.Config");

                    //Load the config file in so parts of it can be changed.
                    XmlNode myNode2 = default(XmlNode);
                    // Same steps as for SBX1, against the SBX2 file and settings section.
                    myNode2 = XMLDoc2.SelectSingleNode("/configuration/userSettings/SBX2.My.MySettings");
                    if (myNode2 != null) {
                        foreach (XmlNode rootNode2 in myNode2.ChildNodes) {
                            if (rootNode2.Attributes["name"].Value == "ProxyServerUserName") {
                                rootNode2.ChildNodes[0].InnerText = proxyusername;
                            }

                            if (rootNode2.Attributes["name"].Value == "ProxyServerPassword") {
                                rootNode2.ChildNodes[0].InnerText = proxypassword;
                            }

                            if (rootNode2.Attributes["name"].Value == "SBUserName") {
                                rootNode2.ChildNodes[0].InnerText = webserviceusername;
                            }

                            if (rootNode2.Attributes["name"].Value == "SBPassword") {
                                rootNode2.ChildNodes[0].InnerText = webservicepassword;
                            }
                        }
                    }
                    XMLDoc2.Save(txtSBX2Folder.Text + "\\SBX2.EXE.Config");

                    XmlDocument XMLDoc3 = new XmlDocument();
                    XMLDoc3.XmlResolver = null;
                    XMLDoc3.Load(txtSBX3Folder.Text + "\\SBX3.EXE.Config");

                    //Load the config file in so parts of it can be changed.
                    XmlNode myNode3 = default(XmlNode);
                    // Same steps as for SBX1, against the SBX3 file and settings section.
                    myNode3 = XMLDoc3.SelectSingleNode("/configuration/userSettings/SBX3.My.MySettings");
                    if (myNode3 != null) {
                        foreach (XmlNode rootNode3 in myNode3.ChildNodes) {
                            if (rootNode3.Attributes["name"].Value == "ProxyServerUserName") {
                                rootNode3.ChildNodes[0].InnerText = proxyusername;
                            }

                            if (rootNode3.Attributes["name"].Value == "ProxyServerPassword") {
                                rootNode3.ChildNodes[0].InnerText = proxypassword;
                            }

                            if (rootNode3.Attributes["name"].Value == "SBUserName") {
                                rootNode3.ChildNodes[0].InnerText = webserviceusername;
                            }

                            if (rootNode3.Attributes["name"].Value == "SBPassword") {
                                rootNode3.ChildNodes[0].InnerText = webservicepassword;
                            }
                        }
                    }
                    XMLDoc3.Save(txtSBX3Folder.Text + "\\SBX3.EXE.Config");

                    System.Windows.Forms.MessageBox.Show("Encryption Successful.");
                }
            } catch (Exception ex) {
                // Any exception from encryption, loading, node access or saving ends up here,
                // after whatever files were already saved.
                MessageBox.Show("Encryption Unsuccessful, an error occurred: " + ex.Message);
            }
        }
    }
}
