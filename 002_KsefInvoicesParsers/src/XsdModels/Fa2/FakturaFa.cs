/*
 * Maps the Fa element of an FA (2) invoice for XmlSerializer: totals per tax rate, the repeated
 * invoice lines, payment terms and the advance-invoice order. Reading fills one FakturaFa from the
 * element. Each repeated child element becomes one item of a collection, and optional children
 * become objects or stay null. For optional value-type elements, a companion XSpecified property
 * records whether the element was present. When an element is absent, its value stays at the type
 * default, so a 0 or DateTime.MinValue can mean "missing" rather than a real value.
 */
namespace Ksef.Invoices.Parsers.XsdModels.Fa2
{
    using System;
    using System.Collections.ObjectModel;
    using System.ComponentModel;
    using System.Xml.Serialization;
    using Ksef.Invoices.Parsers.XsdModels.Fa2.DefinicjeTypy;

    /// <summary>
    /// <para xml:lang="pl">Dane faktury: kwoty według stawek, wiersze, płatność i zamówienie</para>
    /// </summary>
    [SerializableAttribute]
    [XmlTypeAttribute("FakturaFa", Namespace = "http://crd.gov.pl/wzor/2023/06/29/12648/", AnonymousType = true)]
    public class FakturaFa
    {
        /// <summary>
        /// ISO 4217 code as written in the file; kept as text so every currency reads.
        /// </summary>
        [XmlElementAttribute("KodWaluty")]
        public string KodWaluty { get; set; }

        /// <summary>
        /// DataType "date" reads text such as 2026-11-15 with no time part. No Specified flag
        /// exists, so a missing P_1 reads as DateTime.MinValue and is always written back.
        /// </summary>
        [XmlElementAttribute("P_1", DataType = "date")]
        [Description("Data wystawienia")]
        public DateTime P_1 { get; set; }

        /// <summary>
        /// Kept as free text; nothing here checks its format or uniqueness.
        /// </summary>
        [XmlElementAttribute("P_2")]
        [Description("Kolejny numer faktury")]
        public string P_2 { get; set; }

        /// <summary>
        /// Stays DateTime.MinValue when absent; use P_6Specified to tell a missing date from a real
        /// one.
        /// </summary>
        [XmlElementAttribute("P_6", DataType = "date")]
        [Description("Data dokonania lub zakończenia dostawy towarów lub wykonania usługi")]
        public DateTime P_6 { get; set; }

        /// <summary>
        /// XmlSerializer sets this to true when P_6 is read and writes P_6 only when it is true.
        /// Setting P_6 without setting this flag drops the date on output.
        /// </summary>
        [XmlIgnore]
        public bool P_6Specified { get; set; }

        /// <summary>
        /// None of the amount pairs below has a Specified flag. An absent element reads as 0m and
        /// is always written, so a missing amount and a true zero cannot be told apart. Nothing in
        /// this class checks that the net and tax pairs match.
        /// </summary>
        [XmlElementAttribute("P_13_1")] [Description("Stawka podstawowa 22% albo 23%: netto")] public decimal P_13_1 { get; set; }
        [XmlElementAttribute("P_14_1")] [Description("Stawka podstawowa 22% albo 23%: podatek")] public decimal P_14_1 { get; set; }
        [XmlElementAttribute("P_13_2")] [Description("Stawka obniżona 8% albo 7%: netto")] public decimal P_13_2 { get; set; }
        [XmlElementAttribute("P_14_2")] [Description("Stawka obniżona 8% albo 7%: podatek")] public decimal P_14_2 { get; set; }
        [XmlElementAttribute("P_13_3")] [Description("Stawka obniżona 5%: netto")] public decimal P_13_3 { get; set; }
        [XmlElementAttribute("P_14_3")] [Description("Stawka obniżona 5%: podatek")] public decimal P_14_3 { get; set; }
        [XmlElementAttribute("P_13_4")] [Description("Ryczałt dla taksówek: netto")] public decimal P_13_4 { get; set; }
        [XmlElementAttribute("P_14_4")] [Description("Ryczałt dla taksówek: podatek")] public decimal P_14_4 { get; set; }
        [XmlElementAttribute("P_13_5")] [Description("Procedura szczególna OSS: netto")] public decimal P_13_5 { get; set; }
        [XmlElementAttribute("P_14_5")] [Description("Procedura szczególna OSS: podatek")] public decimal P_14_5 { get; set; }
        /// <summary>
        /// The 0% and exempt buckets have net amounts only, with no paired tax field.
        /// </summary>
        [XmlElementAttribute("P_13_6_1")] [Description("Stawka 0% w kraju")] public decimal P_13_6_1 { get; set; }
        [XmlElementAttribute("P_13_6_2")] [Description("Stawka 0%: wewnątrzwspólnotowa dostawa towarów")] public decimal P_13_6_2 { get; set; }
        [XmlElementAttribute("P_13_6_3")] [Description("Stawka 0%: eksport towarów")] public decimal P_13_6_3 { get; set; }
        [XmlElementAttribute("P_13_7")] [Description("Sprzedaż zwolniona od podatku")] public decimal P_13_7 { get; set; }
        [XmlElementAttribute("P_13_8")] [Description("Dostawa towarów i usług poza terytorium kraju")] public decimal P_13_8 { get; set; }
        [XmlElementAttribute("P_13_9")] [Description("Usługi, o których mowa w art. 100 ust. 1 pkt 4 ustawy")] public decimal P_13_9 { get; set; }
        [XmlElementAttribute("P_13_10")] [Description("Odwrotne obciążenie")] public decimal P_13_10 { get; set; }
        [XmlElementAttribute("P_13_11")] [Description("Procedura marży")] public decimal P_13_11 { get; set; }

