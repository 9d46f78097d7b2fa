/*
 * Models the JPK_V7M (2) document for XmlSerializer: the root JPK holds the header, the taxpayer,
 * the VAT-7 (22) declaration and the register. The nested classes carry the fixed form codes,
 * variants and schema versions as defaults, so a new JPK needs only its period, office, taxpayer
 * and figures filled in. Register rows implement INumberedItem so that the code building the
 * register can number them in order. An optional amount has a Specified flag beside it, which
 * XmlSerializer reads to decide whether to write the element. SerializeToXml turns the finished
 * tree into text.
 */
namespace Ksef.Invoices.Transformers.JpkVat.XsdModels.JPKV7M2 {
    using System;
    using System.Xml;
    using System.Xml.Serialization;
    using Ksef.Invoices.Parsers;
    using Ksef.Invoices.Parsers.Serialization;
    using Ksef.Invoices.Transformers.JpkVat.XsdModels.JPKV7M2.DefinicjeTypy;

    /// <summary>
    /// Jednolity Plik Kontrolny JPK_V7M (2): nagłówek, podatnik, deklaracja VAT-7 (22) i ewidencja.
    /// </summary>
    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlTypeAttribute("JPK", Namespace=Namespace, AnonymousType=true)]
    [System.Xml.Serialization.XmlRootAttribute("JPK", Namespace=Namespace)]
    public class JPK {

        /// <summary>
        /// Namespace of the form itself; each class here names it in XmlType, and SerializeToXml
        /// binds it to the empty prefix.
        /// </summary>
        public const string Namespace = "http://crd.gov.pl/wzor/2021/12/27/11148/";

        /// <summary>
        /// Namespace of the shared definition types such as TWybor1; it is bound to the etd prefix
        /// when the document is serialised.
        /// </summary>
        public const string EtdNamespace = "http://crd.gov.pl/xml/schematy/dziedzinowe/mf/2021/06/08/eD/DefinicjeTypy/";

        /// <summary>
        /// Header, declaration and register start as new objects carrying the form's fixed values.
        /// </summary>
        [System.Xml.Serialization.XmlElementAttribute("Naglowek")]
        public JPKNaglowek Naglowek { get; set; } = new JPKNaglowek();

        /// <summary>
        /// Podmiot1 has no default and stays null until the converter sets it; XmlSerializer leaves
        /// a null element out.
        /// </summary>
        [System.Xml.Serialization.XmlElementAttribute("Podmiot1")]
        public JPKPodmiot1 Podmiot1 { get; set; }

        [System.Xml.Serialization.XmlElementAttribute("Deklaracja")]
        public JPKDeklaracja Deklaracja { get; set; } = new JPKDeklaracja();

        [System.Xml.Serialization.XmlElementAttribute("Ewidencja")]
        public JPKEwidencja Ewidencja { get; set; } = new JPKEwidencja();

        /// <summary>
        /// UTF-8 XML with the tns default namespace and the etd prefix; a serializer error comes back
        /// as a failure carrying its message and that of its cause.
        /// </summary>
        public JpkVatResult<string> SerializeToXml(bool indent) {
            // The empty prefix makes the form namespace the default one, so the form's own
            // elements carry no prefix.
            var namespaces = new XmlSerializerNamespaces();
            namespaces.Add("", Namespace);
            namespaces.Add("etd", EtdNamespace);
            try {
                // Utf8StringWriter makes the XML declaration say utf-8, as the round-trip test
                // checks, where a plain StringWriter would report UTF-16.
                using (var stringWriter = new Utf8StringWriter())
                using (var xmlWriter = XmlWriter.Create(stringWriter, new XmlWriterSettings { Indent = indent })) {
                    new XmlSerializer(typeof(JPK)).Serialize(xmlWriter, this, namespaces);
                    // The XmlWriter buffers its output; without this flush the StringWriter could
                    // return an incomplete document.
                    xmlWriter.Flush();
                    return JpkVatResult.Success(stringWriter.ToString());
                }
            }
            catch (InvalidOperationException ex) {
                return JpkVatResult.Failure<string>(ex.Message + " " + ex.InnerException?.Message);
            }
        }
    }

    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlTypeAttribute("JPKNaglowek", Namespace=JPK.Namespace, AnonymousType=true)]
    public class JPKNaglowek {

        [System.Xml.Serialization.XmlElementAttribute("KodFormularza")]
        public JPKNaglowekKodFormularza KodFormularza { get; set; } = new JPKNaglowekKodFormularza();

        /// <summary>
        /// Variant 2 goes with the form code "JPK_V7M (2)" set in KodFormularza.
        /// </summary>
        [System.Xml.Serialization.XmlElementAttribute("WariantFormularza")]
        public byte WariantFormularza { get; set; } = 2;

        /// <summary>
        /// No default here, so DateTime.MinValue is written unless the converter sets the creation
        /// time.
        /// </summary>
        [System.ComponentModel.DescriptionAttribute("Data i czas wytworzenia JPK_VAT")]
        [System.Xml.Serialization.XmlElementAttribute("DataWytworzeniaJPK")]
        public DateTime DataWytworzeniaJPK { get; set; }

        [System.Xml.Serialization.XmlElementAttribute("NazwaSystemu")]
        public string NazwaSystemu { get; set; }

        /// <summary>
        /// CelZlozenia defaults to 1, a first submission according to its description.
        /// </summary>
        [System.Xml.Serialization.XmlElementAttribute("CelZlozenia")]
        public JPKNaglowekCelZlozenia CelZlozenia { get; set; } = new JPKNaglowekCelZlozenia();

        [System.ComponentModel.DescriptionAttribute("Kod urzędu skarbowego")]
        [System.Xml.Serialization.XmlElementAttribute("KodUrzedu")]
        public TKodUS KodUrzedu { get; set; }

        [System.Xml.Serialization.XmlElementAttribute("Rok")]
        public int Rok { get; set; }

        [System.Xml.Serialization.XmlElementAttribute("Miesiac")]
        public byte Miesiac { get; set; }
    }

    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlTypeAttribute("JPKNaglowekKodFormularza", Namespace=JPK.Namespace, AnonymousType=true)]
    public class JPKNaglowekKodFormularza {

        /// <summary>
        /// The round-trip test reads this system code back unchanged.
        /// </summary>
        [System.Xml.Serialization.XmlAttributeAttribute("kodSystemowy")]
        public string KodSystemowy { get; set; } = "JPK_V7M (2)";

        [System.Xml.Serialization.XmlAttributeAttribute("wersjaSchemy")]
        public string WersjaSchemy { get; set; } = "1-0E";

        [System.Xml.Serialization.XmlTextAttribute()]
        public string Value { get; set; } = "JPK_VAT";
    }

    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlTypeAttribute("JPKNaglowekCelZlozenia", Namespace=JPK.Namespace, AnonymousType=true)]
    [System.ComponentModel.DescriptionAttribute("1 - złożenie JPK po raz pierwszy, 2 - korekta JPK")]
    public class JPKNaglowekCelZlozenia {

        /// <summary>
        /// The poz attribute ties the value to position P_7 of the form.
        /// </summary>
        [System.Xml.Serialization.XmlAttributeAttribute("poz")]
        public string Poz { get; set; } = "P_7";

        [System.Xml.Serialization.XmlTextAttribute()]
        public byte Value { get; set; } = 1;
    }

    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlTypeAttribute("JPKPodmiot1", Namespace=JPK.Namespace, AnonymousType=true)]
    public class JPKPodmiot1 {

        [System.Xml.Serialization.XmlElementAttribute("OsobaNiefizyczna")]
        public JPKPodmiot1OsobaNiefizyczna OsobaNiefizyczna { get; set; }

        /// <summary>
        /// The role is always "Podatnik" unless a caller changes it.
        /// </summary>
        [System.Xml.Serialization.XmlAttributeAttribute("rola")]
        public string Rola { get; set; } = "Podatnik";
    }

    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlTypeAttribute("JPKPodmiot1OsobaNiefizyczna", Namespace=JPK.Namespace, AnonymousType=true)]
    public class JPKPodmiot1OsobaNiefizyczna {

        [System.Xml.Serialization.XmlElementAttribute("NIP")]
        public string NIP { get; set; }

        [System.Xml.Serialization.XmlElementAttribute("PelnaNazwa")]
        public string PelnaNazwa { get; set; }

        [System.Xml.Serialization.XmlElementAttribute("Email")]
        public string Email { get; set; }

        /// <summary>
        /// Telefon may stay null, and then no Telefon element is written.
        /// </summary>
        [System.Xml.Serialization.XmlElementAttribute("Telefon")]
        public string Telefon { get; set; }
    }

    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlTypeAttribute("JPKDeklaracja", Namespace=JPK.Namespace, AnonymousType=true)]
    public class JPKDeklaracja {

        [System.Xml.Serialization.XmlElementAttribute("Naglowek")]
        public JPKDeklaracjaNaglowek Naglowek { get; set; } = new JPKDeklaracjaNaglowek();

        [System.Xml.Serialization.XmlElementAttribute("PozycjeSzczegolowe")]
        public JPKDeklaracjaPozycjeSzczegolowe PozycjeSzczegolowe { get; set; } = new JPKDeklaracjaPozycjeSzczegolowe();

        /// <summary>
        /// Defaults to 1, the acceptance its description calls for.
        /// </summary>
        [System.ComponentModel.DescriptionAttribute("Wartość 1 oznacza potwierdzenie zapoznania się z treścią i akceptację poniższych zdań")]
        [System.Xml.Serialization.XmlElementAttribute("Pouczenia")]
        public decimal Pouczenia { get; set; } = 1;
    }

    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlTypeAttribute("JPKDeklaracjaNaglowek", Namespace=JPK.Namespace, AnonymousType=true)]
    public class JPKDeklaracjaNaglowek {

        [System.Xml.Serialization.XmlElementAttribute("KodFormularzaDekl")]
        public JPKDeklaracjaNaglowekKodFormularzaDekl KodFormularzaDekl { get; set; } = new JPKDeklaracjaNaglowekKodFormularzaDekl();

        /// <summary>
        /// Variant 22 matches the "VAT-7 (22)" system code in KodFormularzaDekl.
        /// </summary>
        [System.Xml.Serialization.XmlElementAttribute("WariantFormularzaDekl")]
        public byte WariantFormularzaDekl { get; set; } = 22;
    }

    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlTypeAttribute("JPKDeklaracjaNaglowekKodFormularzaDekl", Namespace=JPK.Namespace, AnonymousType=true)]
    public class JPKDeklaracjaNaglowekKodFormularzaDekl {

        /// <summary>
        /// Each attribute of the declaration code has a fixed default, so callers leave this object
        /// as constructed.
        /// </summary>
        [System.Xml.Serialization.XmlAttributeAttribute("kodSystemowy")]
        public string KodSystemowy { get; set; } = "VAT-7 (22)";

        [System.Xml.Serialization.XmlAttributeAttribute("kodPodatku")]
        public string KodPodatku { get; set; } = "VAT";

        [System.Xml.Serialization.XmlAttributeAttribute("rodzajZobowiazania")]
        public string RodzajZobowiazania { get; set; } = "Z";

        [System.Xml.Serialization.XmlAttributeAttribute("wersjaSchemy")]
        public string WersjaSchemy { get; set; } = "1-0E";

        [System.Xml.Serialization.XmlTextAttribute()]
        public string Value { get; set; } = "VAT-7";
    }

    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlTypeAttribute("JPKEwidencjaZakupWiersz", Namespace=JPK.Namespace, AnonymousType=true)]
    public class JPKEwidencjaZakupWiersz : INumberedItem {

        [System.ComponentModel.DescriptionAttribute("Lp. wiersza ewidencji w zakresie rozliczenia podatku naliczonego")]
        [System.Xml.Serialization.XmlElementAttribute("LpZakupu")]
        public string LpZakupu { get; set; }

        [System.ComponentModel.DescriptionAttribute("Numer, za pomocą którego dostawca lub usługodawca jest zidentyfikowany na potrzeby podatku")]
        [System.Xml.Serialization.XmlElementAttribute("NrDostawcy")]
        public string NrDostawcy { get; set; }

        [System.ComponentModel.DescriptionAttribute("Imię i nazwisko lub nazwa dostawcy lub usługodawcy")]
        [System.Xml.Serialization.XmlElementAttribute("NazwaDostawcy")]
        public string NazwaDostawcy { get; set; }

        [System.ComponentModel.DescriptionAttribute("Numer dowodu zakupu")]
        [System.Xml.Serialization.XmlElementAttribute("DowodZakupu")]
        public string DowodZakupu { get; set; }

        [System.ComponentModel.DescriptionAttribute("Data wystawienia dowodu zakupu")]
        [System.Xml.Serialization.XmlElementAttribute("DataZakupu", DataType="date")]
        public DateTime DataZakupu { get; set; }

        [System.ComponentModel.DescriptionAttribute("Wartość netto wynikająca z nabycia pozostałych towarów i usług")]
        [System.Xml.Serialization.XmlElementAttribute("K_42")]
        public decimal K_42 { get; set; }

        /// <summary>
        /// XmlSerializer writes K_42 only when this is true; a zero left unflagged drops the
        /// element altogether.
        /// </summary>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool K_42Specified { get; set; }

        [System.ComponentModel.DescriptionAttribute("Wysokość podatku naliczonego wynikająca z nabycia pozostałych towarów i usług")]
        [System.Xml.Serialization.XmlElementAttribute("K_43")]
        public decimal K_43 { get; set; }

        /// <summary>
        /// K_43 follows the same rule through its own flag, which is set apart from K_42Specified.
        /// </summary>
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool K_43Specified { get; set; }

        /// <summary>
        /// SetNumber implements INumberedItem by storing the ordinal in LpZakupu.
        /// </summary>
        public void SetNumber(string number)
        {
            LpZakupu = number;
        }
    }

    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlTypeAttribute("JPKEwidencjaZakupCtrl", Namespace=JPK.Namespace, AnonymousType=true)]
    public class JPKEwidencjaZakupCtrl {

        [System.ComponentModel.DescriptionAttribute("Liczba wierszy ewidencji w zakresie rozliczenia podatku naliczonego")]
        [System.Xml.Serialization.XmlElementAttribute("LiczbaWierszyZakupow")]
        public ulong LiczbaWierszyZakupow { get; set; }

        [System.ComponentModel.DescriptionAttribute("Razem kwota podatku naliczonego do odliczenia - suma kwot z K_41, K_43, K_44, K_45, K_46 i K_47")]
        [System.Xml.Serialization.XmlElementAttribute("PodatekNaliczony")]
        public decimal PodatekNaliczony { get; set; }
    }

    /// <summary>
    /// These members have no XmlEnum, so they serialise by member name, and
    /// EnumHelpers.ToDictionary maps each name to its description.
    /// </summary>
    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlTypeAttribute("TDowoduSprzedazy", Namespace=JPK.Namespace)]
    [System.ComponentModel.DescriptionAttribute("Oznaczenie dowodu sprzedaży")]
    public enum TDowoduSprzedazy {

        [System.ComponentModel.DescriptionAttribute("Raport okresowy z kasy rejestrującej")]
        RO,

        [System.ComponentModel.DescriptionAttribute("Dokument wewnętrzny")]
        WEW,

        [System.ComponentModel.DescriptionAttribute("Faktura, o której mowa w art. 109 ust. 3d ustawy")]
        FP,
    }

    /// <summary>
    /// A register row that takes its ordinal number ("1", "2", ...) when the register is built.
    /// </summary>
    public interface INumberedItem {
        /// <summary>
        /// The number is a string because LpZakupu and LpSprzedazy are string elements.
        /// </summary>
        void SetNumber(string number);
    }
}
