namespace Ksef.Invoices.Parsers.XsdModels.Fa2
{
    using System;
    using System.CodeDom.Compiler;
    using System.ComponentModel;
    using System.ComponentModel.DataAnnotations;
    using System.Diagnostics;
    using System.Xml.Serialization;
    using Interfaces;

    /// <summary>
    /// <para xml:lang="pl">Dane kontaktowe podmiotu upoważnionego</para>
    /// </summary>
    [GeneratedCode("XmlSchemaClassGenerator", "1.0.0.0")]
    [SerializableAttribute]
    [DebuggerStepThroughAttribute]
    [DesignerCategoryAttribute("code")]
    [XmlTypeAttribute("FakturaPodmiotUpowaznionyDaneKontaktowe", Namespace = "http://crd.gov.pl/wzor/2023/06/29/12648/", AnonymousType = true)]
    public class FakturaPodmiotUpowaznionyDaneKontaktowe : IDaneKontaktowe
    {
        /// <summary>
        /// <para xml:lang="pl">Adres e-mail podmiotu upoważnionego</para>
        /// </summary>
        [XmlElementAttribute("EmailPU")]
        [MinLengthAttribute(3)]
        [MaxLengthAttribute(255)]
        [RegularExpressionAttribute("(.)+@(.)+")]
        [Description("Adres e-mail podmiotu upoważnionego")]
        public string EmailPU { get; set; }

        /// <summary>
        /// <para xml:lang="pl">Numer telefonu podmiotu upoważnionego</para>
        /// </summary>
        [XmlElementAttribute("TelefonPU")]
        [MaxLengthAttribute(16)]
        [Description("Numer telefonu podmiotu upoważnionego")]
        public string TelefonPU { get; set; }

        [XmlIgnore]
        public string Email => EmailPU;

        [XmlIgnore]
        public string Telefon => TelefonPU;

    }
}
