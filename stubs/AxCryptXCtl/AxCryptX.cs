// Stand-in for the CryptX ActiveX control's AxHost wrapper: there is no COM here, and Mono's
// AxHost throws "COM/ActiveX support is not implemented". It is a hidden control with what the
// form's designer sets, and Encrypt/Decrypt do real encryption with a .NET cipher (AES).
// No licence is checked or made here: the control's licence belongs to the native control.
using System;
using System.ComponentModel;
using System.Security.Cryptography;
using System.Text;
using System.Windows.Forms;

namespace AxCryptXCtl
{
    public class AxCryptX : Control, ISupportInitialize
    {
        private static readonly byte[] Key = new Rfc2898DeriveBytes("AxCryptX stand-in", Encoding.ASCII.GetBytes("CryptXCtl"), 1000).GetBytes(32);

        public AxHost.State OcxState { get; set; }

        public void BeginInit() { }

        public void EndInit() { }

        /// <summary>Encrypts the text; the result is printable (Base64 of IV and cipher text).</summary>
        public string Encrypt(string Data)
        {
            using (Aes aes = Aes.Create())
            {
                aes.Key = Key;
                byte[] plain = Encoding.UTF8.GetBytes(Data);
                byte[] cipher = aes.CreateEncryptor().TransformFinalBlock(plain, 0, plain.Length);
                byte[] result = new byte[aes.IV.Length + cipher.Length];
                aes.IV.CopyTo(result, 0);
                cipher.CopyTo(result, aes.IV.Length);
                return Convert.ToBase64String(result);
            }
        }

        /// <summary>Reverses Encrypt; text that Encrypt did not make throws.</summary>
        public string Decrypt(string Data)
        {
            byte[] data = Convert.FromBase64String(Data);
            using (Aes aes = Aes.Create())
            {
                aes.Key = Key;
                byte[] iv = new byte[aes.BlockSize / 8];
                Array.Copy(data, iv, iv.Length);
                aes.IV = iv;
                byte[] plain = aes.CreateDecryptor().TransformFinalBlock(data, iv.Length, data.Length - iv.Length);
                return Encoding.UTF8.GetString(plain);
            }
        }
    }
}
