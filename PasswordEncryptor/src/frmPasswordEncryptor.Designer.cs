namespace PasswordEncryptor {
    /// <summary>
    /// Summary description for frmPasswordEncryptor.
    /// </summary>
    [Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
    public partial class frmPasswordEncryptor : System.Windows.Forms.Form {
        /// <summary>
        /// Required designer variable.
        /// </summary>
        private System.ComponentModel.IContainer components;

        #region Windows Form Designer generated code
        /// <summary>
        /// Required method for Designer support - do not modify
        /// the contents of this method with the code editor.
        /// </summary>
        [System.Diagnostics.DebuggerStepThrough()]
        private void InitializeComponent() {
            this.GroupBox1 = new System.Windows.Forms.GroupBox();
            this.btnFolderSBX1 = new System.Windows.Forms.Button();
            this.txtSBX1Folder = new System.Windows.Forms.TextBox();
            this.Label3 = new System.Windows.Forms.Label();
            this.GroupBox2 = new System.Windows.Forms.GroupBox();
            this.btnFolderSBX2 = new System.Windows.Forms.Button();
            this.txtSBX2Folder = new System.Windows.Forms.TextBox();
            this.Label4 = new System.Windows.Forms.Label();
            this.GroupBox3 = new System.Windows.Forms.GroupBox();
            this.btnFolderSBX3 = new System.Windows.Forms.Button();
            this.txtSBX3Folder = new System.Windows.Forms.TextBox();
            this.Label5 = new System.Windows.Forms.Label();
            this.GroupBox4 = new System.Windows.Forms.GroupBox();
            this.txtPassword = new System.Windows.Forms.TextBox();
            this.txtUsername = new System.Windows.Forms.TextBox();
            this.Label2 = new System.Windows.Forms.Label();
            this.Label1 = new System.Windows.Forms.Label();
            this.FolderBrowserDialog1 = new System.Windows.Forms.FolderBrowserDialog();
            this.btnExit = new System.Windows.Forms.Button();
            this.btnEncrypt = new System.Windows.Forms.Button();
            this.GroupBox5 = new System.Windows.Forms.GroupBox();
            this.txtWSPassword = new System.Windows.Forms.TextBox();
            this.txtWSUserName = new System.Windows.Forms.TextBox();
            this.Label6 = new System.Windows.Forms.Label();
            this.Label7 = new System.Windows.Forms.Label();
            this.GroupBox1.SuspendLayout();
            this.GroupBox2.SuspendLayout();
            this.GroupBox3.SuspendLayout();
            this.GroupBox4.SuspendLayout();
            this.GroupBox5.SuspendLayout();
            this.SuspendLayout();
            //
            //GroupBox1
            //
            this.GroupBox1.Controls.Add(this.btnFolderSBX1);
            this.GroupBox1.Controls.Add(this.txtSBX1Folder);
            this.GroupBox1.Controls.Add(this.Label3);
            this.GroupBox1.Location = new System.Drawing.Point(13, 13);
            this.GroupBox1.Name = "GroupBox1";
            this.GroupBox1.Size = new System.Drawing.Size(473, 61);
            this.GroupBox1.TabIndex = 0;
            this.GroupBox1.TabStop = false;
            this.GroupBox1.Text = "SBX 1 Executable location";
            //
            //btnFolderSBX1
            //
            this.btnFolderSBX1.Location = new System.Drawing.Point(390, 24);
            this.btnFolderSBX1.Name = "btnFolderSBX1";
            this.btnFolderSBX1.Size = new System.Drawing.Size(75, 23);
            this.btnFolderSBX1.TabIndex = 1;
            this.btnFolderSBX1.Text = "Browse...";
            this.btnFolderSBX1.UseVisualStyleBackColor = true;
            //
            //txtSBX1Folder
            //
            this.txtSBX1Folder.Location = new System.Drawing.Point(79, 25);
            this.txtSBX1Folder.Name = "txtSBX1Folder";
            this.txtSBX1Folder.Size = new System.Drawing.Size(304, 20);
            this.txtSBX1Folder.TabIndex = 0;
            //
            //Label3
            //
            this.Label3.AutoSize = true;
            this.Label3.Location = new System.Drawing.Point(6, 28);
            this.Label3.Name = "Label3";
            this.Label3.Size = new System.Drawing.Size(67, 13);
            this.Label3.TabIndex = 1;
            this.Label3.Text = "Folder Name";
            //
            //GroupBox2
            //
            this.GroupBox2.Controls.Add(this.btnFolderSBX2);
            this.GroupBox2.Controls.Add(this.txtSBX2Folder);
            this.GroupBox2.Controls.Add(this.Label4);
            this.GroupBox2.Location = new System.Drawing.Point(12, 80);
            this.GroupBox2.Name = "GroupBox2";
            this.GroupBox2.Size = new System.Drawing.Size(473, 61);
            this.GroupBox2.TabIndex = 1;
            this.GroupBox2.TabStop = false;
            this.GroupBox2.Text = "SBX 2 Executable location";
            //
            //btnFolderSBX2
            //
            this.btnFolderSBX2.Location = new System.Drawing.Point(391, 25);
            this.btnFolderSBX2.Name = "btnFolderSBX2";
            this.btnFolderSBX2.Size = new System.Drawing.Size(75, 23);
            this.btnFolderSBX2.TabIndex = 3;
            this.btnFolderSBX2.Text = "Browse...";
            this.btnFolderSBX2.UseVisualStyleBackColor = true;
            //
            //txtSBX2Folder
            //
            this.txtSBX2Folder.Location = new System.Drawing.Point(80, 26);
            this.txtSBX2Folder.Name = "txtSBX2Folder";
            this.txtSBX2Folder.Size = new System.Drawing.Size(304, 20);
            this.txtSBX2Folder.TabIndex = 2;
            //
            //Label4
            //
            this.Label4.AutoSize = true;
            this.Label4.Location = new System.Drawing.Point(7, 29);
            this.Label4.Name = "Label4";
            this.Label4.Size = new System.Drawing.Size(67, 13);
            this.Label4.TabIndex = 4;
            this.Label4.Text = "Folder Name";
            //
            //GroupBox3
            //
            this.GroupBox3.Controls.Add(this.btnFolderSBX3);
            this.GroupBox3.Controls.Add(this.txtSBX3Folder);
            this.GroupBox3.Controls.Add(this.Label5);
            this.GroupBox3.Location = new System.Drawing.Point(13, 147);
            this.GroupBox3.Name = "GroupBox3";
            this.GroupBox3.Size = new System.Drawing.Size(473, 61);
            this.GroupBox3.TabIndex = 2;
            this.GroupBox3.TabStop = false;
            this.GroupBox3.Text = "SBX 3 Executable location";
            //
            //btnFolderSBX3
            //
            this.btnFolderSBX3.Location = new System.Drawing.Point(390, 26);
            this.btnFolderSBX3.Name = "btnFolderSBX3";
            this.btnFolderSBX3.Size = new System.Drawing.Size(75, 23);
            this.btnFolderSBX3.TabIndex = 5;
            this.btnFolderSBX3.Text = "Browse...";
            this.btnFolderSBX3.UseVisualStyleBackColor = true;
            //
            //txtSBX3Folder
            //
            this.txtSBX3Folder.Location = new System.Drawing.Point(79, 27);
            this.txtSBX3Folder.Name = "txtSBX3Folder";
            this.txtSBX3Folder.Size = new System.Drawing.Size(304, 20);
            this.txtSBX3Folder.TabIndex = 4;
            //
            //Label5
            //
            this.Label5.AutoSize = true;
            this.Label5.Location = new System.Drawing.Point(6, 30);
            this.Label5.Name = "Label5";
            this.Label5.Size = new System.Drawing.Size(67, 13);
            this.Label5.TabIndex = 4;
            this.Label5.Text = "Folder Name";
            //
            //GroupBox4
            //
            this.GroupBox4.Controls.Add(this.txtPassword);
            this.GroupBox4.Controls.Add(this.txtUsername);
            this.GroupBox4.Controls.Add(this.Label2);
            this.GroupBox4.Controls.Add(this.Label1);
            this.GroupBox4.Location = new System.Drawing.Point(12, 214);
            this.GroupBox4.Name = "GroupBox4";
            this.GroupBox4.Size = new System.Drawing.Size(473, 83);
            this.GroupBox4.TabIndex = 3;
            this.GroupBox4.TabStop = false;
            this.GroupBox4.Text = "Proxy Username and Password";
            //
            //txtPassword
            //
            this.txtPassword.Location = new System.Drawing.Point(69, 50);
            this.txtPassword.Name = "txtPassword";
            this.txtPassword.Size = new System.Drawing.Size(398, 20);
            this.txtPassword.TabIndex = 7;
            //
            //txtUsername
            //
            this.txtUsername.Location = new System.Drawing.Point(69, 24);
            this.txtUsername.Name = "txtUsername";
            this.txtUsername.Size = new System.Drawing.Size(398, 20);
            this.txtUsername.TabIndex = 6;
            //
            //Label2
            //
            this.Label2.AutoSize = true;
            this.Label2.Location = new System.Drawing.Point(7, 53);
            this.Label2.Name = "Label2";
            this.Label2.Size = new System.Drawing.Size(53, 13);
            this.Label2.TabIndex = 1;
            this.Label2.Text = "Password";
            //
            //Label1
            //
            this.Label1.AutoSize = true;
            this.Label1.Location = new System.Drawing.Point(7, 27);
            this.Label1.Name = "Label1";
            this.Label1.Size = new System.Drawing.Size(55, 13);
            this.Label1.TabIndex = 0;
            this.Label1.Text = "Username";
            //
            //btnExit
            //
            this.btnExit.Location = new System.Drawing.Point(410, 392);
            this.btnExit.Name = "btnExit";
            this.btnExit.Size = new System.Drawing.Size(75, 23);
            this.btnExit.TabIndex = 9;
            this.btnExit.Text = "E&xit";
            this.btnExit.UseVisualStyleBackColor = true;
            //
            //btnEncrypt
            //
            this.btnEncrypt.Location = new System.Drawing.Point(157, 392);
            this.btnEncrypt.Name = "btnEncrypt";
            this.btnEncrypt.Size = new System.Drawing.Size(247, 23);
            this.btnEncrypt.TabIndex = 8;
            this.btnEncrypt.Text = "Encrypt Passwords and Insert into Config Files";
            this.btnEncrypt.UseVisualStyleBackColor = true;
            //
            //GroupBox5
            //
            this.GroupBox5.Controls.Add(this.txtWSPassword);
            this.GroupBox5.Controls.Add(this.txtWSUserName);
            this.GroupBox5.Controls.Add(this.Label6);
            this.GroupBox5.Controls.Add(this.Label7);
            this.GroupBox5.Location = new System.Drawing.Point(12, 303);
            this.GroupBox5.Name = "GroupBox5";
            this.GroupBox5.Size = new System.Drawing.Size(473, 83);
            this.GroupBox5.TabIndex = 10;
            this.GroupBox5.TabStop = false;
            this.GroupBox5.Text = "Webservice Username and Password";
            //
            //txtWSPassword
            //
            this.txtWSPassword.Location = new System.Drawing.Point(69, 50);
            this.txtWSPassword.Name = "txtWSPassword";
            this.txtWSPassword.Size = new System.Drawing.Size(398, 20);
            this.txtWSPassword.TabIndex = 7;
            //
            //txtWSUserName
            //
            this.txtWSUserName.Location = new System.Drawing.Point(69, 24);
            this.txtWSUserName.Name = "txtWSUserName";
            this.txtWSUserName.Size = new System.Drawing.Size(398, 20);
            this.txtWSUserName.TabIndex = 6;
            //
            //Label6
            //
            this.Label6.AutoSize = true;
            this.Label6.Location = new System.Drawing.Point(7, 53);
            this.Label6.Name = "Label6";
            this.Label6.Size = new System.Drawing.Size(53, 13);
            this.Label6.TabIndex = 1;
            this.Label6.Text = "Password";
            //
            //Label7
            //
            this.Label7.AutoSize = true;
            this.Label7.Location = new System.Drawing.Point(7, 27);
            this.Label7.Name = "Label7";
            this.Label7.Size = new System.Drawing.Size(55, 13);
            this.Label7.TabIndex = 0;
            this.Label7.Text = "Username";
            //
            //frmPasswordEncryptor
            //
            this.AutoScaleDimensions = new System.Drawing.SizeF(6f, 13f);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.ClientSize = new System.Drawing.Size(498, 427);
            this.Controls.Add(this.GroupBox5);
            this.Controls.Add(this.btnEncrypt);
            this.Controls.Add(this.btnExit);
            this.Controls.Add(this.GroupBox4);
            this.Controls.Add(this.GroupBox3);
            this.Controls.Add(this.GroupBox2);
            this.Controls.Add(this.GroupBox1);
            this.MaximizeBox = false;
            this.MinimizeBox = false;
            this.Name = "frmPasswordEncryptor";
            this.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen;
            this.Text = "Integration Software Password Encryptor";
            this.GroupBox1.ResumeLayout(false);
            this.GroupBox1.PerformLayout();
            this.GroupBox2.ResumeLayout(false);
            this.GroupBox2.PerformLayout();
            this.GroupBox3.ResumeLayout(false);
            this.GroupBox3.PerformLayout();
            this.GroupBox4.ResumeLayout(false);
            this.GroupBox4.PerformLayout();
            this.GroupBox5.ResumeLayout(false);
            this.GroupBox5.PerformLayout();
            this.ResumeLayout(false);
        }

        #endregion
        [System.Diagnostics.DebuggerNonUserCode()]
        protected override void Dispose(bool disposing)
        {
            try {
                if (disposing && components != null) {
                    components.Dispose();
                }
            } finally {
                base.Dispose(disposing);
            }
        }

        internal System.Windows.Forms.GroupBox GroupBox1;
        private System.Windows.Forms.Button _btnFolderSBX1;

        internal System.Windows.Forms.Button btnFolderSBX1 {
            get { return _btnFolderSBX1; }
            set {
                if (_btnFolderSBX1 != null) {
                    _btnFolderSBX1.Click -= btnFolderSBX1_Click;
                }
                _btnFolderSBX1 = value;
                if (_btnFolderSBX1 != null) {
                    _btnFolderSBX1.Click += btnFolderSBX1_Click;
                }
            }
        }
        internal System.Windows.Forms.TextBox txtSBX1Folder;
        internal System.Windows.Forms.Label Label3;
        internal System.Windows.Forms.GroupBox GroupBox2;
        internal System.Windows.Forms.GroupBox GroupBox3;
        internal System.Windows.Forms.GroupBox GroupBox4;
        internal System.Windows.Forms.TextBox txtPassword;
        internal System.Windows.Forms.TextBox txtUsername;
        internal System.Windows.Forms.Label Label2;
        internal System.Windows.Forms.Label Label1;
        internal System.Windows.Forms.FolderBrowserDialog FolderBrowserDialog1;
        private System.Windows.Forms.Button _btnFolderSBX2;

        internal System.Windows.Forms.Button btnFolderSBX2 {
            get { return _btnFolderSBX2; }
            set {
                if (_btnFolderSBX2 != null) {
                    _btnFolderSBX2.Click -= btnFolderSBX2_Click;
                }
                _btnFolderSBX2 = value;
                if (_btnFolderSBX2 != null) {
                    _btnFolderSBX2.Click += btnFolderSBX2_Click;
                }
            }
        }
        internal System.Windows.Forms.TextBox txtSBX2Folder;
        internal System.Windows.Forms.Label Label4;
        private System.Windows.Forms.Button _btnFolderSBX3;

        internal System.Windows.Forms.Button btnFolderSBX3 {
            get { return _btnFolderSBX3; }
            set {
                if (_btnFolderSBX3 != null) {
                    _btnFolderSBX3.Click -= btnFolderSBX3_Click;
                }
                _btnFolderSBX3 = value;
                if (_btnFolderSBX3 != null) {
                    _btnFolderSBX3.Click += btnFolderSBX3_Click;
                }
            }
        }
        internal System.Windows.Forms.TextBox txtSBX3Folder;
        internal System.Windows.Forms.Label Label5;
        private System.Windows.Forms.Button _btnExit;

        internal System.Windows.Forms.Button btnExit {
            get { return _btnExit; }
            set {
                if (_btnExit != null) {
                    _btnExit.Click -= btnExit_Click;
                }
                _btnExit = value;
                if (_btnExit != null) {
                    _btnExit.Click += btnExit_Click;
                }
            }
        }
        private System.Windows.Forms.Button _btnEncrypt;

        internal System.Windows.Forms.Button btnEncrypt {
            get { return _btnEncrypt; }
            set {
                if (_btnEncrypt != null) {
                    _btnEncrypt.Click -= btnEncrypt_Click;
                }
                _btnEncrypt = value;
                if (_btnEncrypt != null) {
                    _btnEncrypt.Click += btnEncrypt_Click;
                }
            }
        }
        internal System.Windows.Forms.GroupBox GroupBox5;
        internal System.Windows.Forms.TextBox txtWSPassword;
        internal System.Windows.Forms.TextBox txtWSUserName;
        internal System.Windows.Forms.Label Label6;
        internal System.Windows.Forms.Label Label7;
    }
}