        /// <summary>
        /// Read as is; nothing here sums the P_13 and P_14 fields to check it.
        /// </summary>
        [XmlElementAttribute("P_15")]
        [Description("Kwota należności ogółem")]
        public decimal P_15 { get; set; }

        /// <summary>
        /// The setter is private, so the serializer fills the collection created here by adding
        /// each FaWiersz element in document order. An invoice with no lines gives an empty
        /// collection, not null.
        /// </summary>
        [XmlElementAttribute("FaWiersz")]
        public Collection<FakturaFaFaWiersz> FaWiersz { get; private set; } = new Collection<FakturaFaFaWiersz>();

        /// <summary>
        /// Null when the invoice has no Platnosc element.
        /// </summary>
        [XmlElementAttribute("Platnosc")]
        public FakturaFaPlatnosc Platnosc { get; set; }

        /// <summary>
        /// Null unless a Zamowienie element is present.
        /// </summary>
        [XmlElementAttribute("Zamowienie")]
        public FakturaFaZamowienie Zamowienie { get; set; }
    }

    /// <summary>
    /// <para xml:lang="pl">Szczegółowe pozycje faktury</para>
    /// </summary>
    [SerializableAttribute]
    [XmlTypeAttribute("FakturaFaFaWiersz", Namespace = "http://crd.gov.pl/wzor/2023/06/29/12648/", AnonymousType = true)]
    public class FakturaFaFaWiersz
    {
        /// <summary>
        /// Line number kept as text, exactly as written in the file.
        /// </summary>
        [XmlElementAttribute("NrWierszaFa")] public string NrWierszaFa { get; set; }
        /// <summary>
        /// Per-line date; stays DateTime.MinValue unless P_6ASpecified is true.
        /// </summary>
        [XmlElementAttribute("P_6A", DataType = "date")] public DateTime P_6A { get; set; }
        [XmlIgnore] public bool P_6ASpecified { get; set; }
        [XmlElementAttribute("P_7")] [Description("Nazwa towaru lub usługi")] public string P_7 { get; set; }
        [XmlElementAttribute("GTIN")] public string GTIN { get; set; }
        [XmlElementAttribute("PKWiU")] public string PKWiU { get; set; }
        [XmlElementAttribute("CN")] public string CN { get; set; }
        [XmlElementAttribute("PKOB")] public string PKOB { get; set; }
        [XmlElementAttribute("P_8A")] [Description("Miara")] public string P_8A { get; set; }
        /// <summary>
        /// Quantity reads as 0m when absent; only P_8BSpecified tells a missing quantity from a
        /// zero one.
        /// </summary>
        [XmlElementAttribute("P_8B")] [Description("Ilość")] public decimal P_8B { get; set; }
        [XmlIgnore] public bool P_8BSpecified { get; set; }
        [XmlElementAttribute("P_9A")] [Description("Cena jednostkowa netto")] public decimal P_9A { get; set; }
        [XmlIgnore] public bool P_9ASpecified { get; set; }
        [XmlElementAttribute("P_9B")] [Description("Cena jednostkowa brutto")] public decimal P_9B { get; set; }
        [XmlIgnore] public bool P_9BSpecified { get; set; }
        [XmlElementAttribute("P_10")] [Description("Kwota opustów")] public decimal P_10 { get; set; }
        [XmlIgnore] public bool P_10Specified { get; set; }
        /// <summary>
        /// Net value; a 0 is only meaningful when P_11Specified is true.
        /// </summary>
        [XmlElementAttribute("P_11")] [Description("Wartość sprzedaży netto")] public decimal P_11 { get; set; }
        [XmlIgnore] public bool P_11Specified { get; set; }
        [XmlElementAttribute("P_11A")] [Description("Wartość sprzedaży brutto")] public decimal P_11A { get; set; }
        [XmlIgnore] public bool P_11ASpecified { get; set; }
        [XmlElementAttribute("P_11Vat")] [Description("Kwota podatku")] public decimal P_11Vat { get; set; }
        [XmlIgnore] public bool P_11VatSpecified { get; set; }
        /// <summary>
        /// When P_12 is absent, the enum still holds its default Item23, which is 0. A line without
        /// a rate therefore looks like a 23% line unless P_12Specified is checked first.
        /// </summary>
        [XmlElementAttribute("P_12")] [Description("Stawka podatku")] public TStawkaPodatku P_12 { get; set; }
        /// <summary>
        /// Set by the serializer when P_12 is present; it must be true for P_12 to be written.
        /// </summary>
        [XmlIgnore] public bool P_12Specified { get; set; }
        /// <summary>
        /// Defaults to Item1 even when absent, so read it only when P_12_Zal_15Specified is true.
        /// </summary>
        [XmlElementAttribute("P_12_Zal_15")] public TWybor1 P_12_Zal_15 { get; set; }
        [XmlIgnore] public bool P_12_Zal_15Specified { get; set; }
        [XmlElementAttribute("KwotaAkcyzy")] public decimal KwotaAkcyzy { get; set; }
        [XmlIgnore] public bool KwotaAkcyzySpecified { get; set; }
        /// <summary>
        /// For string properties the serializer also honours the Specified flag. A GTU value set
        /// without GTUSpecified = true is not written.
        /// </summary>
        [XmlElementAttribute("GTU")] public string GTU { get; set; }
        [XmlIgnore] public bool GTUSpecified { get; set; }
        [XmlElementAttribute("Procedura")] public string Procedura { get; set; }
        [XmlIgnore] public bool ProceduraSpecified { get; set; }
        /// <summary>
        /// Kept as a string, so the rate's decimal format is preserved exactly as written.
        /// </summary>
        [XmlElementAttribute("KursWaluty")] public string KursWaluty { get; set; }
        [XmlIgnore] public bool KursWalutySpecified { get; set; }
    }

