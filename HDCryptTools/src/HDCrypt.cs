/*
 * Encrypts text to base64 and back with AES, using the SHA-256 hash of the given key bytes as the
 * 256-bit key. Encrypt writes a fresh random IV in front of the cipher text, and Decrypt reads the
 * first block back as the IV. Only the same key bytes restore the text.
 */
using System;
using System.IO;
using System.Security.Cryptography;
using System.Text;

namespace HDCryptTools
{
    /// <summary>
    /// AES-256 over UTF-8 text. The AES key is the SHA-256 of the given key bytes; a random IV
    /// stands in front of the cipher text, and the whole is base64.
    /// </summary>
    public static class HDCrypt
    {
        public static string Encrypt(string plainText, byte[] key)
        {
            using (var aes = CreateAes(key))
            {
                aes.GenerateIV();
                using (var output = new MemoryStream())
                {
                    // The IV is written unencrypted ahead of the cipher text so that Decrypt can
                    // recover it.
                    output.Write(aes.IV, 0, aes.IV.Length);
                    using (var crypto = new CryptoStream(output, aes.CreateEncryptor(), CryptoStreamMode.Write))
                    {
                        byte[] data = Encoding.UTF8.GetBytes(plainText);
                        crypto.Write(data, 0, data.Length);
                    }
                    // Read after the CryptoStream is disposed, because disposing writes the final
                    // padded block; read earlier, the last block would be missing.
                    return Convert.ToBase64String(output.ToArray());
                }
            }
        }

        internal static string Decrypt(string cipherText, byte[] key)
        {
            // Trim drops surrounding whitespace before base64 decoding; invalid base64 throws
            // FormatException.
            byte[] data = Convert.FromBase64String(cipherText.Trim());
            using (var aes = CreateAes(key))
            {
                // AES BlockSize is 128 bits, so the IV is the first 16 bytes.
                byte[] iv = new byte[aes.BlockSize / 8];
                Array.Copy(data, iv, iv.Length);
                aes.IV = iv;
                using (var input = new MemoryStream(data, iv.Length, data.Length - iv.Length))
                using (var crypto = new CryptoStream(input, aes.CreateDecryptor(), CryptoStreamMode.Read))
                using (var reader = new StreamReader(crypto, Encoding.UTF8))
                {
                    return reader.ReadToEnd();
                }
            }
        }

        private static Aes CreateAes(byte[] key)
        {
            var aes = Aes.Create();
            using (var sha = SHA256.Create())
            {
                // SHA-256 yields 32 bytes whatever the key length, which selects AES-256.
                aes.Key = sha.ComputeHash(key);
            }
            return aes;
        }
    }
}
