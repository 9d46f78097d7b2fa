using System;
using System.IO;
using System.Linq;
using System.Threading;
using KsefServer;
using Ksef.Invoices.Services;
using Ksef.Invoices.Services.Downloader;
using Ksef.Invoices.Services.KsefServices.KsefSessions;
using Ksef.Invoices.Services.Options;
using Microsoft.Extensions.DependencyInjection;
using Microsoft.Extensions.Logging;
using Microsoft.Extensions.Logging.Abstractions;
using Xunit;

namespace KsefTests;

public class SessionTests
{
    [Fact]
    public void A_stored_session_is_found_within_the_hour_and_an_older_one_is_deleted_from_the_file()
    {
        var now = DateTimeOffset.UtcNow;
        // The Guid makes each key unique, so entries left in the store file by earlier runs cannot
        // match. The timestamps are Unix milliseconds, 59 and 61 minutes back.
        var fresh = new KsefSession("fresh-" + Guid.NewGuid(), "token-1", now.AddMinutes(-59).ToUnixTimeMilliseconds());
        var old = new KsefSession("old-" + Guid.NewGuid(), "token-2", now.AddMinutes(-61).ToUnixTimeMilliseconds());
        var store = new FileSessionStore();
        store.StoreSession(fresh);
        store.StoreSession(old);

        // Both sessions are written before any read, so the file holds them side by side.
        Assert.Equal(fresh, store.GetStoredSession(fresh.Key).Value);
        // The first read of the 61-minute-old session reports it as expired.
        Assert.Equal("Session File Expired", store.GetStoredSession(old.Key).Error);
        var reread = new FileSessionStore();
        // A fresh store instance reads the file again. Getting "not found" instead of "expired"
        // shows that the expired entry was deleted from the file.
        Assert.Equal("Session not found", reread.GetStoredSession(old.Key).Error);
        Assert.True(reread.GetStoredSession(fresh.Key).IsSuccess);
    }

    /// <summary>The downloader as the program registers it, against the KSeF stand-in server.</summary>
    [Fact]
    public void A_stored_session_the_server_refuses_is_replaced_by_a_new_one()
    {
        var folder = AppDomain.CurrentDomain.BaseDirectory;
        using var server = new KsefStubServer(18556, "6260181591", "TOKEN", Path.Combine(folder, "SampleInvoices"), Path.Combine(folder, "Certificates"));
        server.Start();
        var options = new KsefOptions
        {
            BaseApiUrl = "http://127.0.0.1:18556/api",
            AuthIdentifierType = "onip",
            AuthIdentifierValue = "6260181591",
            AuthToken = "TOKEN",
            PublicCertificateFilePath = Path.Combine(folder, "Certificates", "env_test_publicKey.pem")
        };
        var services = new ServiceCollection()
            .AddSingleton<ILogger<IKsefInvoicesDownloader>>(NullLogger<IKsefInvoicesDownloader>.Instance)
            .AddKsefInvoicesServices()
            .AddPresentation()
            .BuildServiceProvider();
        var store = services.GetRequiredService<ISessionStore>();
        store.StoreSession(new KsefSession(options.ToSessionStoreKey(), "SESJA-SPOZA-SERWERA", DateTimeOffset.UtcNow.ToUnixTimeMilliseconds()));

        var result = services.GetRequiredService<IKsefInvoicesDownloader>()
            .DownloadInvoices(new DownloadInvoicesRequest(new DateTimeOffset(2026, 11, 1, 0, 0, 0, TimeSpan.Zero), new DateTimeOffset(2026, 11, 30, 23, 59, 59, TimeSpan.Zero), InvoiceDateTypes.InvoicingDate), options, CancellationToken.None)
            .Result;

        Assert.True(result.IsSuccess, result.IsFailure ? result.Error : "");
        // Sorted with ordinal comparison, so the check does not depend on the order of queries or
        // pages.
        Assert.Equal(new[] { "123/11/2026", "FV/2026/11/001", "FV/2026/11/002", "S/31/11/2026" }, result.Value.Select(i => i.Header.InvoiceReferenceNumber).OrderBy(n => n, StringComparer.Ordinal));
        // Shows that the refused token was replaced in the store by the one from the new session.
        Assert.NotEqual("SESJA-SPOZA-SERWERA", store.GetStoredSession(options.ToSessionStoreKey()).Value.Token);
    }
}
