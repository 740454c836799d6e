using System;
using System.Security.Cryptography;
using System.Text;

namespace AP_Crypt
{
    /// <summary>
    /// TripleDES encryption of the texts that the licence, the installer and the user register keep.
    /// The key text is hashed with MD5 into a 16-byte TripleDES key; ECB keeps the result of one text
    /// and key the same each time, as AP_Edition needs (an encrypted date serves as a key).
    /// </summary>
    public static class DesCrypt
    {
        static TripleDES Create(string key)
        {
            var des = TripleDES.Create();
            using (var md5 = MD5.Create())
                des.Key = md5.ComputeHash(Encoding.UTF8.GetBytes(key));
            des.Mode = CipherMode.ECB;
            des.Padding = PaddingMode.PKCS7;
            return des;
        }

        public static string EncryptString(string text, string key)
        {
            using (var des = Create(key))
            {
                byte[] data = Encoding.UTF8.GetBytes(text);
                return Convert.ToBase64String(des.CreateEncryptor().TransformFinalBlock(data, 0, data.Length));
            }
        }

        public static string DecryptString(string text, string key)
        {
            using (var des = Create(key))
            {
                byte[] data = Convert.FromBase64String(text);
                return Encoding.UTF8.GetString(des.CreateDecryptor().TransformFinalBlock(data, 0, data.Length));
            }
        }
    }
}
