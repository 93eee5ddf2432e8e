/*
 * Turns a string into Base64 AES ciphertext and back with a shared key; both methods build the
 * same 16-byte IV and fall back to the same built-in key for a null or empty key, so these must
 * stay in step for a round trip to work.
 */
using System.IO;
using System.Security.Cryptography;
using System.Text;


namespace e_grep
{
    public static class EncryptDecryptHelper
    {
        public static string EncryptString(string key, string plainText)
        {
            // See https://stackoverflow.com/questions/5850070/encrypt-with-c-sharp-and-decrypt-with-php
            // See https://docs.microsoft.com/en-us/dotnet/api/system.security.cryptography.aesmanaged?view=net-5.0
            byte[] iv = new byte[16];
            // Seit X64 wird immer AesCryptoServiceProvider anstelle von AesManaged zurückgegeben
            if (string.IsNullOrEmpty(key))
                key = @"PLACEHOLDER_KEY_32_CHARACTERS_00"; 
            byte[] array;
            using (Aes aes = Aes.Create())
            {
                // The key's UTF-8 length must be 16, 24 or 32 bytes, otherwise this setter throws;
                // a 32-character ASCII key gives AES-256.
                aes.Key = Encoding.UTF8.GetBytes(key);
                aes.IV = iv;

                ICryptoTransform encryptor = aes.CreateEncryptor(aes.Key, aes.IV);

                using (MemoryStream memoryStream = new MemoryStream())
                {
                    using (CryptoStream cryptoStream = new CryptoStream(memoryStream, encryptor, CryptoStreamMode.Write))
                    {
                        using (StreamWriter streamWriter = new StreamWriter(cryptoStream))
                        {
                            // With the default CBC mode and PKCS7 padding, "abc" becomes one
                            // 16-byte block, which Base64 turns into 24 characters.
                            streamWriter.Write(plainText);
                        }
                        // Read only after the writer is disposed, because closing it closes the
                        // CryptoStream and writes the final padded block; read earlier, the array
                        // could come up short.
                        array = memoryStream.ToArray();
                    }
                }
            }
            return System.Convert.ToBase64String(array);
        }

        public static string DecryptString(string key, string cipherText)
        {
            byte[] iv = new byte[16];
            // Throws FormatException if the input is not Base64, before any key handling.
            byte[] buffer = System.Convert.FromBase64String(cipherText);

            if (string.IsNullOrEmpty(key))
                key = @"PLACEHOLDER_KEY_32_CHARACTERS_00";

            using (Aes aes = Aes.Create())
            {
                aes.Key = Encoding.UTF8.GetBytes(key);
                aes.IV = iv;
                ICryptoTransform decryptor = aes.CreateDecryptor(aes.Key, aes.IV);

                using (MemoryStream memoryStream = new MemoryStream(buffer))
                {
                    using (CryptoStream cryptoStream = new CryptoStream(memoryStream, decryptor, CryptoStreamMode.Read))
                    {
                        using (StreamReader streamReader = new StreamReader(cryptoStream))
                        {
                            return streamReader.ReadToEnd();
                        }
                    }
                }
            }
        }
    }
}
