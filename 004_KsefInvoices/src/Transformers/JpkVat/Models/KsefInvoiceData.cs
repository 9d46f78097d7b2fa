using System.Collections.Generic;

namespace Ksef.Invoices.Transformers.JpkVat.Models
{
    /// <summary>
    /// Side of the invoice for the taxpayer; the values are the database's inv_type.
    /// </summary>
    public enum KsefInvoiceTypes
    {
        Sell = 1,
        Buy = 2
    }

    /// <summary>
    /// One invoice to convert: its side and its FA (2) XML as downloaded from KSeF.
    /// </summary>
    public sealed record KsefInvoiceData(KsefInvoiceTypes InvoiceType, string XmlFromKsef);

    /// <summary>
    /// The taxpayer's NIP, the JPK period and the invoices to put in its register.
    /// </summary>
    public sealed record XmlToJpkRequest(string Nip, int Month, int Year, List<KsefInvoiceData> Invoices);
}
