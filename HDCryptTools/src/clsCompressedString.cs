/*
 * Converts between a text and a compressed form: deflated bytes of the text in base64, wrapped in
 * an optional prefix and suffix. To compress, set UnCompressed and read Compressed; the text is
 * encoded with the constructor's encoding, deflated, base64-encoded and wrapped. To uncompress,
 * set Compressed; the markers are stripped and the data is decoded and inflated into UnCompressed.
 * UnCompressed is the only stored text, so Compressed is rebuilt from it on every read.
 */
using System;
using System.IO;
using System.IO.Compression;
using System.Text;

namespace HDCryptTools
{
    /// <summary>
    /// A text and its compressed form: the text in the given encoding, deflated, in base64,
    /// between PrefixForCompressedString and SuffixForCompressedString (with a tag "HD":
    /// "&lt;HD&gt;...&lt;/HD&gt;").
    /// </summary>
    public class clsCompressedString
    {
        private readonly Encoding _encoding;

        public clsCompressedString(Encoding encoding)
        {
            _encoding = encoding;
        }

        public clsCompressedString(Encoding encoding, string tag) : this(encoding)
        {
            PrefixForCompressedString = "<" + tag + ">";
            SuffixForCompressedString = "</" + tag + ">";
        }

        public string PrefixForCompressedString { get; set; } = "";
        public string SuffixForCompressedString { get; set; } = "";

        public string UnCompressed { get; set; }

        public string Compressed
        {
            get
            {
                using (var output = new MemoryStream())
                {
                    // The DeflateStream must be disposed before output.ToArray(), or the last
                    // compressed block is not flushed into output. A null UnCompressed is
                    // compressed as an empty string.
                    using (var deflate = new DeflateStream(output, CompressionLevel.Optimal))
                    {
                        byte[] data = _encoding.GetBytes(UnCompressed ?? "");
                        deflate.Write(data, 0, data.Length);
                    }
                    return PrefixForCompressedString + Convert.ToBase64String(output.ToArray()) + SuffixForCompressedString;
                }
            }
            set
            {
                // Each marker is removed only when it is present, so bare base64 with no markers
                // is accepted too.
                string text = value.Trim();
                if (!string.IsNullOrEmpty(PrefixForCompressedString) && text.StartsWith(PrefixForCompressedString))
                    text = text.Substring(PrefixForCompressedString.Length);
                if (!string.IsNullOrEmpty(SuffixForCompressedString) && text.EndsWith(SuffixForCompressedString))
                    text = text.Substring(0, text.Length - SuffixForCompressedString.Length);

                // Text that is not base64 or not deflate data throws here, before UnCompressed is
                // assigned, so UnCompressed keeps its old value.
                using (var input = new MemoryStream(Convert.FromBase64String(text)))
                using (var deflate = new DeflateStream(input, CompressionMode.Decompress))
                using (var reader = new StreamReader(deflate, _encoding))
                {
                    UnCompressed = reader.ReadToEnd();
                }
            }
        }
    }
}
