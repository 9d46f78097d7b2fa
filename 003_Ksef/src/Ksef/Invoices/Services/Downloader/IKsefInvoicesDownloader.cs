using System.Collections.Generic;
using System.Threading;
using System.Threading.Tasks;
using CSharpFunctionalExtensions;
using Ksef.Invoices.Services.Options;

namespace Ksef.Invoices.Services.Downloader;

/// <summary>
/// Downloads the invoices of a date range from KSeF: each one's header and FA (2) XML.
/// </summary>
public interface IKsefInvoicesDownloader
{
    Task<Result<IReadOnlyCollection<DownloadInvoiceResponse>>> DownloadInvoices(
        DownloadInvoicesRequest request,
        KsefOptions options,
        CancellationToken cancellationToken);
}
