/*
 * Turns a month's KSeF FA (2) invoice XML into a JPK_V7M (2) file. Each input is parsed, and parse
 * failures and seller/buyer mismatches go to a message log; the rest become sale or purchase
 * register rows. Amounts move from the invoice's P_13_x/P_14_x fields into the rows' K_ fields
 * through the SaleFields and PurchaseFields tables, set by reflection on property names. The rows
 * are then numbered and their control totals computed, and FillDeclaration rounds the register's
 * K_n sums into the declaration's P_n positions. Optional schema values travel with a matching
 * Specified flag, which SetAmounts, WritePairs and SetPosition keep in step with the values.
 */
using System;
using System.Collections.Generic;
using System.Globalization;
using System.Linq;
using Ksef.Invoices.Parsers;
using Ksef.Invoices.Parsers.XsdModels.Fa2;
using Ksef.Invoices.Transformers.JpkVat.Models;
using Ksef.Invoices.Transformers.JpkVat.XsdModels.JPKV7M2;

namespace Ksef.Invoices.Transformers.JpkVat;

public static class XmlToJpk
{
    /// <summary>
    /// Where each sale's amounts go: FA (2) P_13_x/P_14_x by rate into the register's K_ fields.
    /// P_13_8 (outside the country) includes the art. 100 services of P_13_9, as K_11 includes K_12.
    /// The taxi lump sum (P_13_4), OSS (P_13_5) and reverse charge (P_13_10) have no K_ field here.
    /// </summary>
    private static readonly (string Field, Func<FakturaFa, decimal> Amount)[] SaleFields =
    {
        ("K_10", fa => fa.P_13_7),
        ("K_11", fa => fa.P_13_8 + fa.P_13_9),
        ("K_12", fa => fa.P_13_9),
        ("K_13", fa => fa.P_13_6_1),
        ("K_15", fa => fa.P_13_3), ("K_16", fa => fa.P_14_3),
        ("K_17", fa => fa.P_13_2), ("K_18", fa => fa.P_14_2),
        ("K_19", fa => fa.P_13_1), ("K_20", fa => fa.P_14_1),
        ("K_21", fa => fa.P_13_6_2),
        ("K_22", fa => fa.P_13_6_3),
        ("SprzedazVAT_Marza", fa => fa.P_13_11),
    };

    /// <summary>
    /// A purchase's taxed net and VAT go to the other goods and services (K_42, K_43).
    /// </summary>
    private static readonly (string Field, Func<FakturaFa, decimal> Amount)[] PurchaseFields =
    {
        ("K_42", fa => fa.P_13_1 + fa.P_13_2 + fa.P_13_3 + fa.P_13_4 + fa.P_13_5),
        ("K_43", fa => fa.P_14_1 + fa.P_14_2 + fa.P_14_3 + fa.P_14_4 + fa.P_14_5),
    };

    /// <summary>
    /// The net amounts whose VAT follows them (K_15/K_16 … K_42/K_43, and the declaration's P_ of
    /// the same numbers): the schema takes both of a pair or neither.
    /// </summary>
    private static readonly int[] PairedNetFields = { 15, 17, 19, 23, 25, 27, 29, 31, 40, 42 };

