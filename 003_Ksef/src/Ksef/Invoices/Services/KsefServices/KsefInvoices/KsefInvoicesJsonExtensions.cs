/*
 * Adapts KSeF invoice query results to the program's own header type and sets how a subject is
 * written as JSON. ToInvoicesHeaders maps each header in a response and tags every one with the
 * invoice group that the queried subject stands for.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.Text.Json;
using System.Text.Json.Serialization;
using ePuap.Ksef.Cli.Services;
using Ksef.Invoices.Services.Downloader;

namespace Ksef.Invoices.Services.KsefServices.KsefInvoices;

internal class KsefInvoiceSubjectConverter : JsonConverter<KsefInvoiceSubject>
{
    public override KsefInvoiceSubject Read(ref Utf8JsonReader reader, Type typeToConvert, JsonSerializerOptions options)
    {
        return JsonSerializer.Deserialize<KsefInvoiceSubject>(ref reader, options);
    }

    /// <summary>
    /// Writes only the subject's Name as a JSON string, not the whole object.
    /// </summary>
    public override void Write(Utf8JsonWriter writer, KsefInvoiceSubject value, JsonSerializerOptions options)
    {
        writer.WriteStringValue(value.Name);
    }
}

internal static class KsefQueryInvoicesResponseExtensions
{
    /// <summary>
    /// Holds one entry for each of four subjects. A subject not found as a key makes the indexer in
    /// ToInvoiceHeader throw KeyNotFoundException.
    /// </summary>
    private static readonly Dictionary<KsefInvoiceSubject, KsefInvoiceGroups> SubjectTypeToInvoiceTypeMap = new()
    {
        [KsefInvoiceSubject.Subject1] = KsefInvoiceGroups.Sell,
        [KsefInvoiceSubject.Subject2] = KsefInvoiceGroups.Buy,
        [KsefInvoiceSubject.Subject3] = KsefInvoiceGroups.OtherEntity,
        [KsefInvoiceSubject.SubjectAuthorized] = KsefInvoiceGroups.AuthorizedEntity
    };

    public static KsefInvoiceHeader[] ToInvoicesHeaders(this KsefQueryInvoicesResponse response, KsefInvoiceSubject subject)
    {
        // A null invoiceHeaderList throws, and an empty one gives an empty array. For example,
        // querying with Subject2 marks every header as Buy.
        return response.invoiceHeaderList.Select(invoiceHeader => ToInvoiceHeader(invoiceHeader, subject)).ToArray();
    }

    private static KsefInvoiceHeader ToInvoiceHeader(Invoiceheaderlist invoiceHeader, KsefInvoiceSubject subject)
    {
        return new KsefInvoiceHeader(
            invoiceHeader.invoiceReferenceNumber,
            invoiceHeader.ksefReferenceNumber,
            SubjectTypeToInvoiceTypeMap[subject],
            invoiceHeader.net,
            invoiceHeader.vat,
            invoiceHeader.gross,
            invoiceHeader.currency,
            invoiceHeader.invoiceType);
    }
}
