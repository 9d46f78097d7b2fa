/*
 * A StringWriter that reports a caller-chosen Encoding, so an XML declaration written through it
 * names that encoding instead of UTF-16.
 */
using System.IO;
using System.Text;

namespace ePuap.Ksef.Cli.Helpers
{
    internal sealed class EncodedStringWriter : StringWriter
    {
        public override Encoding Encoding { get; }

        public EncodedStringWriter(Encoding encoding)
        {
            Encoding = encoding;
        }
    }
}