    /// <summary>
    /// Builds the JPK_V7M (2) of the request's month: invoices that do not parse are logged and left
    /// out, the rest pass the seller/buyer check below; a sale becomes a SprzedazWiersz, a purchase a
    /// ZakupWiersz, and the declaration sums the register in whole złoty.
    /// </summary>
    public static JpkVatResult<JPK> Fa2ToJpkV7M2(XmlToJpkRequest request)
    {
        var errorLog = new List<string>();
        // The cast runs XmlParser.Parse on each invoice. ToList makes the parsing and the error
        // logging happen once, here, because the filter below and GetTaxPayer enumerate the list
        // again.
        var parsed = request.Invoices.Select(i => (KsefInvoiceParsedData<Faktura>)i).FilterInvalid(errorLog).ToList();
        var invoices = parsed.FilterOrLogWrongBuyerOrSeller(request.Nip, errorLog).ToList();

        var now = DateTime.UtcNow;
        var jpk = new JPK { Podmiot1 = invoices.GetTaxPayer(request.Nip) };
        // Drops the sub-second part of the current time: 12:00:05.734 becomes 12:00:05.
        jpk.Naglowek.DataWytworzeniaJPK = new DateTime(now.Ticks - now.Ticks % TimeSpan.TicksPerSecond, DateTimeKind.Utc);
        jpk.Naglowek.NazwaSystemu = "PelveZa";
        jpk.Naglowek.Rok = request.Year;
        jpk.Naglowek.Miesiac = (byte)request.Month;

        // Rows keep the order of the request's invoices, and an invoice whose type is neither Sell
        // nor Buy adds no row.
        foreach (var invoice in invoices.Select(i => (i.InvoiceType, Faktura: i.Invoice.Value)))
        {
            var seller = invoice.Faktura.Podmiot1.DaneIdentyfikacyjne;
            var buyer = invoice.Faktura.Podmiot2?.DaneIdentyfikacyjne;
            var fa = invoice.Faktura.Fa;
            if (invoice.InvoiceType == KsefInvoiceTypes.Sell)
            {
                // Podmiot2 may be absent, so the buyer is read with ?. and the number falls back
                // from NIP to NrVatUE to NrID. The sale date is written only when it is given and
                // differs from the issue date P_1.
                var row = new JPKEwidencjaSprzedazWiersz
                {
                    KodKrajuNadaniaTIN = buyer?.KodUESpecified == true ? buyer.KodUE.ToString() : null,
                    NrKontrahenta = buyer?.NIP ?? buyer?.NrVatUE ?? buyer?.NrID ?? "brak",
                    NazwaKontrahenta = buyer?.Nazwa ?? "brak",
                    DowodSprzedazy = fa.P_2,
                    DataWystawienia = fa.P_1,
                    DataSprzedazy = fa.P_6,
                    DataSprzedazySpecified = fa.P_6Specified && fa.P_6 != fa.P_1
                };
                // SetAmounts fills only the nonzero K_ fields and their pair partners before the
                // row is added.
                jpk.Ewidencja.SprzedazWiersz.Add(SetAmounts(row, SaleFields, fa));
            }
            else if (invoice.InvoiceType == KsefInvoiceTypes.Buy)
            {
                var row = new JPKEwidencjaZakupWiersz
                {
                    NrDostawcy = seller.NIP,
                    NazwaDostawcy = seller.Nazwa,
                    DowodZakupu = fa.P_2,
                    DataZakupu = fa.P_1
                };
                jpk.Ewidencja.ZakupWiersz.Add(SetAmounts(row, PurchaseFields, fa));
            }
        }

        var sales = jpk.Ewidencja.SprzedazWiersz;
        var purchases = jpk.Ewidencja.ZakupWiersz;
        // Numbering runs after every row is added, so each register counts 1, 2, 3… in list order.
        Number(sales);
        Number(purchases);
        // Tax due adds the VAT fields K_16 to K_34 listed here and subtracts K_35 and K_36. Fields
        // that were never written hold 0 and do not change the sum.
        jpk.Ewidencja.SprzedazCtrl = new JPKEwidencjaSprzedazCtrl
        {
            LiczbaWierszySprzedazy = (ulong)sales.Count,
            PodatekNalezny = sales.Sum(r => r.K_16 + r.K_18 + r.K_20 + r.K_24 + r.K_26 + r.K_28 + r.K_30 + r.K_32 + r.K_33 + r.K_34 - r.K_35 - r.K_36)
        };
        // Only K_43, the VAT that PurchaseFields writes, is summed for the purchase control total.
        jpk.Ewidencja.ZakupCtrl = new JPKEwidencjaZakupCtrl
        {
            LiczbaWierszyZakupow = (ulong)purchases.Count,
            PodatekNaliczony = purchases.Sum(r => r.K_43)
        };
        FillDeclaration(jpk.Deklaracja.PozycjeSzczegolowe, sales, purchases);

        return JpkVatResult.Success(jpk).WithMessageLog(errorLog);
    }

