/*
 * Supplies invoice XML to the tests in two ways: fixed files read from the test output folder, and
 * FA (2) documents filled in from one template with a chosen number, seller, buyer and Fa amounts.
 * Firm is the taxpayer in the conversions, and Kwadrat is its counterpart. The amounts string goes
 * into Fa unescaped, so it must be well-formed elements; an empty string gives an invoice with no
 * amounts.
 */
using System;
using System.IO;

namespace KsefInvoicesTests;

/// <summary>The stand-in server's sample invoices, and FA (2) invoices made to order.</summary>
internal static class Invoices
{
    public const string Firm = "6260181591";
    public const string Kwadrat = "1830166138";

    /// <summary>
    /// The path is built from the application's base directory, so the SampleInvoices files must be
    /// copied next to the test binaries; a missing file throws.
    /// </summary>
    public static string Sample(string file) =>
        File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "SampleInvoices", file));

    /// <summary>An invoice with these parties and these Fa amounts (e.g. "<P_13_1>100.00</P_13_1>").</summary>
    public static string Fa2(string number, string seller, string buyer, string amounts) => $"""
        <?xml version="1.0" encoding="UTF-8"?>
        <Faktura xmlns="http://crd.gov.pl/wzor/2023/06/29/12648/">
          <Naglowek>
            <KodFormularza kodSystemowy="FA (2)" wersjaSchemy="1-0E">FA</KodFormularza>
            <WariantFormularza>2</WariantFormularza>
            <DataWytworzeniaFa>2026-11-03T08:00:00Z</DataWytworzeniaFa>
          </Naglowek>
          <Podmiot1><DaneIdentyfikacyjne><NIP>{seller}</NIP><Nazwa>Sprzedawca {seller}</Nazwa></DaneIdentyfikacyjne></Podmiot1>
          <Podmiot2><DaneIdentyfikacyjne><NIP>{buyer}</NIP><Nazwa>Nabywca {buyer}</Nazwa></DaneIdentyfikacyjne></Podmiot2>
          <Fa>
            <KodWaluty>PLN</KodWaluty>
            <P_1>2026-11-03</P_1>
            <P_2>{number}</P_2>
            {amounts}
          </Fa>
        </Faktura>
        """;
}
