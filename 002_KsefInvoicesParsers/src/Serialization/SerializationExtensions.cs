using System;
using System.Diagnostics;
using System.IO;
using System.Text;
using System.Xml;
using System.Xml.Serialization;

namespace Ksef.Invoices.Parsers.Serialization
{
    /// <summary>
    /// Set of methods to be used to serialize object ot string and deserialize back
    /// </summary>
    internal static class SerializationExtensions
    {
        /// <summary>
        /// Serializes object to UTF8 xml document.
        /// </summary>
        /// <typeparam name="TModel">Source object type</typeparam>
        /// <param name="model">Value to be serialized</param>
        /// <returns>Serialized object as in-memory string contents</returns>
        public static string Serialize<TModel>(this TModel model) where TModel : class
        {
            return Serialize(model, Encoding.UTF8);
        }

        /// <summary>
        /// Serializes object to xml document in the given encoding.
        /// </summary>
        /// <typeparam name="TModel">Source object type</typeparam>
        /// <param name="model">Value to be serialized</param>
        /// <param name="encoding">Wybrane kodowanie znaków</param>
        /// <returns>Serialized object as string contents</returns>
        public static string Serialize<TModel>(this TModel model, Encoding encoding) 
            where TModel : class
        {
            // A null model yields an empty string rather than an exception, and Deserialize cannot
            // read that back.
            if (model == null) return string.Empty;

            // StringWriter normally reports UTF-16; overriding Encoding makes the XML declaration
            // name the requested encoding, though the text itself stays a .NET string.
            using (var sw = new Utf8StringWriter(encoding))
            {
                try
                {
                    // Create<T>() takes the uncached overload, so a serializer is built on each
                    // call.
                    CachingXmlSerializerFactory.Create<TModel>().Serialize(sw, model);
                    return sw.ToString();
                }
                catch (InvalidOperationException ex)
                {
                    // Only serializer errors are logged here, and they are rethrown unchanged so
                    // the caller still sees the original exception.
                    Debug.WriteLine("Wystąpił błąd podczas przetwarzania pliku XML.{0}", ex.ToString());
                    throw;
                }
            }
        }
        
        /// <summary>
        /// Deserializes xml string to object mapped to the deserialized xml content
        /// </summary>
        /// <typeparam name="TModel">Destination object type</typeparam>
        /// <param name="xml">Xml serialized content of the destination object type</param>
        /// <returns>Deserialized object type</returns>
        public static TModel Deserialize<TModel>(this string xml)
        {
            return Deserialize<TModel>(xml, Encoding.UTF8);
        }

        /// <summary>
        /// Deserializes xml string to object mapped to the deserialized xml content
        /// </summary>
        /// <typeparam name="TModel">Destination object type</typeparam>
        /// <param name="xml">Xml serialized content of the destination object type</param>
        /// <param name="encoding">Encoding of deserialization</param>
        /// <returns>Deserialized object type</returns>
        public static TModel Deserialize<TModel>(this string xml, Encoding encoding)
        {
            return Deserialize<TModel>(xml, encoding, null, null);
        }

        /// <summary>
        /// Deserializes xml string to object mapped to the deserialized xml content
        /// </summary>
        /// <typeparam name="TModel">Destination object type</typeparam>
        /// <param name="xml">Xml serialized content of the destination object type</param>
        /// <param name="encoding">Encoding of deserialization</param>
        /// <param name="rootElement">XML root element name</param>
        /// <param name="rootNamespace">XML root element namespace name</param>
        /// <returns>Deserialized object type</returns>
        public static TModel Deserialize<TModel>(this string xml, Encoding encoding, string rootElement, string rootNamespace)
        {
            // The string is written to the stream in the encoding it is read back with.
            using (var stream = GenerateStreamFromString(xml, encoding))
            using (var reader = XmlReader.Create(new StreamReader(stream, encoding, false)))
            {
                // An empty or whitespace root name falls back to the type's own root mapping;
                // otherwise the given name and namespace override it.
                var serializer = string.IsNullOrWhiteSpace(rootElement) 
                    ? CachingXmlSerializerFactory.Create<TModel>()
                    : CachingXmlSerializerFactory.Create<TModel>(new XmlRootAttribute(rootElement) { Namespace = rootNamespace });

                try
                {
                    return (TModel)serializer.Deserialize(reader);
                }
                catch (InvalidOperationException ex)
                {
                    // Serializer errors become an ApplicationException that keeps only the
                    // message, so the inner exception and its stack trace are lost.
                    var message = $"Wystąpił błąd podczas przetwarzania pliku XML.{Environment.NewLine}Najprawdopodobniej plik jest w nieprawidłowym formacie.{Environment.NewLine}Błąd wewnętrzny: {ex.Message}";
                    throw new ApplicationException(message);
                }
            }
        }

        private static Stream GenerateStreamFromString(string stringText, Encoding encoding)
        {
            Stream stream = new MemoryStream();
            StreamWriter writer = new StreamWriter(stream, encoding);
            writer.Write(stringText);
            writer.Flush();
            // Rewinding is required, or the reader would start at the end and see no data.
            stream.Position = 0;
            return stream;
        }
    }

    /// <summary>
    /// Lets XmlSerializer write a declaration with a chosen encoding instead of StringWriter's
    /// fixed UTF-16.
    /// </summary>
    public class Utf8StringWriter : StringWriter
    {
        public Utf8StringWriter() : this(Encoding.UTF8)
        {
        }

        public Utf8StringWriter(Encoding encoding)
        {
            Encoding = encoding;
        }

        public override Encoding Encoding { get; }
    }
}
