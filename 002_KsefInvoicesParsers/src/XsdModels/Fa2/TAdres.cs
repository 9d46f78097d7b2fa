namespace Ksef.Invoices.Parsers.XsdModels.Fa2
{
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("XmlSchemaClassGenerator", "1.0.0.0")]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute("TAdres", Namespace="http://crd.gov.pl/wzor/2023/06/29/12648/")]
    [System.Xml.Serialization.XmlRootAttribute("TAdres", Namespace="http://crd.gov.pl/wzor/2023/06/29/12648/")]
    [System.Xml.Serialization.XmlIncludeAttribute(typeof(FakturaPodmiot1AdresKoresp))]
    [System.ComponentModel.DescriptionAttribute("Informacje opisujące adres")]
    public class TAdres
    {
        [System.Xml.Serialization.XmlElementAttribute("KodKraju")]
        [System.ComponentModel.DescriptionAttribute("Kod Kraju [Country Code]")]
        [System.ComponentModel.DataAnnotations.RequiredAttribute()]
        public Ksef.Invoices.Parsers.XsdModels.Fa2.DefinicjeTypy.TKodKraju KodKraju { get; set; }

        [System.Xml.Serialization.XmlElementAttribute("AdresL1")]
        [System.ComponentModel.DescriptionAttribute("Adres [Address]")]
        [System.ComponentModel.DataAnnotations.MinLengthAttribute(1)]
        [System.ComponentModel.DataAnnotations.MaxLengthAttribute(512)]
        [System.ComponentModel.DataAnnotations.RequiredAttribute()]
        public string AdresL1 { get; set; }

        [System.Xml.Serialization.XmlElementAttribute("AdresL2")]
        [System.ComponentModel.DescriptionAttribute("Adres [Address]")]
        [System.ComponentModel.DataAnnotations.MinLengthAttribute(1)]
        [System.ComponentModel.DataAnnotations.MaxLengthAttribute(512)]
        public string AdresL2 { get; set; }

        [System.Xml.Serialization.XmlElementAttribute("GLN")]
        [System.ComponentModel.DescriptionAttribute("Globalny Numer Lokalizacyjny [Global Location Number]")]
        [System.ComponentModel.DataAnnotations.MinLengthAttribute(1)]
        [System.ComponentModel.DataAnnotations.MaxLengthAttribute(13)]
        public string GLN { get; set; }
    }
}
