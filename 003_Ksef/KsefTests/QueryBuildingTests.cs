/*
 * Checks how a DownloadInvoicesRequest becomes KSeF query requests. An issue-date range yields one
 * range query per subject, an acquisition range yields incremental queries, and an undefined date
 * type fails only when the queries are enumerated. Times are sent in UTC without fractional
 * seconds.
 */
using System;
using System.Linq;
using Ksef.Invoices.Services.Downloader;
using Ksef.Invoices.Services.Services.KsefInvoices;
using Xunit;

namespace KsefTests;

public class QueryBuildingTests
{
    /// <summary>
    /// Midnight at +01:00 is 23:00 the previous day in UTC, which is what the assertions expect.
    /// </summary>
    private static readonly DateTimeOffset From = new(2026, 11, 1, 0, 0, 0, TimeSpan.FromHours(1));
    private static readonly DateTimeOffset To = new(2026, 11, 30, 23, 59, 59, TimeSpan.FromHours(1));

    [Fact]
    public void An_issue_date_range_asks_each_of_the_four_subjects_in_UTC()
    {
        // Adding 7,000,000 ticks adds 0.7 s. The expected upper bound is still 22:59:59, which
        // shows the fraction is dropped rather than rounded up.
        var queries = new DownloadInvoicesRequest(From, To.AddTicks(7_000_000), InvoiceDateTypes.InvoicingDate).ToKsefQueryInvoicesRequest().ToList();

        // The order is fixed: subject1, subject2, subject3, then subjectAuthorized.
        Assert.Equal(new[] { "subject1", "subject2", "subject3", "subjectAuthorized" }, queries.Select(q => q.QueryCriteria.SubjectType.Name));
        var range = Assert.IsType<KsefQueryInvoicesRangeRequestCriteria>(queries[0].QueryCriteria);
        Assert.Equal(("range", "2026-10-31T23:00:00", "2026-11-30T22:59:59"), (range.Type, range.InvoicingDateFrom, range.InvoicingDateTo));
    }

    [Fact]
    public void An_acquisition_range_is_an_incremental_query()
    {
        var query = new DownloadInvoicesRequest(From, To, InvoiceDateTypes.AcquisitionTime).ToKsefQueryInvoicesRequest().First();

        var incremental = Assert.IsType<KsefQueryInvoicesIncrementalRequestCriteria>(query.QueryCriteria);
        // An incremental query carries only the lower bound in these assertions.
        Assert.Equal(("incremental", "2026-10-31T23:00:00"), (incremental.Type, incremental.AcquisitionTimestampThresholdFrom));
    }

    [Fact]
    public void An_unsupported_date_type_throws_when_the_queries_are_read()
    {
        // 7 is not a defined InvoiceDateTypes member. Creating the request and calling
        // ToKsefQueryInvoicesRequest must not throw yet.
        var queries = new DownloadInvoicesRequest(From, To, (InvoiceDateTypes)7).ToKsefQueryInvoicesRequest();

        // The exception appears only when the first query is read, because the queries are
        // produced lazily.
        Assert.Throws<ArgumentOutOfRangeException>(() => queries.First());
    }
}