    /// <summary>
    /// <para xml:lang="pl">Warunki płatności</para>
    /// </summary>
    [SerializableAttribute]
    [XmlTypeAttribute("FakturaFaPlatnosc", Namespace = "http://crd.gov.pl/wzor/2023/06/29/12648/", AnonymousType = true)]
    public class FakturaFaPlatnosc
    {
        /// <summary>
        /// No Specified flag, so DataZaplaty is always written and reads as DateTime.MinValue when
        /// absent.
        /// </summary>
        [XmlElementAttribute("DataZaplaty", DataType = "date")]
        [Description("Data zapłaty")]
        public DateTime DataZaplaty { get; set; }

        /// <summary>
        /// Each TerminPlatnosci element becomes one item, in document order. The collection is
        /// empty, not null, when there are none.
        /// </summary>
        [XmlElementAttribute("TerminPlatnosci")]
        public Collection<FakturaFaPlatnoscTerminPlatnosci> TerminPlatnosci { get; private set; } = new Collection<FakturaFaPlatnoscTerminPlatnosci>();

        /// <summary>
        /// Bank accounts gather here in document order; an empty collection means none were given.
        /// </summary>
        [XmlElementAttribute("RachunekBankowy")]
        public Collection<TRachunekBankowy> RachunekBankowy { get; private set; } = new Collection<TRachunekBankowy>();
    }

    [SerializableAttribute]
    [XmlTypeAttribute("FakturaFaPlatnoscTerminPlatnosci", Namespace = "http://crd.gov.pl/wzor/2023/06/29/12648/", AnonymousType = true)]
    public class FakturaFaPlatnoscTerminPlatnosci
    {
        /// <summary>
        /// A missing Termin reads as DateTime.MinValue.
        /// </summary>
        [XmlElementAttribute("Termin", DataType = "date")]
        [Description("Termin płatności")]
        public DateTime Termin { get; set; }
    }

