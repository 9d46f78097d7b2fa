/*
 * Checks that the invoice text parses as XML and is an FA (2) form. It then runs the embedded XSLT
 * over it, passing the KSeF number and note as stylesheet parameters, and returns the HTML as a
 * string. The compiled stylesheet is built once, on first use, and shared by every later call.
 */
using System;
using System.IO;
using System.Xml;
using System.Xml.Xsl;
using Ksef.Invoices.XmlTransformers.Exceptions;

namespace Ksef.Invoices.XmlTransformers
{
    /// <summary>
    /// Renders an FA (2) invoice as one HTML page through the stylesheet Faktura.xslt embedded in
    /// this assembly.
    /// </summary>
    public static class XmlToHtmlTransformer
    {
        private const string Fa2Namespace = "http://crd.gov.pl/wzor/2023/06/29/12648/";

        /// <summary>
        /// Lazy uses its default thread-safe mode, so the stylesheet is compiled once even if the
        /// first calls run at the same time. If the resource is missing, the stream is null and
        /// XmlReader.Create throws; Lazy then rethrows that same exception on every access.
        /// </summary>
        private static readonly Lazy<XslCompiledTransform> Stylesheet = new(() =>
        {
            var transform = new XslCompiledTransform();
            using var stream = typeof(XmlToHtmlTransformer).Assembly.GetManifestResourceStream("Ksef.Invoices.XmlTransformers.Faktura.xslt");
            using var reader = XmlReader.Create(stream!);
            transform.Load(reader);
            return transform;
        });

        /// <summary>
        /// The KSeF number and the note are shown as given (escaped); null shows as empty.
        /// </summary>
        public static string Transform(string xml, string ksefNumber, string note)
        {
            var document = new XmlDocument();
            try
            {
                // Null becomes empty text, which LoadXml rejects with an XmlException, so null
                // input surfaces as InvalidInvoiceXmlException.
                document.LoadXml(xml ?? "");
            }
            catch (XmlException ex)
            {
                throw new InvalidInvoiceXmlException(ex.Message, ex);
            }

            var root = document.DocumentElement;
            var manager = new XmlNamespaceManager(document.NameTable);
            manager.AddNamespace("fa", Fa2Namespace);
            var systemCode = root?.SelectSingleNode("/fa:Faktura/fa:Naglowek/fa:KodFormularza/@kodSystemowy", manager)?.Value;
            if (systemCode != "FA (2)")
                throw new InvoiceVersionNotSupportedException($"Nieobsługiwana postać faktury: {root?.NamespaceURI} {systemCode}");

            var arguments = new XsltArgumentList();
            arguments.AddParam("ksefNumber", "", ksefNumber ?? "");
            arguments.AddParam("note", "", note ?? "");
            using var writer = new StringWriter();
            Stylesheet.Value.Transform(document, arguments, writer);
            return writer.ToString();
        }
    }
}
