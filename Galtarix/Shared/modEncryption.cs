using System;
using System.Security.Cryptography;
using System.Text;

namespace Galtarix.Shared
{
    /// <summary>
    /// Symmetric encryption of stored secrets (AES-256-CBC, key and IV derived from the given key
    /// with PBKDF2, text as Base64). The same text and key always give the same cipher text, so
    /// cipher texts can be compared. An empty text stays empty.
    /// </summary>
    public static class modEncryption
    {
        private static readonly byte[] Salt = Encoding.ASCII.GetBytes("Galtarix.Shared.modEncryption");
        private const int Iterations = 1000;

        /// <summary>
        /// Encrypts <paramref name="text"/> in place. On failure the text stays as it is,
        /// <paramref name="error"/> (which holds the caller's message) gets the reason appended,
        /// and false is returned; on success <paramref name="error"/> is emptied.
        /// </summary>
        /// <param name="options">Reserved, 0.</param>
        public static bool Encrypt(ref string text, string key, int options, ref string error)
        {
            try
            {
                if (!string.IsNullOrEmpty(text))
                {
                    using (Aes aes = CreateAes(key))
                    using (ICryptoTransform encryptor = aes.CreateEncryptor())
                    {
                        byte[] plain = Encoding.UTF8.GetBytes(text);
                        text = Convert.ToBase64String(encryptor.TransformFinalBlock(plain, 0, plain.Length));
                    }
                }
                error = string.Empty;
                return true;
            }
            catch (Exception ex)
            {
                error = error + " " + ex.Message;
                return false;
            }
        }

        /// <summary>
        /// Decrypts <paramref name="text"/> in place; failure is reported as in Encrypt.
        /// </summary>
        public static bool Decrypt(ref string text, string key, ref string error)
        {
            try
            {
                if (!string.IsNullOrEmpty(text))
                {
                    using (Aes aes = CreateAes(key))
                    using (ICryptoTransform decryptor = aes.CreateDecryptor())
                    {
                        byte[] cipher = Convert.FromBase64String(text);
                        text = Encoding.UTF8.GetString(decryptor.TransformFinalBlock(cipher, 0, cipher.Length));
                    }
                }
                error = string.Empty;
                return true;
            }
            catch (Exception ex)
            {
                error = error + " " + ex.Message;
                return false;
            }
        }

        private static Aes CreateAes(string key)
        {
            Aes aes = Aes.Create();
            using (Rfc2898DeriveBytes derived = new Rfc2898DeriveBytes(key ?? string.Empty, Salt, Iterations))
            {
                aes.Key = derived.GetBytes(32);
                aes.IV = derived.GetBytes(16);
            }
            aes.Mode = CipherMode.CBC;
            aes.Padding = PaddingMode.PKCS7;
            return aes;
        }
    }
}
