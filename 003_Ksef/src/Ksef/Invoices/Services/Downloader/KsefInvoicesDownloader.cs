/*
 * Downloads every invoice of a date range from KSeF. It first puts the caller's options into a
 * shared options provider and builds the subject queries. It then tries the session stored under
 * the options' key. If that download fails, it deletes the stored session, opens a new one through
 * the challenge and token-init calls, stores it, and downloads once more. A download first pages
 * through each query, collecting headers, and then fetches each invoice's XML one by one. Any
 * failing call ends the whole download with that error, and nothing gathered before it is
 * returned.
 */
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Text;
using System.Threading;
using System.Threading.Tasks;
using CSharpFunctionalExtensions;
using Gtw.Svc.Online.Auth.Request;
using Gtw.Svc.Online.Types;
using Gtw.Svc.Types;
using Ksef.Invoices.Services.Helpers;
using Ksef.Invoices.Services.KsefServices;
using Ksef.Invoices.Services.KsefServices.KsefInvoices;
using Ksef.Invoices.Services.KsefServices.KsefSessions;
using Ksef.Invoices.Services.Options;
using Ksef.Invoices.Services.Services.KsefAuth;
using Ksef.Invoices.Services.Services.KsefInvoices;
using Microsoft.Extensions.DependencyInjection;
using Microsoft.Extensions.Logging;
using Org.BouncyCastle.Crypto;
using Org.BouncyCastle.Crypto.Encodings;
using Org.BouncyCastle.Crypto.Engines;
using Org.BouncyCastle.OpenSsl;
using Refit;

namespace Ksef.Invoices.Services.Downloader;

/// <summary>
/// Reuses the session stored for the options, or opens one with the auth token; then runs the four
/// subject queries page by page and downloads each invoice found.
/// </summary>
internal sealed class KsefInvoicesDownloader : IKsefInvoicesDownloader
{
    /// <summary>
    /// The paging loop stops once (page + 1) * 100 reaches numberOfElements. With 250 elements,
    /// pages 0, 1 and 2 are requested, giving 100, 200 and 300. With 0 elements, a single page is
    /// still requested.
    /// </summary>
    private const int PageSize = 100;

    private readonly IServiceProvider _services;
    /// <summary>
    /// The provider is shared with the KSeF clients. DownloadInvoices writes the caller's options
    /// into it before any client is resolved.
    /// </summary>
    private readonly KsefOptionsProvider _options;
    private readonly ISessionStore _sessionStore;
    private readonly ILogger<IKsefInvoicesDownloader> _logger;

    public KsefInvoicesDownloader(IServiceProvider services, KsefOptionsProvider options, ISessionStore sessionStore,
        ILogger<IKsefInvoicesDownloader> logger)
    {
        _services = services;
        _options = options;
        _sessionStore = sessionStore;
        _logger = logger;
    }

    /// <summary>
    /// A stored session that the server refuses is deleted and a new one is opened. The clients are
    /// resolved after the options are set, as their base address is read when they are created. The
    /// work continues off the caller's thread.
    /// </summary>
    public async Task<Result<IReadOnlyCollection<DownloadInvoiceResponse>>> DownloadInvoices(
        DownloadInvoicesRequest request, KsefOptions options, CancellationToken cancellationToken)
    {
        // This must run before GetRequiredService, because the clients read their base address
        // from these options when they are created.
        _options.Value = options;
        // ToList enumerates the queries here, so an undefined date type throws before any network
        // call. It also lets the same list be reused by the second download attempt.
        var queries = request.ToKsefQueryInvoicesRequest().ToList();
        var invoicesService = _services.GetRequiredService<IKsefInvoicesService>();

        var storedSession = _sessionStore.GetStoredSession(options.ToSessionStoreKey());
        if (storedSession.IsSuccess)
        {
            _logger.LogInformation("Używam zapisanej sesji KSeF");
            // Any failure leads to the session being discarded, not only a refused session: a
            // failed invoice fetch also triggers this.
            var result = await Download(invoicesService, queries, cancellationToken).ConfigureAwait(false);
            if (result.IsSuccess)
                return result;
            _logger.LogWarning("KSeF odrzucił zapisaną sesję: {Error}", result.Error);
            // Removes the session so that OpenSession below stores a replacement under the same
            // key.
            _sessionStore.DeleteSession(storedSession.Value);
        }

        // Runs when there was no stored session or the stored one failed. If opening fails, its
        // error is returned and no download is tried.
        var session = await OpenSession(options, cancellationToken).ConfigureAwait(false);
        if (session.IsFailure)
            return Result.Failure<IReadOnlyCollection<DownloadInvoiceResponse>>(session.Error);
        // Only one retry is made; a failure here is returned as is.
        return await Download(invoicesService, queries, cancellationToken).ConfigureAwait(false);
    }

    private async Task<Result<KsefSession>> OpenSession(KsefOptions options, CancellationToken cancellationToken)
    {
        var authService = _services.GetRequiredService<IKsefAuthService>();
        _logger.LogInformation("Otwieranie sesji KSeF dla {Type} {Identifier}", options.AuthIdentifierType, options.AuthIdentifierValue);
        var challengeRequest = new KsefAuthChallengeRequest
        {
            ContextIdentifier = new KsefAuthChallengeRequest.KsefContextIdentifier
            {
                Type = options.AuthIdentifierType,
                Identifier = options.AuthIdentifierValue
            }
        };

        // The challenge supplies the text and timestamp that go into the token request.
        var challenge = await Call(() => authService.AuthorisationChallenge(challengeRequest, cancellationToken), cancellationToken).ConfigureAwait(false);
        if (challenge.IsFailure)
            return Result.Failure<KsefSession>(challenge.Error);

        // The request is serialized before the call, so what is sent is its serialized form.
        var initRequest = ToInitSessionTokenRequest(options, challenge.Value).Serialize();
        var init = await Call(() => authService.InitToken(initRequest, cancellationToken), cancellationToken).ConfigureAwait(false);
        if (init.IsFailure)
            return Result.Failure<KsefSession>(init.Error);

        // Stamped with the current time in Unix milliseconds. The session store uses this time to
        // decide when the session has expired.
        var session = new KsefSession(options.ToSessionStoreKey(), init.Value.sessionToken.token, DateTimeOffset.UtcNow.ToUnixTimeMilliseconds());
        _sessionStore.StoreSession(session);
        _logger.LogInformation("Otwarto sesję KSeF {ReferenceNumber}", init.Value.referenceNumber);
        return session;
    }

