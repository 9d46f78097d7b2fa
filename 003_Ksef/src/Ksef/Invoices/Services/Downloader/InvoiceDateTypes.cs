namespace Ksef.Invoices.Services.Downloader;

/// <summary>
/// The date a download range applies to: the invoice's issue date or the time KSeF received it.
/// </summary>
public enum InvoiceDateTypes
{
    InvoicingDate,
    AcquisitionTime
}

/// <summary>
/// The taxpayer's side of an invoice, from the subject role it was queried as; Sell and Buy are the
/// database's inv_type 1 and 2.
/// </summary>
public enum KsefInvoiceGroups
{
    Sell = 1,
    Buy = 2,
    OtherEntity = 3,
    AuthorizedEntity = 4
}
