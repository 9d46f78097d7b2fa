/*
 * Deserializes XML into T with the Deserialize extension. A null model becomes a failure with an
 * empty message, and any exception becomes a failure carrying its full text.
 */
#nullable enable

using System;
using Ksef.Invoices.Parsers.Serialization;

namespace Ksef.Invoices.Parsers;

public static class XmlParser
{
    public static InvoiceParsingResult<T> Parse<T>(string xml) where T : class
    {
        try
        {
            var model = xml.Deserialize<T>();
            return model != null
                ? InvoiceParsingResult.Success(model)
                : InvoiceParsingResult.Failure<T>("");
        }
        catch (Exception ex)
        {
            return InvoiceParsingResult.Failure<T>(ex.ToString());
        }
    }
}