    /// <summary>
    /// <para xml:lang="pl">Zamówienie lub umowa (dla faktury zaliczkowej)</para>
    /// </summary>
    [SerializableAttribute]
    [XmlTypeAttribute("FakturaFaZamowienie", Namespace = "http://crd.gov.pl/wzor/2023/06/29/12648/", AnonymousType = true)]
    public class FakturaFaZamowienie
    {
        /// <summary>
        /// Order lines collect in document order; the private setter means the serializer adds to
        /// this instance.
        /// </summary>
        [XmlElementAttribute("ZamowienieWiersz")]
        public Collection<FakturaFaZamowienieZamowienieWiersz> ZamowienieWiersz { get; private set; } = new Collection<FakturaFaZamowienieZamowienieWiersz>();
    }

    [SerializableAttribute]
    [XmlTypeAttribute("FakturaFaZamowienieZamowienieWiersz", Namespace = "http://crd.gov.pl/wzor/2023/06/29/12648/", AnonymousType = true)]
    public class FakturaFaZamowienieZamowienieWiersz
    {
        [XmlElementAttribute("NrWierszaZam")] public string NrWierszaZam { get; set; }
        [XmlElementAttribute("P_7Z")] public string P_7Z { get; set; }
        [XmlElementAttribute("GTINZ")] public string GTINZ { get; set; }
        [XmlElementAttribute("PKWiUZ")] public string PKWiUZ { get; set; }
        [XmlElementAttribute("CNZ")] public string CNZ { get; set; }
        [XmlElementAttribute("PKOBZ")] public string PKOBZ { get; set; }
        [XmlElementAttribute("P_8AZ")] public string P_8AZ { get; set; }
        /// <summary>
        /// Ordered quantity; 0m when absent, so check P_8BZSpecified.
        /// </summary>
        [XmlElementAttribute("P_8BZ")] public decimal P_8BZ { get; set; }
        [XmlIgnore] public bool P_8BZSpecified { get; set; }
        [XmlElementAttribute("P_9AZ")] public decimal P_9AZ { get; set; }
        [XmlIgnore] public bool P_9AZSpecified { get; set; }
        [XmlElementAttribute("P_11NettoZ")] public decimal P_11NettoZ { get; set; }
        [XmlIgnore] public bool P_11NettoZSpecified { get; set; }
        [XmlElementAttribute("P_11VatZ")] public decimal P_11VatZ { get; set; }
        [XmlIgnore] public bool P_11VatZSpecified { get; set; }
        /// <summary>
        /// As with P_12 on invoice lines, an absent rate reads as Item23. P_12ZSpecified decides
        /// whether the value was present.
        /// </summary>
        [XmlElementAttribute("P_12Z")] public TStawkaPodatku P_12Z { get; set; }
        [XmlIgnore] public bool P_12ZSpecified { get; set; }
        /// <summary>
        /// Holds Item1 by default; it is meaningful only when P_12Z_Zal_15Specified is true.
        /// </summary>
        [XmlElementAttribute("P_12Z_Zal_15")] public TWybor1 P_12Z_Zal_15 { get; set; }
        [XmlIgnore] public bool P_12Z_Zal_15Specified { get; set; }
        [XmlElementAttribute("KwotaAkcyzyZ")] public decimal KwotaAkcyzyZ { get; set; }
        [XmlIgnore] public bool KwotaAkcyzyZSpecified { get; set; }
        /// <summary>
        /// A value set here is written only if GTUZSpecified is also true.
        /// </summary>
        [XmlElementAttribute("GTUZ")] public string GTUZ { get; set; }
        [XmlIgnore] public bool GTUZSpecified { get; set; }
        [XmlElementAttribute("ProceduraZ")] public string ProceduraZ { get; set; }
        [XmlIgnore] public bool ProceduraZSpecified { get; set; }
    }

    /// <summary>
    /// <para xml:lang="pl">Pozostałe dane na fakturze</para>
    /// </summary>
    [SerializableAttribute]
    [XmlTypeAttribute("FakturaStopka", Namespace = "http://crd.gov.pl/wzor/2023/06/29/12648/", AnonymousType = true)]
    public class FakturaStopka
    {
    }
}
