/*
 * Exercises XmlToJpk.Fa2ToJpkV7M2, which turns the FA (2) invoices of one taxpayer and month into
 * a JPK_V7M (2) document. The tests cover how each P_13/P_14 field lands in the register's K
 * fields and how the control sums and the whole-zloty declaration are computed. They check that a
 * net and its tax are written as a pair, how an EU buyer is shown, and how invoices that do not
 * belong to the taxpayer or do not parse are handled. They also cover a serialise-and-read-back
 * round trip and the tax office dictionary. Firm is the taxpayer throughout.
 */
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Xml.Serialization;
using Ksef.Invoices.Transformers.JpkVat;
using Ksef.Invoices.Transformers.JpkVat.Models;
using Ksef.Invoices.Transformers.JpkVat.XsdModels.JPKV7M2;
using Xunit;

namespace KsefInvoicesTests;

public class XmlToJpkTests
{
    /// <summary>
    /// Every conversion is for Firm, November 2026; the result carries the JPK in Value and any
    /// warnings in MessageLog.
    /// </summary>
    private static Ksef.Invoices.Parsers.JpkVatResult<JPK> Convert(params KsefInvoiceData[] invoices) =>
        XmlToJpk.Fa2ToJpkV7M2(new XmlToJpkRequest(Invoices.Firm, 11, 2026, invoices.ToList()));

    /// <summary>
    /// A sale has Firm as seller and Kwadrat as buyer, and Purchase swaps them, so both match the
    /// side the converter checks against the invoice type.
    /// </summary>
    private static KsefInvoiceData Sale(string number, string amounts) =>
        new(KsefInvoiceTypes.Sell, Invoices.Fa2(number, Invoices.Firm, Invoices.Kwadrat, amounts));

    private static KsefInvoiceData Purchase(string number, string amounts) =>
        new(KsefInvoiceTypes.Buy, Invoices.Fa2(number, Invoices.Kwadrat, Invoices.Firm, amounts));

    [Fact]
    public void Each_rate_of_a_sale_goes_to_its_K_fields()
    {
        var amounts = string.Join("", new[]
        {
            ("P_13_1", "100.00"), ("P_14_1", "23.00"), ("P_13_2", "200.00"), ("P_14_2", "16.00"), ("P_13_3", "300.00"), ("P_14_3", "15.00"),
            ("P_13_4", "1.00"), ("P_14_4", "0.04"), ("P_13_5", "2.00"), ("P_14_5", "0.40"), ("P_13_6_1", "10.00"), ("P_13_6_2", "20.00"),
            ("P_13_6_3", "30.00"), ("P_13_7", "40.00"), ("P_13_8", "50.00"), ("P_13_9", "60.00"), ("P_13_10", "70.00"), ("P_13_11", "80.00")
        }.Select(a => $"<{a.Item1}>{a.Item2}</{a.Item1}>"));

        var row = Convert(Sale("S/1", amounts)).Value.Ewidencja.SprzedazWiersz.Single();

        // The expected values pin each source field: 40 from P_13_7 in K_10, 60 from P_13_9 in
        // K_12, 10 from P_13_6_1 in K_13, 300/15 from P_13_3/P_14_3 in K_15/K_16, 200/16 in
        // K_17/K_18, 100/23 in K_19/K_20, 20 and 30 from P_13_6_2 and P_13_6_3 in K_21 and K_22,
        // and 80 from P_13_11 in the margin field; K_11's 110 matches no single input.
        Assert.Equal(new decimal[] { 40, 110, 60, 10, 300, 15, 200, 16, 100, 23, 20, 30, 80 },
            new[] { row.K_10, row.K_11, row.K_12, row.K_13, row.K_15, row.K_16, row.K_17, row.K_18, row.K_19, row.K_20, row.K_21, row.K_22, row.SprzedazVAT_Marza });
        // The Specified flags decide whether XmlSerializer writes an element at all, so they are
        // checked apart from the values.
        Assert.False(row.K_14Specified || row.K_23Specified || row.K_31Specified);
        Assert.True(row.K_19Specified && row.K_20Specified && row.SprzedazVAT_MarzaSpecified);
    }

