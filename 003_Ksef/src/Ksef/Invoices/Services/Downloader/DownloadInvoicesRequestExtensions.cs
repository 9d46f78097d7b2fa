/*
 * Turns one download request into KSeF invoice queries, one for each of four subject types. The
 * public iterator passes each subject through a switch on the request's date type. The switch
 * builds either an incremental criteria on acquisition timestamps or a range criteria on invoicing
 * dates. Both criteria format their two dates the same way, as UTC text.
 */
using System;
using System.Collections.Generic;
using System.Globalization;
using Ksef.Invoices.Services.KsefServices;
using Ksef.Invoices.Services.Services.KsefInvoices;

namespace Ksef.Invoices.Services.Downloader;

internal static class DownloadInvoicesRequestExtensions
{
    /// <summary>
    /// Queries are yielded in a fixed order: Subject1, Subject2, Subject3, then SubjectAuthorized.
    /// Because this is an iterator, nothing is built and nothing is thrown until the caller
    /// enumerates it.
    /// </summary>
    public static IEnumerable<KsefQueryInvoicesRequest> ToKsefQueryInvoicesRequest(
        this DownloadInvoicesRequest request)
    {
        yield return ToKsefQueryInvoicesRequest(request, KsefInvoiceSubject.Subject1);
        yield return ToKsefQueryInvoicesRequest(request, KsefInvoiceSubject.Subject2);
        yield return ToKsefQueryInvoicesRequest(request, KsefInvoiceSubject.Subject3);
        yield return ToKsefQueryInvoicesRequest(request, KsefInvoiceSubject.SubjectAuthorized);
    }

    /// <summary>
    /// Any date type other than InvoicingDate or AcquisitionTime throws
    /// ArgumentOutOfRangeException, and that happens when the first query is enumerated.
    /// </summary>
    private static KsefQueryInvoicesRequest ToKsefQueryInvoicesRequest(
        DownloadInvoicesRequest request,
        KsefInvoiceSubject subject) =>
        request.InvoiceDateType switch
        {
            InvoiceDateTypes.InvoicingDate => ToKsefQueryInvoicesByInvoicingDateCriteria(request, subject),
            InvoiceDateTypes.AcquisitionTime => ToKsefQueryInvoicesByAcquisitionTimeCriteria(request, subject),
            _ => throw new ArgumentOutOfRangeException(nameof(request.InvoiceDateType), string.Format("{0} is not supported", request.InvoiceDateType))
        };

    private static KsefQueryInvoicesRequest ToKsefQueryInvoicesByAcquisitionTimeCriteria(
        DownloadInvoicesRequest request,
        KsefInvoiceSubject subject)
    {
        // DateFrom and DateTo are copied as given, with no check that DateFrom comes before
        // DateTo.
        var incremental = new KsefQueryInvoicesIncrementalRequestCriteria
        {
            AcquisitionTimestampThresholdFrom = FormatDate(request.DateFrom),
            AcquisitionTimestampThresholdTo = FormatDate(request.DateTo),
            SubjectType = subject
        };

        return new KsefQueryInvoicesRequest(incremental);
    }

    private static KsefQueryInvoicesRequest ToKsefQueryInvoicesByInvoicingDateCriteria(
        DownloadInvoicesRequest request,
        KsefInvoiceSubject subject)
    {
        var range = new KsefQueryInvoicesRangeRequestCriteria
        {
            InvoicingDateFrom = FormatDate(request.DateFrom),
            InvoicingDateTo = FormatDate(request.DateTo),
            SubjectType = subject
        };

        return new KsefQueryInvoicesRequest(range);
    }

    /// <summary>
    /// Converts to UTC first, then drops the offset and any fractional seconds. For example,
    /// 01:30:15.9 at +02:00 becomes 23:30:15 on the previous UTC day.
    /// </summary>
    private static string FormatDate(DateTimeOffset date) =>
        date.UtcDateTime.ToString("yyyy-MM-dd'T'HH:mm:ss", CultureInfo.InvariantCulture);
}
