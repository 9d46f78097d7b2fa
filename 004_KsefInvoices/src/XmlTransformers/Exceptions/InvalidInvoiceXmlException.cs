using System;

namespace Ksef.Invoices.XmlTransformers.Exceptions
{
    /// <summary>
    /// The invoice text is not well-formed XML.
    /// </summary>
    public sealed class InvalidInvoiceXmlException : Exception
    {
        public InvalidInvoiceXmlException(string message, Exception innerException) : base(message, innerException)
        {
        }
    }

    /// <summary>
    /// The XML is not an invoice of the FA (2) form, the only one the view renders.
    /// </summary>
    public sealed class InvoiceVersionNotSupportedException : Exception
    {
        public InvoiceVersionNotSupportedException(string message) : base(message)
        {
        }
    }
}
