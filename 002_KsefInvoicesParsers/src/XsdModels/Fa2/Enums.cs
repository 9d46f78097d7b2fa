/*
 * Defines the enums of the FA (2) invoice namespace that XmlSerializer uses to read coded fields.
 * Where the XML text is a number, XmlEnumAttribute maps it to an ItemN member, because identifiers
 * cannot start with a digit. The member's underlying int is its position, not the number in its
 * name. Text outside a list fails deserialization.
 */
namespace Ksef.Invoices.Parsers.XsdModels.Fa2
{
    using System;
    using System.ComponentModel;
    using System.Xml.Serialization;

    /// <summary>
    /// <para xml:lang="pl">Stawka podatku; opis to stawka tak, jak ją zapisuje baza</para>
    /// </summary>
    [SerializableAttribute]
    [XmlTypeAttribute("TStawkaPodatku", Namespace = "http://crd.gov.pl/wzor/2023/06/29/12648/")]
    public enum TStawkaPodatku
    {
        /// <summary>
        /// Description repeats the XML text, so code that reads Description gets the same string
        /// the file holds, such as "23". The numeric value differs: Item23 is 0.
        /// </summary>
        [XmlEnumAttribute("23")] [Description("23")] Item23,
        [XmlEnumAttribute("22")] [Description("22")] Item22,
        [XmlEnumAttribute("8")] [Description("8")] Item8,
        [XmlEnumAttribute("7")] [Description("7")] Item7,
        [XmlEnumAttribute("5")] [Description("5")] Item5,
        [XmlEnumAttribute("4")] [Description("4")] Item4,
        [XmlEnumAttribute("3")] [Description("3")] Item3,
        /// <summary>
        /// Item0 is the numeric 0% rate. The three members after it are text codes that are read
        /// and written exactly as spelled.
        /// </summary>
        [XmlEnumAttribute("0")] [Description("0")] Item0,
        [XmlEnumAttribute("zw")] [Description("zw")] zw,
        [XmlEnumAttribute("oo")] [Description("oo")] oo,
        [XmlEnumAttribute("np")] [Description("np")] np,
    }

    /// <summary>
    /// <para xml:lang="pl">Kody krajów Unii Europejskiej (prefiksy VAT UE)</para>
    /// </summary>
    [SerializableAttribute]
    [XmlTypeAttribute("TKodyKrajowUE", Namespace = "http://crd.gov.pl/wzor/2023/06/29/12648/")]
    public enum TKodyKrajowUE
    {
        /// <summary>
        /// Prefixes follow the EU VAT convention, so Greece is EL here while TKodKraju uses GR.
        /// Nothing in this code converts between the two enums.
        /// </summary>
        AT, BE, BG, CY, CZ, DK, EE, FI, FR, DE, EL, HR, HU, IE, IT, LV, LT, LU, MT, NL, PL, PT, RO, SK, SI, ES, SE, XI,
    }

    [SerializableAttribute]
    [XmlTypeAttribute("TStatusInfoPodatnika", Namespace = "http://crd.gov.pl/wzor/2023/06/29/12648/")]
    public enum TStatusInfoPodatnika
    {
        /// <summary>
        /// Position decides the int value, so (int)Item4 is 3, not 4. Use the XML text, not the
        /// int, when the code itself matters.
        /// </summary>
        [XmlEnumAttribute("1")] Item1,
        [XmlEnumAttribute("2")] Item2,
        [XmlEnumAttribute("3")] Item3,
        [XmlEnumAttribute("4")] Item4,
    }

    [SerializableAttribute]
    [XmlTypeAttribute("TRolaPodmiotu3", Namespace = "http://crd.gov.pl/wzor/2023/06/29/12648/")]
    public enum TRolaPodmiotu3
    {
        /// <summary>
        /// The int is again one less than the number in the name: (int)Item10 is 9.
        /// </summary>
        [XmlEnumAttribute("1")] Item1,
        [XmlEnumAttribute("2")] Item2,
        [XmlEnumAttribute("3")] Item3,
        [XmlEnumAttribute("4")] Item4,
        [XmlEnumAttribute("5")] Item5,
        [XmlEnumAttribute("6")] Item6,
        [XmlEnumAttribute("7")] Item7,
        [XmlEnumAttribute("8")] Item8,
        [XmlEnumAttribute("9")] Item9,
        [XmlEnumAttribute("10")] Item10,
    }

    [SerializableAttribute]
    [XmlTypeAttribute("TRolaPodmiotuUpowaznionego", Namespace = "http://crd.gov.pl/wzor/2023/06/29/12648/")]
    public enum TRolaPodmiotuUpowaznionego
    {
        /// <summary>
        /// Reads only the texts "1", "2" and "3"; any other value fails the read.
        /// </summary>
        [XmlEnumAttribute("1")] Item1,
        [XmlEnumAttribute("2")] Item2,
        [XmlEnumAttribute("3")] Item3,
    }

    [SerializableAttribute]
    [XmlTypeAttribute("TRachunekWlasnyBanku", Namespace = "http://crd.gov.pl/wzor/2023/06/29/12648/")]
    public enum TRachunekWlasnyBanku
    {
        /// <summary>
        /// Accepts the texts "1" to "3"; Item1 has int value 0.
        /// </summary>
        [XmlEnumAttribute("1")] Item1,
        [XmlEnumAttribute("2")] Item2,
        [XmlEnumAttribute("3")] Item3,
    }

    /// <summary>
    /// FA (2) has the single form variant 2.
    /// </summary>
    [SerializableAttribute]
    [XmlTypeAttribute("TNaglowekWariantFormularza", Namespace = "http://crd.gov.pl/wzor/2023/06/29/12648/", AnonymousType = true)]
    public enum TNaglowekWariantFormularza
    {
        /// <summary>
        /// AnonymousType = true ties this enum to an inline type in the schema. Any variant other
        /// than "2" fails the read.
        /// </summary>
        [XmlEnumAttribute("2")] Item2,
    }

    [SerializableAttribute]
    [XmlTypeAttribute("TKodFormularza", Namespace = "http://crd.gov.pl/wzor/2023/06/29/12648/")]
    public enum TKodFormularza
    {
        /// <summary>
        /// Has no XmlEnumAttribute, so the only accepted text is "FA".
        /// </summary>
        FA,
    }
}