    [Fact]
    public void Control_sums_count_the_rows_and_the_declaration_rounds_the_register_to_whole_zloty()
    {
        // Sales tax 23.12 + 46.00 + 0.84 gives PodatekNalezny 69.96, and purchase tax 230 + 4
        // gives 234, both unrounded. In the declaration the 23% net of 300.50 becomes 301, so a
        // half rounds up, and its tax of 69.12 becomes 69. The 8% net of 10.49 and its tax of 0.84
        // become 10 and 1. P_38 is then 1 + 69 = 70. As the input tax of 234 exceeds 70, P_51 is 0
        // and the difference of 164 goes to P_53 and P_62.
        var result = Convert(
            Sale("S/1", "<P_13_1>100.50</P_13_1><P_14_1>23.12</P_14_1>"),
            Sale("S/2", "<P_13_1>200.00</P_13_1><P_14_1>46.00</P_14_1><P_13_2>10.49</P_13_2><P_14_2>0.84</P_14_2>"),
            Purchase("Z/1", "<P_13_1>1000.00</P_13_1><P_14_1>230.00</P_14_1><P_13_2>50.00</P_13_2><P_14_2>4.00</P_14_2>"));
        var jpk = result.Value;
        var p = jpk.Deklaracja.PozycjeSzczegolowe;

        Assert.Equal(new[] { "1", "2" }, jpk.Ewidencja.SprzedazWiersz.Select(r => r.LpSprzedazy));
        Assert.Equal((2UL, 69.96m), (jpk.Ewidencja.SprzedazCtrl.LiczbaWierszySprzedazy, jpk.Ewidencja.SprzedazCtrl.PodatekNalezny));
        Assert.Equal((1UL, 234.00m), (jpk.Ewidencja.ZakupCtrl.LiczbaWierszyZakupow, jpk.Ewidencja.ZakupCtrl.PodatekNaliczony));
        Assert.Equal(new long[] { 10, 1, 301, 69, 311, 70, 1050, 234, 234 }, new[] { p.P_17, p.P_18, p.P_19, p.P_20, p.P_37, p.P_38, p.P_42, p.P_43, p.P_48 });
        Assert.Equal(("0", "164", "164"), (p.P_51, p.P_53, p.P_62));
        Assert.Empty(result.MessageLog);
    }

    [Fact]
    public void A_net_amount_and_its_VAT_are_written_together_when_either_is()
    {
        // Rounded to whole zloty, the taxes 0.45 and 0.37 become 0, yet P_16 and P_43 must still
        // be written beside their nets 9 and 2; the 10.00 net at P_13_2 with no tax must still
        // bring K_18 into the row.
        var jpk = Convert(
            Sale("S/5", "<P_13_3>9.00</P_13_3><P_14_3>0.45</P_14_3><P_13_2>10.00</P_13_2>"),
            Purchase("Z/1", "<P_13_1>1.63</P_13_1><P_14_1>0.37</P_14_1>")).Value;
        var row = jpk.Ewidencja.SprzedazWiersz.Single();
        var p = jpk.Deklaracja.PozycjeSzczegolowe;

        Assert.True(row.K_17Specified && row.K_18Specified);
        Assert.Equal((9L, 0L, 2L, 0L), (p.P_15, p.P_16, p.P_42, p.P_43));
        Assert.True(p.P_15Specified && p.P_16Specified && p.P_42Specified && p.P_43Specified);
        Assert.False(p.P_19Specified || p.P_20Specified || p.P_40Specified || p.P_41Specified);
        // Checked in the serialised text as well, since a zero whose Specified flag stayed false
        // would leave its element out.
        var xml = jpk.SerializeToXml(false).Value;
        Assert.Contains("<P_15>9</P_15><P_16>0</P_16>", xml);
        Assert.Contains("<P_42>2</P_42><P_43>0</P_43>", xml);
    }

    [Fact]
    public void A_sale_to_an_EU_buyer_carries_its_VAT_UE_number_and_country()
    {
        // The buyer's NIP is swapped for KodUE and NrVatUE; the row must split them into country
        // code and contractor number, while the 500.00 at P_13_6_2 lands in K_21.
        var invoice = Invoices.Fa2("S/UE", Invoices.Firm, Invoices.Kwadrat, "<P_13_6_2>500.00</P_13_6_2>")
            .Replace($"<NIP>{Invoices.Kwadrat}</NIP>", "<KodUE>DE</KodUE><NrVatUE>811907980</NrVatUE>");

        var row = Convert(new KsefInvoiceData(KsefInvoiceTypes.Sell, invoice)).Value.Ewidencja.SprzedazWiersz.Single();

        Assert.Equal(("DE", "811907980", 500.00m), (row.KodKrajuNadaniaTIN, row.NrKontrahenta, row.K_21));
    }

