/*
 * Maps the shared definitions namespace of the FA (2) schema for XmlSerializer. The enums turn
 * element text into members, and each unknown text fails the read. The classes have no members, so
 * elements of those types are accepted while none of their child data is kept in a property.
 */
namespace Ksef.Invoices.Parsers.XsdModels.Fa2.DefinicjeTypy
{
    using System;
    using System.Xml.Serialization;

    /// <summary>
    /// Kody krajów ISO 3166-1 alpha-2 oraz XC (Ceuta), XL (Melilla), XK (Kosowo), XI (Irlandia Północna) i dawny AN.
    /// </summary>
    [SerializableAttribute]
    [XmlTypeAttribute("TKodKraju", Namespace = "http://crd.gov.pl/xml/schematy/dziedzinowe/mf/2022/01/05/eD/DefinicjeTypy/")]
    public enum TKodKraju
    {
        /// <summary>
        /// No member carries XmlEnumAttribute, so each name is itself the XML text. The list is not
        /// alphabetical, and the numeric value follows position: AF is 0 and AX is 1. Inserting a
        /// code in the middle shifts the number of every code after it, including any number
        /// already stored as an int. Text that is not in the list, such as a lowercase "pl", makes
        /// deserialization throw.
        /// </summary>
        AF, AX, AL, DZ, AD, AO, AI, AQ, AG, AN, SA, AR, AM, AW, AU, AT, AZ, BS, BH, BD, BB, BE, BZ, BJ, BM, BT, BY, BO, BQ, BA,
        BW, BR, BN, IO, BG, BF, BI, XC, CL, CN, HR, CW, CY, TD, ME, DK, DM, DO, DJ, EG, EC, ER, EE, ET, FK, FJ, PH, FI, FR, TF,
        GA, GM, GH, GI, GR, GD, GL, GE, GU, GG, GY, GF, GP, GT, GN, GQ, GW, HT, ES, HN, HK, IN, ID, IQ, IR, IE, IS, IL, JM, JP,
        YE, JE, JO, KY, KH, CM, CA, QA, KZ, KE, KG, KI, CO, KM, CG, CD, KP, XK, CR, CU, KW, LA, LS, LB, LR, LY, LI, LT, LV, LU,
        MK, MG, YT, MO, MW, MV, MY, ML, MT, MP, MA, MQ, MR, MU, MX, XL, FM, UM, MD, MC, MN, MS, MZ, MM, NA, NR, NP, NL, DE, NE,
        NG, NI, NU, NF, NO, NC, NZ, PS, OM, PK, PW, PA, PG, PY, PE, PN, PF, PL, GS, PT, PR, CF, CZ, KR, ZA, RE, RU, RO, RW, EH,
        BL, KN, LC, MF, VC, SV, WS, AS, SM, SN, RS, SC, SL, SG, SK, SI, SO, LK, PM, US, SZ, SD, SS, SR, SJ, SH, SY, CH, SE, TJ,
        TH, TW, TZ, TG, TK, TO, TT, TN, TR, TM, TV, UG, UA, UY, UZ, VU, WF, VA, HU, VE, GB, VN, IT, TL, CI, BV, CX, IM, SX, CK,
        VI, VG, HM, CC, MH, FO, SB, ST, TC, ZM, CV, ZW, AE, XI,
    }

    /// <summary>
    /// Pojedynczy wybór: 1 - tak.
    /// </summary>
    [SerializableAttribute]
    [XmlTypeAttribute("TWybor1", Namespace = "http://crd.gov.pl/xml/schematy/dziedzinowe/mf/2022/01/05/eD/DefinicjeTypy/")]
    public enum TWybor1
    {
        /// <summary>
        /// A C# identifier cannot start with a digit, so XmlEnumAttribute maps the text "1" to
        /// Item1. Any other text, including "0", fails the read.
        /// </summary>
        [XmlEnumAttribute("1")] Item1,
    }

    /// <summary>
    /// Has no members, so a TAdres1 element reads as an empty object and its address fields are not
    /// kept.
    /// </summary>
    [SerializableAttribute]
    [XmlTypeAttribute("TAdres1", Namespace = "http://crd.gov.pl/xml/schematy/dziedzinowe/mf/2022/01/05/eD/DefinicjeTypy/")]
    public class TAdres1
    {
    }

    /// <summary>
    /// Has no members; the element is read, but no subject data survives deserialization.
    /// </summary>
    [SerializableAttribute]
    [XmlTypeAttribute("TPodmiotDowolnyBezAdresu", Namespace = "http://crd.gov.pl/xml/schematy/dziedzinowe/mf/2022/01/05/eD/DefinicjeTypy/")]
    public class TPodmiotDowolnyBezAdresu
    {
    }

    /// <summary>
    /// Has no members, so the content of this subject type is not retained.
    /// </summary>
    [SerializableAttribute]
    [XmlTypeAttribute("TPodmiotDowolnyBezAdresu3", Namespace = "http://crd.gov.pl/xml/schematy/dziedzinowe/mf/2022/01/05/eD/DefinicjeTypy/")]
    public class TPodmiotDowolnyBezAdresu3
    {
    }

    /// <summary>
    /// Has no members, so the identifier's children are not mapped.
    /// </summary>
    [SerializableAttribute]
    [XmlTypeAttribute("TIdentyfikatorOsobyNiefizycznej1", Namespace = "http://crd.gov.pl/xml/schematy/dziedzinowe/mf/2022/01/05/eD/DefinicjeTypy/")]
    public class TIdentyfikatorOsobyNiefizycznej1
    {
    }

    /// <summary>
    /// Has no members, so none of its children are kept.
    /// </summary>
    [SerializableAttribute]
    [XmlTypeAttribute("TIdentyfikatorOsobyFizycznej2", Namespace = "http://crd.gov.pl/xml/schematy/dziedzinowe/mf/2022/01/05/eD/DefinicjeTypy/")]
    public class TIdentyfikatorOsobyFizycznej2
    {
    }

    /// <summary>
    /// Has no members, so the element reads as an empty object.
    /// </summary>
    [SerializableAttribute]
    [XmlTypeAttribute("TIdentyfikatorOsobyFizycznejPelny", Namespace = "http://crd.gov.pl/xml/schematy/dziedzinowe/mf/2022/01/05/eD/DefinicjeTypy/")]
    public class TIdentyfikatorOsobyFizycznejPelny
    {
    }

    /// <summary>
    /// Has no members, so nothing inside this identifier is kept.
    /// </summary>
    [SerializableAttribute]
    [XmlTypeAttribute("TIdentyfikatorOsobyNiefizycznejPelny", Namespace = "http://crd.gov.pl/xml/schematy/dziedzinowe/mf/2022/01/05/eD/DefinicjeTypy/")]
    public class TIdentyfikatorOsobyNiefizycznejPelny
    {
    }
}
