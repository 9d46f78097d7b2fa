namespace Ksef.Invoices.Parsers.XsdModels.Fa2
{
    using System;
    using System.CodeDom.Compiler;
    using System.ComponentModel;
    using System.Diagnostics;
    using System.Xml.Serialization;
    using System.ComponentModel.DataAnnotations;
    using Interfaces;

    /// <summary>
    /// <para xml:lang="pl">Dane kontaktowe podatnika</para>
    /// </summary>
    [GeneratedCodeAttribute("XmlSchemaClassGenerator", "1.0.0.0")]
    [SerializableAttribute]
    [DebuggerStepThroughAttribute]
    [DesignerCategoryAttribute("code")]
    [XmlTypeAttribute("FakturaPodmiot1DaneKontaktowe", Namespace = "http://crd.gov.pl/wzor/2023/06/29/12648/", AnonymousType = true)]
    public class FakturaPodmiot1DaneKontaktowe : IDaneKontaktowe
    {

        /// <summary>
        /// <para xml:lang="pl">Adres e-mail podatnika</para>
        /// </summary>
        [XmlElementAttribute("Email")]
        [MinLengthAttribute(3)]
        [MaxLengthAttribute(255)]
        [RegularExpressionAttribute("(.)+@(.)+")]
        [Description("Adres e-mail podatnika")]
        public string Email { get; set; }

        /// <summary>
        /// <para xml:lang="pl">Numer telefonu podatnika</para>
        /// </summary>
        [XmlElementAttribute("Telefon")]
        [MaxLengthAttribute(16)]
        [Description("Numer telefonu podatnika")]
        public string Telefon { get; set; }
    }
}
