using System;
using System.Security.Cryptography;
using System.Text;

namespace PasswordEncryptor {
    /// <summary>
    /// Encrypts the credentials written into the config files: AES with a key and IV derived
    /// from the key string, so the same text and key always give the same Base64 result.
    /// </summary>
    public class Crypto {
        public string Encrypt(string text, string key) {
            byte[] keyBytes = Encoding.UTF8.GetBytes(key);
            using (Aes aes = Aes.Create())
            using (SHA256 sha = SHA256.Create())
            using (MD5 md5 = MD5.Create()) {
                aes.Key = sha.ComputeHash(keyBytes);
                aes.IV = md5.ComputeHash(keyBytes);
                using (ICryptoTransform encryptor = aes.CreateEncryptor()) {
                    byte[] plain = Encoding.UTF8.GetBytes(text);
                    return Convert.ToBase64String(encryptor.TransformFinalBlock(plain, 0, plain.Length));
                }
            }
        }
    }
}
