/*
 * Checks XmlToHtmlTransformer.Transform, which takes invoice XML, a KSeF number and a note. Text
 * that does not parse and XML of any form but FA (2) are rejected with two distinct exceptions.
 * The page built from a sample invoice must show its parties, rows, per-rate sums, payment data,
 * KSeF number and note.
 */
using Ksef.Invoices.XmlTransformers;
using Ksef.Invoices.XmlTransformers.Exceptions;
using Xunit;

namespace KsefInvoicesTests;

public class XmlToHtmlTransformerTests
{
    [Fact]
    public void Text_that_is_not_XML_throws_InvalidInvoiceXmlException() =>
        Assert.Throws<InvalidInvoiceXmlException>(() => XmlToHtmlTransformer.Transform("<Faktura>", "", ""));

    /// <summary>
    /// One case is an FA (1) invoice in its own namespace and the other is a well-formed root that
    /// is no invoice; both must give the version exception rather than the parse one.
    /// </summary>
    [Theory]
    [InlineData("<Faktura xmlns=\"http://crd.gov.pl/wzor/2021/11/29/11089/\"><Naglowek><KodFormularza kodSystemowy=\"FA (1)\">FA</KodFormularza></Naglowek></Faktura>")]
    [InlineData("<Zamowienie/>")]
    public void XML_of_another_form_throws_InvoiceVersionNotSupportedException(string xml) =>
        Assert.Throws<InvoiceVersionNotSupportedException>(() => XmlToHtmlTransformer.Transform(xml, "", ""));

    [Fact]
    public void The_page_shows_the_parties_rows_sums_per_rate_payment_KSeF_number_and_escaped_note()
    {
        var html = XmlToHtmlTransformer.Transform(Invoices.Sample("FV_2026_11_001.xml"), "6260181591-20261105-ABCDEF012345-0C", "<b>pilne</b>");
        // Each run of whitespace becomes one space, so the expected fragments do not depend on how
        // the HTML is indented.
        var text = System.Text.RegularExpressions.Regex.Replace(html, @"\s+", " ");

        Assert.Contains("Faktura nr FV/2026/11/001", text);
        Assert.Contains("NIP: 1830166138", text);
        Assert.Contains("<td>Książka \"Podstawy księgowości\"</td> <td>szt.</td> <td class=\"kwota\">4</td> <td class=\"kwota\">50.00</td> <td class=\"kwota\">200.00</td> <td>8</td>", text);
        // Removing the space between tags as well lets the rate table's cells be matched with no
        // gaps between them.
        Assert.Contains("<td>23% / 22%</td><td class=\"kwota\">1500.00</td><td class=\"kwota\">345.00</td>", text.Replace("> <", "><"));
        Assert.Contains("<td>8% / 7%</td><td class=\"kwota\">200.00</td><td class=\"kwota\">16.00</td>", text.Replace("> <", "><"));
        Assert.DoesNotContain("<td>5%</td>", text);
        Assert.Contains("Razem do zapłaty: 2061.00", text);
        Assert.Contains("Termin płatności: 2026-11-19", text);
        Assert.Contains("Rachunek: 73105000861000009731234567", text);
        Assert.Contains("6260181591-20261105-ABCDEF012345-0C", text);
        // The note is passed in as markup and must come out HTML-escaped, not as a tag.
        Assert.Contains("&lt;b&gt;pilne&lt;/b&gt;", text);
    }

    [Fact]
    public void An_EU_buyer_is_shown_with_its_VAT_UE_number()
    {
        // Replacing the buyer's NIP with KodUE and NrVatUE makes it an EU buyer; the page joins
        // country code and number after "NIP: ".
        var invoice = Invoices.Fa2("S/UE", Invoices.Firm, Invoices.Kwadrat, "")
            .Replace($"<NIP>{Invoices.Kwadrat}</NIP>", "<KodUE>DE</KodUE><NrVatUE>811907980</NrVatUE>");

        Assert.Contains("NIP: DE811907980<br>", XmlToHtmlTransformer.Transform(invoice, "", ""));
    }
}
