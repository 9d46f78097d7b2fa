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
    /// <para xml:lang="pl">Dane kontaktowe nabywcy</para>
    /// </summary>
    [GeneratedCode("XmlSchemaClassGenerator", "1.0.0.0")]
    [SerializableAttribute]
    [DebuggerStepThroughAttribute]
    [DesignerCategoryAttribute("code")]
    [XmlTypeAttribute("FakturaPodmiot2DaneKontaktowe", Namespace = "http://crd.gov.pl/wzor/2023/06/29/12648/", AnonymousType = true)]
    public class FakturaPodmiot2DaneKontaktowe : IDaneKontaktowe
    {
        /// <summary>
        /// <para xml:lang="pl">Adres e-mail nabywcy</para>
        /// </summary>
        [XmlElementAttribute("Email")]
        [MinLengthAttribute(3)]
        [MaxLengthAttribute(255)]
        [RegularExpressionAttribute("(.)+@(.)+")]
        [Description("Adres e-mail nabywcy")]
        public string Email { get; set; }

        /// <summary>
        /// <para xml:lang="pl">Numer telefonu nabywcy</para>
        /// </summary>
        [XmlElementAttribute("Telefon")]
        [MaxLengthAttribute(16)]
        [Description("Numer telefonu nabywcy")]
        public string Telefon { get; set; }
    }
}