    /// <summary>
    /// P_n is the register's K_n total rounded to whole złoty (half away from zero), written only
    /// when not zero or when the other of its pair is written; the totals P_37, P_38, P_48 and the
    /// balance P_51/P_53/P_62 follow their descriptions in JPKDeklaracjaPozycjeSzczegolowe.
    /// </summary>
    private static void FillDeclaration(JPKDeklaracjaPozycjeSzczegolowe p,
        IEnumerable<JPKEwidencjaSprzedazWiersz> sales, IEnumerable<JPKEwidencjaZakupWiersz> purchases)
    {
        // Amount returns 0 for any K_n the row type lacks, so the loop can run the whole range
        // over sales, and 40–47 over purchases, without a list of the fields that exist.
        for (var n = 10; n <= 36; n++)
            SetPosition(p, n, sales.Sum(r => Amount(r, "K_" + n)));
        for (var n = 40; n <= 47; n++)
            SetPosition(p, n, purchases.Sum(r => Amount(r, "K_" + n)));
        // Rounding happens per position, so a pair can split. If K_19 totals 1000.40, P_19 is
        // 1000; if K_20 totals 0.30, it rounds to 0 and stays unset. WritePairs then marks P_20 as
        // written too.
        WritePairs(p, "P_");

        // Position yields 0 for any position that SetPosition left unset.
        long Sum(params int[] positions) => positions.Sum(n => Position(p, n));
        SetPosition(p, 37, Sum(10, 11, 13, 15, 17, 19, 21, 22, 23, 25, 27, 29, 31));
        // P_38 is assigned directly, so unlike the positions set through SetPosition it is stored
        // even when it is zero.
        p.P_38 = Sum(16, 18, 20, 24, 26, 28, 30, 32, 33, 34) - Sum(35, 36);
        SetPosition(p, 48, Sum(39, 41, 43, 44, 45, 46, 47));
        // With P_38 = 5000 and P_48 = 7000 the balance is −2000, so P_51 is "0" and P_53 and P_62
        // are 2000. A balance of 300 gives P_51 "300" and leaves P_53 and P_62 unset.
        var balance = p.P_38 - Position(p, 48);
        p.P_51 = Math.Max(balance, 0).ToString(CultureInfo.InvariantCulture);
        SetPosition(p, 53, Math.Max(-balance, 0));
        SetPosition(p, 62, Math.Max(-balance, 0));
    }

    /// <summary>
    /// Writes each nonzero amount of the table into T's property of that name and sets its
    /// Specified flag. Every name in the table must exist on T, since a null GetProperty result
    /// ends in a NullReferenceException. WritePairs runs last.
    /// </summary>
    private static T SetAmounts<T>(T row, IEnumerable<(string Field, Func<FakturaFa, decimal> Amount)> fields, FakturaFa fa)
    {
        foreach (var (field, amount) in fields)
        {
            var value = amount(fa);
            if (value == 0) continue;
            typeof(T).GetProperty(field)!.SetValue(row, value);
            typeof(T).GetProperty(field + "Specified")!.SetValue(row, true);
        }
        return WritePairs(row, "K_");
    }

    /// <summary>
    /// Where one of a pair of PairedNetFields is written, its partner is written too (as 0).
    /// </summary>
    private static T WritePairs<T>(T target, string prefix)
    {
        foreach (var n in PairedNetFields)
        {
            var net = typeof(T).GetProperty(prefix + n + "Specified");
            var vat = typeof(T).GetProperty(prefix + (n + 1) + "Specified");
            // A pair is skipped when T does not have both Specified properties, so one
            // PairedNetFields list serves sale rows, purchase rows and the declaration.
            if (net is null || vat is null) continue;
            // Only the Specified flags change; a partner that was never written keeps its default
            // value.
            var written = (bool)net.GetValue(target)! || (bool)vat.GetValue(target)!;
            net.SetValue(target, written);
            vat.SetValue(target, written);
        }
        return target;
    }

