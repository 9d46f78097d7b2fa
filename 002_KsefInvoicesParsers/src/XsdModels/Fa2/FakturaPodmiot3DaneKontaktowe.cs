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
    /// <para xml:lang="pl">Dane kontaktowe podmiotu trzeciego</para>
    /// </summary>
    [GeneratedCode("XmlSchemaClassGenerator", "1.0.0.0")]
    [SerializableAttribute]
    [DebuggerStepThroughAttribute]
    [DesignerCategoryAttribute("code")]
    [XmlTypeAttribute("FakturaPodmiot3DaneKontaktowe", Namespace = "http://crd.gov.pl/wzor/2023/06/29/12648/", AnonymousType = true)]
    public class FakturaPodmiot3DaneKontaktowe : IDaneKontaktowe
    {
        /// <summary>
        /// <para xml:lang="pl">Adres e-mail podmiotu trzeciego</para>
        /// </summary>
        [XmlElementAttribute("Email")]
        [MinLengthAttribute(3)]
        [MaxLengthAttribute(255)]
        [RegularExpressionAttribute("(.)+@(.)+")]
        [Description("Adres e-mail podmiotu trzeciego")]
        public string Email { get; set; }

        /// <summary>
        /// <para xml:lang="pl">Numer telefonu podmiotu trzeciego</para>
        /// </summary>
        [XmlElementAttribute("Telefon")]
        [MaxLengthAttribute(16)]
        [Description("Numer telefonu podmiotu trzeciego")]
        public string Telefon { get; set; }
    }
}
