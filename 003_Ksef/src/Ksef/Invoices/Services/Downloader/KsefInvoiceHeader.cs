/*
 * Summarizes one invoice: its two reference numbers and its group, with net, VAT, gross, currency
 * and type all kept as strings.
 */
namespace Ksef.Invoices.Services.Downloader;

public sealed record KsefInvoiceHeader(
    string InvoiceReferenceNumber,
    string KsefReferenceNumber,
    KsefInvoiceGroups InvoiceGroup,
    string net,
    string vat,
    string gross,
    string currency,
    string invoiceType);