    /// <summary>
    /// Reads a row's property by name; a missing property or a null value gives 0.
    /// </summary>
    private static decimal Amount(object row, string field) =>
        (decimal?)row.GetType().GetProperty(field)?.GetValue(row) ?? 0;

    /// <summary>
    /// Serves both kinds of position. Convert.ToInt64 parses a text position with the invariant
    /// culture, and an unset text position, being null, counts as 0.
    /// </summary>
    private static long Position(JPKDeklaracjaPozycjeSzczegolowe p, int n) =>
        Convert.ToInt64(typeof(JPKDeklaracjaPozycjeSzczegolowe).GetProperty("P_" + n)!.GetValue(p) ?? 0L, CultureInfo.InvariantCulture);

    /// <summary>
    /// Positions are long with a Specified flag, or text; a zero is left unset.
    /// </summary>
    private static void SetPosition(JPKDeklaracjaPozycjeSzczegolowe p, int n, decimal value)
    {
        // Rounds half away from zero: 1234.50 gives 1235 and −0.50 gives −1. A value of 0.49 gives
        // 0, so the position stays unset.
        var whole = (long)Math.Round(value, 0, MidpointRounding.AwayFromZero);
        // The lookup runs before the zero check, so an unknown n throws even when the value is
        // zero.
        var property = typeof(JPKDeklaracjaPozycjeSzczegolowe).GetProperty("P_" + n)!;
        if (whole == 0) return;
        if (property.PropertyType == typeof(string))
            property.SetValue(p, whole.ToString(CultureInfo.InvariantCulture));
        else
        {
            property.SetValue(p, whole);
            typeof(JPKDeklaracjaPozycjeSzczegolowe).GetProperty(property.Name + "Specified")!.SetValue(p, true);
        }
    }

    /// <summary>
    /// Numbers are written as text starting at "1".
    /// </summary>
    private static void Number(IEnumerable<INumberedItem> rows)
    {
        var number = 0;
        foreach (var row in rows)
            row.SetNumber((++number).ToString(CultureInfo.InvariantCulture));
    }

    /// <summary>
    /// The implicit conversion parses the XML when a KsefInvoiceData is cast and keeps the invoice
    /// type next to the result, whether the parse failed or not.
    /// </summary>
    private record KsefInvoiceParsedData<T>(KsefInvoiceTypes InvoiceType, InvoiceParsingResult<T> Invoice) where T : class
    {
        public static implicit operator KsefInvoiceParsedData<T>(KsefInvoiceData data) =>
            new(data.InvoiceType, XmlParser.Parse<T>(data.XmlFromKsef));
    }

