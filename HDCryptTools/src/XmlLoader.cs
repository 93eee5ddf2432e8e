using System;
using System.Net;
using System.Security;
using System.Text;
using System.Xml;

namespace HDCryptTools
{
    /// <summary>
    /// Loads settings and game report files: plain XML, compressed XML ("&lt;HD&gt;...&lt;/HD&gt;")
    /// or "[HD]" followed by the encrypted compressed XML, the key being MAGIC_COLOR.
    /// </summary>
    public static class XmlLoader
    {
        private const string EncryptedMarker = "[HD]";

        public static SecureString MAGIC_COLOR { get; set; }

        /// <summary>
        /// Text that is not XML, or cannot be decrypted or uncompressed, gives an empty document
        /// (no root element) instead of an exception.
        /// </summary>
        public static XmlDocument LoadXmlDoc(string xml, bool allowEncrypted, bool allowCompressed)
        {
            try
            {
                string text = xml.TrimStart('\uFEFF', ' ', '\r', '\n', '\t');
                if (allowEncrypted && text.StartsWith(EncryptedMarker))
                {
                    byte[] key = Encoding.UTF8.GetBytes(new NetworkCredential("", MAGIC_COLOR).Password);
                    text = HDCrypt.Decrypt(text.Substring(EncryptedMarker.Length), key);
                }

                var compressed = new clsCompressedString(new UTF8Encoding(false), "HD");
                if (allowCompressed && text.StartsWith(compressed.PrefixForCompressedString))
                {
                    compressed.Compressed = text;
                    text = compressed.UnCompressed;
                }

                var doc = new XmlDocument();
                doc.XmlResolver = null;
                doc.LoadXml(text.TrimStart('\uFEFF'));
                return doc;
            }
            catch (Exception)
            {
                return new XmlDocument();
            }
        }
    }
}