    [Fact]
    public void Invoices_where_the_NIP_is_not_seller_or_buyer_are_logged_and_unparsable_ones_left_out()
    {
        // The first invoice is a sale whose seller is Kwadrat, the second a purchase whose buyer
        // is a third NIP, and the third is not complete XML. The first two are still written as
        // one sale and one purchase row but are logged; only the unparsable one is left out.
        var result = Convert(
            new KsefInvoiceData(KsefInvoiceTypes.Sell, Invoices.Fa2("OBCA/1", Invoices.Kwadrat, "2860913907", "<P_13_1>10.00</P_13_1><P_14_1>2.30</P_14_1>")),
            new KsefInvoiceData(KsefInvoiceTypes.Buy, Invoices.Fa2("OBCA/2", Invoices.Kwadrat, "2860913907", "<P_13_1>10.00</P_13_1><P_14_1>2.30</P_14_1>")),
            new KsefInvoiceData(KsefInvoiceTypes.Buy, "<Faktura>"));

        // The parse message is cut to its first 34 characters, the fixed part ending after "Buy.
        // ". It is expected first, although its invoice came last.
        Assert.Equal(new[]
        {
            "Błąd parsowania faktury typu Buy. ",
            "W fakturze sprzedaży numer OBCA/1 wskazany podmiot o identyfikatorze 6260181591 nie jest \"sprzedawcą\"",
            "W fakturze zakupowej numer OBCA/2 wskazany podmiot o identyfikatorze 6260181591 nie jest \"kupującym\""
        }, result.MessageLog.Select(m => m.StartsWith("Błąd parsowania") ? m.Substring(0, 34) : m));
        Assert.Single(result.Value.Ewidencja.SprzedazWiersz);
        Assert.Single(result.Value.Ewidencja.ZakupWiersz);
        // With no address known for the taxpayer, Podmiot1 gets this fixed email.
        Assert.Equal("brak.email@dev.null", result.Value.Podmiot1.OsobaNiefizyczna.Email);
    }

    [Fact]
    public void The_serialised_JPK_reads_back_as_the_same_document()
    {
        // Both sample invoices are converted, serialised with indentation and read back with a
        // plain XmlSerializer. The declaration's P_38 is 345 + 16 = 361. The purchase tax of
        // 211.52 rounds to 212, so P_51 is 361 - 212 = 149.
        var jpk = Convert(
            new KsefInvoiceData(KsefInvoiceTypes.Sell, Invoices.Sample("FV_2026_11_001.xml")),
            new KsefInvoiceData(KsefInvoiceTypes.Buy, Invoices.Sample("K_123_11_2026.xml"))).Value;

        var xml = jpk.SerializeToXml(true);
        var read = (JPK)new XmlSerializer(typeof(JPK)).Deserialize(new StringReader(xml.Value));

        Assert.StartsWith("<?xml version=\"1.0\" encoding=\"utf-8\"?>", xml.Value);
        Assert.Equal(("6260181591", "Przykładowa Firma Sp. z o.o.", "biuro@przykladowa-firma.example"),
            (read.Podmiot1.OsobaNiefizyczna.NIP, read.Podmiot1.OsobaNiefizyczna.PelnaNazwa, read.Podmiot1.OsobaNiefizyczna.Email));
        Assert.Equal(("JPK_V7M (2)", (byte)11, 2026), (read.Naglowek.KodFormularza.KodSystemowy, read.Naglowek.Miesiac, read.Naglowek.Rok));
        var sale = read.Ewidencja.SprzedazWiersz.Single();
        Assert.Equal(("FV/2026/11/001", 1500.00m, 345.00m, new System.DateTime(2026, 11, 4)), (sale.DowodSprzedazy, sale.K_19, sale.K_20, sale.DataSprzedazy));
        Assert.Equal((1033.80m, 211.52m), (read.Ewidencja.ZakupWiersz.Single().K_42, read.Ewidencja.ZakupWiersz.Single().K_43));
        Assert.Equal((1700L, 361L, 149L.ToString()), (read.Deklaracja.PozycjeSzczegolowe.P_37, read.Deklaracja.PozycjeSzczegolowe.P_38, read.Deklaracja.PozycjeSzczegolowe.P_51));
    }

    [Fact]
    public void Tax_offices_list_every_office_with_its_code_and_name()
    {
        // The count, the first entry and the uniqueness of the codes guard against a changed or
        // truncated office list.
        var offices = XmlDictionaries.GetTaxOffices();

        Assert.Equal(400, offices.Count);
        Assert.Equal(new TaxOffice("0202", "URZĄD SKARBOWY W BOLESŁAWCU"), offices.First());
        Assert.Contains(new TaxOffice("1428", "URZĄD SKARBOWY W SOCHACZEWIE"), offices);
        Assert.Equal(offices.Count, offices.Select(o => o.Code).Distinct().Count());
    }
}