    private static IEnumerable<KsefInvoiceParsedData<Faktura>> FilterOrLogWrongBuyerOrSeller(
        this IEnumerable<KsefInvoiceParsedData<Faktura>> invoices, string taxIdentifier, ICollection<string> errorLog
        )
    {
        foreach (var i in invoices)
        {
            if (i.InvoiceType == KsefInvoiceTypes.Sell && invoices.GetTaxPayerFromSellerSide(taxIdentifier) is null)
            {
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

    private static IEnumerable<KsefInvoiceParsedData<Faktura>> FilterInvalid(
        this IEnumerable<KsefInvoiceParsedData<Faktura>> invoices, ICollection<string> errorLog)
    {
        foreach (var i in invoices)
        {
            // A failed parse is logged with the invoice type and the parser's message, and the
            // invoice is dropped. Because the method is lazy, the messages appear only as the
            // sequence is enumerated.
            if (i.Invoice.IsError)
                errorLog.Add($"Błąd parsowania faktury typu {i.InvoiceType}. {i.Invoice.ErrorMessage}");
            else
                yield return i;
        }
    }

    private static JPKPodmiot1 GetTaxPayer(this IEnumerable<KsefInvoiceParsedData<Faktura>> invoices, string taxIdentifier)
    {
        // The seller side is searched first, so when the identifier appears as both seller and
        // buyer, the seller's data wins. With no match on either side, an empty OsobaNiefizyczna
        // is returned.
        var taxPayer = invoices.GetTaxPayerFromSellerSide(taxIdentifier)
                 ?? invoices.GetTaxPayerFromBuyerSide(taxIdentifier)
                 ?? new JPKPodmiot1 { OsobaNiefizyczna = new() };

        // A placeholder fills the email when no contact entry gave a non-blank one.
        if (string.IsNullOrWhiteSpace(taxPayer.OsobaNiefizyczna.Email)) taxPayer.OsobaNiefizyczna.Email = "brak.email@dev.null";

        return taxPayer;
    }

    private static JPKPodmiot1 GetTaxPayerFromBuyerSide(this IEnumerable<KsefInvoiceParsedData<Faktura>> invoices,
        string taxIdentifier)
    {
        // The first Buy invoice whose buyer's NIP or NrID equals the identifier supplies the data.
        var subject = invoices
            .Where(i => i.InvoiceType == KsefInvoiceTypes.Buy)
            .Where(i => i.Invoice.Value?.Podmiot2?.DaneIdentyfikacyjne is not null)
            .Where(i => i.Invoice.Value.Podmiot2.DaneIdentyfikacyjne.NIP == taxIdentifier
                        || i.Invoice.Value.Podmiot2.DaneIdentyfikacyjne.NrID == taxIdentifier)
            .Select(i => i.Invoice.Value.Podmiot2)
            .FirstOrDefault();

        if (subject is null) return null;

        // Email and phone each come from the first contact entry with a non-blank value, which may
        // be two different entries.
        return new JPKPodmiot1
            {
                OsobaNiefizyczna = new()
                {
                    NIP = subject.DaneIdentyfikacyjne.NIP,
                    PelnaNazwa = subject.DaneIdentyfikacyjne.Nazwa,
                    Email = subject.DaneKontaktowe?.FirstOrDefault(k => !string.IsNullOrWhiteSpace(k.Email))?.Email,
                    Telefon = subject.DaneKontaktowe?.FirstOrDefault(k => !string.IsNullOrWhiteSpace(k.Telefon))?.Telefon
                }
            };
    }

    private static JPKPodmiot1 GetTaxPayerFromSellerSide(this IEnumerable<KsefInvoiceParsedData<Faktura>> invoices,
        string taxIdentifier)
    {
        // Unlike the buyer side, only the seller's NIP is compared with the identifier.
        var subject = invoices
            .Where(i => i.InvoiceType == KsefInvoiceTypes.Sell)
            .Where(i => i.Invoice.Value?.Podmiot1?.DaneIdentyfikacyjne is not null)
            .Where(i => i.Invoice.Value.Podmiot1.DaneIdentyfikacyjne.NIP == taxIdentifier)
            .Select(i => i.Invoice.Value.Podmiot1)
            .FirstOrDefault();

        if (subject is null) return null;

        return new JPKPodmiot1
            {
                OsobaNiefizyczna = new()
                {
                    NIP = subject.DaneIdentyfikacyjne.NIP,
                    PelnaNazwa = subject.DaneIdentyfikacyjne.Nazwa,
                    Email = subject.DaneKontaktowe?.FirstOrDefault(k => !string.IsNullOrWhiteSpace(k.Email))?.Email,
                    Telefon = subject.DaneKontaktowe?.FirstOrDefault(k => !string.IsNullOrWhiteSpace(k.Telefon))?.Telefon
                }
            };
    }
}