    /// <summary>
    /// Builds the token session request. The encrypted text is the auth token, a pipe, and the
    /// challenge timestamp in Unix milliseconds, such as "TOKEN|" followed by that number. The form
    /// code value is fixed to "FA".
    /// </summary>
    private static InitSessionTokenRequest ToInitSessionTokenRequest(KsefOptions options, KsefAuthChallengeResponse challenge) =>
        new()
        {
            Context = new AuthorisationContextTokenType
            {
                Challenge = challenge.Challenge,
                Identifier = new SubjectIdentifierByCompanyType { Identifier = options.AuthIdentifierValue },
                DocumentType = new DocumentTypeType
                {
                    Service = ServiceType.KSeF,
                    FormCode = new FormCodeType
                    {
                        SystemCode = options.InvoiceFormSystemCode,
                        SchemaVersion = options.InvoiceFormSchemaVersion,
                        TargetNamespace = options.InvoiceFormTargetNamespace,
                        Value = "FA"
                    }
                },
                Token = EncryptToken($"{options.AuthToken}|{challenge.Timestamp.ToUnixTimeMilliseconds()}", options.PublicCertificateFilePath)
            }
        };

    /// <summary>
    /// RSA/ECB/PKCS#1 with the public key of the PEM file, then Base64.
    /// </summary>
    private static string EncryptToken(string text, string publicKeyPemPath)
    {
        // The PEM file is read again on every call. Its object must be a public key, or the cast
        // below fails.
        using var reader = File.OpenText(publicKeyPemPath);
        // PKCS#1 padding takes 11 bytes of the key's block, so the UTF-8 text must be at least 11
        // bytes shorter than the key modulus.
        var cipher = new Pkcs1Encoding(new RsaEngine());
        cipher.Init(true, (AsymmetricKeyParameter)new PemReader(reader).ReadObject());
        var bytes = Encoding.UTF8.GetBytes(text);
        // The whole text is encrypted as one block, with no chunking.
        return Convert.ToBase64String(cipher.ProcessBlock(bytes, 0, bytes.Length));
    }

    private async Task<Result<IReadOnlyCollection<DownloadInvoiceResponse>>> Download(
        IKsefInvoicesService service, IEnumerable<KsefQueryInvoicesRequest> queries, CancellationToken cancellationToken)
    {
        // Headers from all queries are collected before any invoice is fetched. A header returned
        // by two subject queries is fetched once for each query.
        var headers = new List<KsefInvoiceHeader>();
        foreach (var query in queries)
        {
            var subject = query.QueryCriteria.SubjectType;
            // Pages are zero-based; the log shows page + 1.
            for (var page = 0; ; page++)
            {
                _logger.LogInformation("Wyszukiwanie faktur ({Subject}), strona {Page}", subject.Name, page + 1);
                var response = await Call(() => service.QueryInvoices(query, PageSize, page, cancellationToken), cancellationToken).ConfigureAwait(false);
                if (response.IsFailure)
                    return Result.Failure<IReadOnlyCollection<DownloadInvoiceResponse>>(response.Error);
                // Each header is tagged with the subject of the query that found it.
                headers.AddRange(response.Value.ToInvoicesHeaders(subject));
                // The loop stops on the count reported by the server, not on an empty page.
                if ((page + 1) * PageSize >= response.Value.numberOfElements)
                    break;
            }
        }

        var invoices = new List<DownloadInvoiceResponse>();
        foreach (var header in headers)
        {
            _logger.LogInformation("Pobieranie faktury {KsefReferenceNumber}", header.KsefReferenceNumber);
            var xml = await Call(() => service.GetInvoice(header.KsefReferenceNumber, cancellationToken), cancellationToken).ConfigureAwait(false);
            if (xml.IsFailure)
                return Result.Failure<IReadOnlyCollection<DownloadInvoiceResponse>>(xml.Error);
            // The result keeps the header order: the query order first, then the page order.
            invoices.Add(new DownloadInvoiceResponse(header, xml.Value));
        }
        return invoices;
    }

    /// <summary>
    /// A cancelled download ends with OperationCanceledException; any other failure becomes the
    /// KSeF error's text.
    /// </summary>
    private async Task<Result<T>> Call<T>(Func<Task<ApiResponse<T>>> call, CancellationToken cancellationToken)
    {
        // KsefResponse.From turns the Refit response into a result. Its failures are logged here
        // as warnings before being converted.
        var result = await KsefResponse.From(call,
            onFailure: failure => _logger.LogWarning("KSeF: {Error}", failure.error),
            cancellationToken: cancellationToken).ConfigureAwait(false);
        // Checked after the call, so a cancellation that From reported as a failure still ends the
        // download with OperationCanceledException instead of an error result.
        cancellationToken.ThrowIfCancellationRequested();
        // On failure, only the error's ToString text reaches the caller.
        return result.IsSuccess ? Result.Success(result.Value) : Result.Failure<T>(result.Error.ToString());
    }
}
