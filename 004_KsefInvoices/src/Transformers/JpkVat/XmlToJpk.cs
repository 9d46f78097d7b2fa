using System.Collections.Generic;
using System.Linq;
using Ksef.Invoices.Parsers;
using Ksef.Invoices.Parsers.XsdModels.Fa2;
using Ksef.Invoices.Transformers.JpkVat.Models;
using Ksef.Invoices.Transformers.JpkVat.XsdModels.JPKV7M2;
using JpkPodmiot1 = Ksef.Invoices.Transformers.JpkVat.XsdModels.JPKV7M2.JPKPodmiot1;

namespace Ksef.Invoices.Transformers.JpkVat;

public static class XmlToJpk
{
    /// <summary>
    /// Converting a KsefInvoiceData to this record parses its XML right away, so each conversion
    /// parses the invoice again.
    /// </summary>
    private record KsefInvoiceParsedData<T>(KsefInvoiceTypes InvoiceType, InvoiceParsingResult<T> Invoice) where T : class
    {
        public static implicit operator KsefInvoiceParsedData<T>(KsefInvoiceData data) =>
            new(data.InvoiceType, XmlParser.Parse<T>(data.XmlFromKsef));
    }

    /// <summary>
    /// The seller and buyer lookups search the whole sequence, not just the current invoice, so one
    /// matching invoice of that type is enough for every invoice of that type. Each lookup
    /// enumerates the sequence again.
    /// </summary>
    private static IEnumerable<KsefInvoiceParsedData<Faktura>> FilterOrLogWrongBuyerOrSeller(
        this IEnumerable<KsefInvoiceParsedData<Faktura>> invoices, string taxIdentifier, ICollection<string> errorLog
        )
    {
        foreach (var i in invoices)
        {
            // Sell and Buy mismatches are only logged and the invoice is still returned. An
            // invoice is dropped only when no invoice on either side matches.
            if (i.InvoiceType == KsefInvoiceTypes.Sell && invoices.GetTaxPayerFromSellerSide(taxIdentifier) is null)
            {
                // Value! assumes parsing succeeded, so FilterInvalid must run before this filter.
                errorLog.Add("W fakturze sprzedaży numer " + i.Invoice.Value!.Fa.P_2 + " wskazany podmiot o identyfikatorze " + taxIdentifier + " nie jest \"sprzedawcą\"");
            }
            else if (i.InvoiceType == KsefInvoiceTypes.Buy && invoices.GetTaxPayerFromBuyerSide(taxIdentifier) is null)
            {
                errorLog.Add("W fakturze zakupowej numer " + i.Invoice.Value!.Fa.P_2 + " wskazany podmiot o identyfikatorze " + taxIdentifier + " nie jest \"kupującym\"");
            }
            else if ((invoices.GetTaxPayerFromSellerSide(taxIdentifier) ?? invoices.GetTaxPayerFromBuyerSide(taxIdentifier)) is null)
            {
                errorLog.Add("W fakturze numer " + i.Invoice.Value!.Fa.P_2 + " nie znaleziono podmiotu o identyfikatorze " + taxIdentifier);
                continue;
            }
            yield return i;
        }
    }

    /// <summary>
    /// Parse failures are logged and skipped, so later steps can read Invoice.Value.
    /// </summary>
    private static IEnumerable<KsefInvoiceParsedData<Faktura>> FilterInvalid(
        this IEnumerable<KsefInvoiceParsedData<Faktura>> invoices, ICollection<string> errorLog)
    {
        foreach (var i in invoices)
        {
            if (i.Invoice.IsError)
                errorLog.Add($"Błąd parsowania faktury typu {i.InvoiceType}. {i.Invoice.ErrorMessage}");
            else
                yield return i;
        }
    }

    private static JpkPodmiot1 GetTaxPayer(this IEnumerable<KsefInvoiceParsedData<Faktura>> invoices, string taxIdentifier)
    {
        // The seller side wins when the identifier appears on both sides. If neither side matches,
        // the result is an empty entity rather than null.
        var tp = invoices.GetTaxPayerFromSellerSide(taxIdentifier)
                 ?? invoices.GetTaxPayerFromBuyerSide(taxIdentifier)
                 ?? new JpkPodmiot1 { OsobaNiefizyczna = new() };

        // A blank email is replaced with a placeholder, so the returned entity always has a
        // non-empty Email.
        if (string.IsNullOrWhiteSpace(tp.OsobaNiefizyczna.Email)) tp.OsobaNiefizyczna.Email = "brak.email@dev.null";

        return tp;
    }

    private static JpkPodmiot1 GetTaxPayerFromBuyerSide(this IEnumerable<KsefInvoiceParsedData<Faktura>> invoices,
        string taxIdentifier)
    {
        var p = invoices
            .Where(i => i.InvoiceType == KsefInvoiceTypes.Buy)
            .Where(i => i.Invoice.Value?.Podmiot2?.DaneIdentyfikacyjne is not null)
            .Where(i => i.Invoice.Value.Podmiot2.DaneIdentyfikacyjne.NIP == taxIdentifier
                        || i.Invoice.Value.Podmiot2.DaneIdentyfikacyjne.NrID == taxIdentifier)
            .Select(i => i.Invoice.Value.Podmiot2)
            .FirstOrDefault();

        if (p is null) return null;

        return new JpkPodmiot1
            {
                OsobaNiefizyczna = new()
                {
                    NIP = p.DaneIdentyfikacyjne.NIP,
                    PelnaNazwa = p.DaneIdentyfikacyjne.Nazwa,
                    Email = p.DaneKontaktowe?.FirstOrDefault(k => !string.IsNullOrWhiteSpace(k.Email))?.Email,
                    Telefon = p.DaneKontaktowe?.FirstOrDefault(k => !string.IsNullOrWhiteSpace(k.Telefon))?.Telefon
                }
            };
    }

    private static JpkPodmiot1 GetTaxPayerFromSellerSide(this IEnumerable<KsefInvoiceParsedData<Faktura>> invoices,
        string taxIdentifier)
    {
        var p = invoices
            .Where(i => i.InvoiceType == KsefInvoiceTypes.Sell)
            .Where(i => i.Invoice.Value?.Podmiot1?.DaneIdentyfikacyjne is not null)
            .Where(i => i.Invoice.Value.Podmiot1.DaneIdentyfikacyjne.NIP == taxIdentifier)
            .Select(i => i.Invoice.Value.Podmiot1)
            .FirstOrDefault();

        if (p is null) return null;

        return new JpkPodmiot1
            {
                OsobaNiefizyczna = new()
                {
                    NIP = p.DaneIdentyfikacyjne.NIP,
                    PelnaNazwa = p.DaneIdentyfikacyjne.Nazwa,
                    Email = p.DaneKontaktowe?.FirstOrDefault(k => !string.IsNullOrWhiteSpace(k.Email))?.Email,
                    Telefon = p.DaneKontaktowe?.FirstOrDefault(k => !string.IsNullOrWhiteSpace(k.Telefon))?.Telefon
                }
            };
    }
}
