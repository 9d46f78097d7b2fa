/*
 * Turns any XML-serializable model into an XML string whose declaration names UTF-8. The ds, ns1
 * and ns2 prefixes are fixed for the namespaces it writes.
 */
using System.IO;
using System.Text;
using System.Xml.Serialization;

namespace Ksef.Invoices.Services.Helpers;

internal sealed class EncodedStringWriter : StringWriter
{
    public EncodedStringWriter(Encoding encoding)
    {
        Encoding = encoding;
    }

    /// <summary>
    /// StringWriter reports UTF-16 by default, and XmlSerializer copies this value into the XML
    /// declaration, so overriding it makes the output declare UTF-8.
    /// </summary>
    public override Encoding Encoding { get; }
}

internal static class SerializationHelper
{
    public static string Serialize<TModel>(this TModel model)
    {
        var serializer = new XmlSerializer(typeof(TModel));
        var namespaces = new XmlSerializerNamespaces();
        namespaces.Add("ds", "http://www.w3.org/2000/09/xmldsig#");
        namespaces.Add("ns1", "http://ksef.mf.gov.pl/schema/gtw/svc/online/types/2021/10/01/0001");
        namespaces.Add("ns2", "http://ksef.mf.gov.pl/schema/gtw/svc/types/2021/10/01/0001");
        using var stringWriter = new EncodedStringWriter(Encoding.UTF8);
        serializer.Serialize(stringWriter, model, namespaces);
        return stringWriter.ToString();
    }
}
