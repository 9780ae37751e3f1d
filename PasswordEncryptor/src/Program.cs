/*
 * Starts the Windows Forms message loop on the password encryptor form.
 */
using System;
using System.Windows.Forms;

namespace PasswordEncryptor {
    static class Program {
        [STAThread]
        static void Main() {
            Application.Run(new frmPasswordEncryptor());
        }
    }
}
