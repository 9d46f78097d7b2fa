/*
 * Pairs one invoice's header with its XML text, as a single downloaded invoice.
 */
namespace Ksef.Invoices.Services.Downloader;

public sealed record DownloadInvoiceResponse(KsefInvoiceHeader Header, string Xml);
