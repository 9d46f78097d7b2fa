namespace Ksef.Invoices.Parsers.XsdModels.Fa2
{
    using System;
    using System.CodeDom.Compiler;
    using System.ComponentModel;
    using System.ComponentModel.DataAnnotations;
    using System.Diagnostics;
    using System.Xml.Serialization;
    using Ksef.Invoices.Parsers.XsdModels.Fa2.DefinicjeTypy;

    /// <summary>
    /// <para xml:lang="pl">Zestaw danych identyfikacyjnych oraz danych adresowych podmiotów trzecich</para>
    /// </summary>
    [GeneratedCodeAttribute("XmlSchemaClassGenerator", "1.0.0.0")]
    [SerializableAttribute]
    [DebuggerStepThroughAttribute]
    [DesignerCategoryAttribute("code")]
    [XmlTypeAttribute("TPodmiot3", Namespace = "http://crd.gov.pl/wzor/2023/06/29/12648/")]
    [Description("Zestaw danych identyfikacyjnych oraz danych adresowych podmiotów trzecich")]
    public class TPodmiot3
    {
        /// <summary>
        /// <para xml:lang="pl">Identyfikator podatkowy NIP</para>
        /// </summary>
        [XmlElementAttribute("NIP")]
        [RegularExpressionAttribute("[1-9]((\\d[1-9])|([1-9]\\d))\\d{7}")]
        [Description("Identyfikator podatkowy NIP")]
        public string NIP { get; set; }

        /// <summary>
        /// <para xml:lang="pl">Identyfikator wewnętrzny z NIP</para>
        /// </summary>
        [XmlElementAttribute("IDWew")]
        [RegularExpressionAttribute("[1-9]((\\d[1-9])|([1-9]\\d))\\d{7}-\\d{5}")]
        [Description("Identyfikator wewnętrzny z NIP")]
        public string IDWew { get; set; }

        /// <summary>
        /// <para xml:lang="pl">Kod (prefiks) nabywcy VAT UE, o którym mowa w <xref href="UU_1993_11_04#/art_106e/ust_1/pkt_24" scope="peer" xmlns:xlink="http://www.w3.org/1999/xlink">art. 106e ust. 1 pkt 24</xref> ustawy oraz w przypadku, o którym mowa w <xref href="UU_1993_11_04#/art_136/ust_1/pkt_4" scope="peer" xmlns:xlink="http://www.w3.org/1999/xlink">136 ust. 1 pkt 4</xref> ustawy</para>
        /// </summary>
        [XmlElementAttribute("KodUE")]
        [Description("Kod (prefiks) nabywcy VAT UE, o którym mowa w art. 106e ust. 1 pkt 24 ustawy oraz w przypadku, o którym mowa w art. 136 ust. 1 pkt 4 ustawy")]
        public TKodyKrajowUE KodUE { get; set; }

        [XmlIgnore]
        public bool KodUESpecified { get; set; }

        /// <summary>
        /// <para xml:lang="pl">Numer Identyfikacyjny VAT kontrahenta UE</para>
        /// </summary>
        [XmlElementAttribute("NrVatUE")]
        [RegularExpressionAttribute("(\\d|[A-Z]|\\+|\\*){1,12}")]
        [Description("Numer Identyfikacyjny VAT kontrahenta UE")]
        public string NrVatUE { get; set; }

        /// <summary>
        /// <para xml:lang="pl">Kod kraju nadania identyfikatora podatkowego</para>
        /// </summary>
        [XmlElementAttribute("KodKraju")]
        [Description("Kod kraju nadania identyfikatora podatkowego")]
        public TKodKraju KodKraju { get; set; }

        [XmlIgnore]
        public bool KodKrajuSpecified { get; set; }

        /// <summary>
        /// <para xml:lang="pl">Identyfikator podatkowy inny</para>
        /// </summary>
        [XmlElementAttribute("NrID")]
        [RegularExpressionAttribute("[a-zA-Z0-9]{1,50}")]
        [Description("Identyfikator podatkowy inny")]
        public string NrID { get; set; }

        /// <summary>
        /// <para xml:lang="pl">Podmiot nie posiada identyfikatora podatkowego lub identyfikator nie występuje na fakturze: <enum>1</enum>- tak</para>
        /// </summary>
        [XmlElementAttribute("BrakID")]
        [Description("Podmiot nie posiada identyfikatora podatkowego lub identyfikator nie występuje na fakturze: 1- tak")]
        public TWybor1 BrakID { get; set; }

        [XmlIgnore]
        public bool BrakIDSpecified { get; set; }

        /// <summary>
        /// <para xml:lang="pl">Imię i nazwisko lub nazwa</para>
        /// </summary>
        [XmlElementAttribute("Nazwa")]
        [MinLengthAttribute(1)]
        [MaxLengthAttribute(512)]
        [Description("Imię i nazwisko lub nazwa")]
        public string Nazwa { get; set; }
    }
}
