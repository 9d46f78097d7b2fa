namespace Ksef.Invoices.Parsers.XsdModels.Fa2
{
    using System.Xml.Serialization;
    
    
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("XmlSchemaClassGenerator", "1.0.0.0")]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute("TRachunekBankowy", Namespace="http://crd.gov.pl/wzor/2023/06/29/12648/")]
    [System.ComponentModel.DescriptionAttribute("Informacje o rachunku")]
    public class TRachunekBankowy
    {

        [System.Xml.Serialization.XmlElementAttribute("NrRB")]
        [System.ComponentModel.DescriptionAttribute("Pełny numer rachunku")]
        [System.ComponentModel.DataAnnotations.RegularExpressionAttribute("[0-9A-Z]{10,32}")]
        [System.ComponentModel.DataAnnotations.RequiredAttribute()]
        public string NrRB { get; set; }

        
        [System.Xml.Serialization.XmlElementAttribute("SWIFT")]
        [System.ComponentModel.DescriptionAttribute("Kod SWIFT")]
        [System.ComponentModel.DataAnnotations.RegularExpressionAttribute("[A-Z]{6}[A-Z0-9]{2}([A-Z0-9]{3}){0,1}")]
        public string SWIFT { get; set; }

        
        [System.Xml.Serialization.XmlElementAttribute("RachunekWlasnyBanku")]
        [System.ComponentModel.DescriptionAttribute("Rachunek własny")]
        public TRachunekWlasnyBanku RachunekWlasnyBanku { get; set; }

        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool RachunekWlasnyBankuSpecified { get; set; }

        [System.Xml.Serialization.XmlElementAttribute("NazwaBanku")]
        [System.ComponentModel.DescriptionAttribute("Nazwa")]
        [System.ComponentModel.DataAnnotations.MinLengthAttribute(1)]
        [System.ComponentModel.DataAnnotations.MaxLengthAttribute(256)]
        public string NazwaBanku { get; set; }

        
        [System.Xml.Serialization.XmlElementAttribute("OpisRachunku")]
        [System.ComponentModel.DescriptionAttribute("Opis rachunku")]
        [System.ComponentModel.DataAnnotations.MinLengthAttribute(1)]
        [System.ComponentModel.DataAnnotations.MaxLengthAttribute(256)]
        public string OpisRachunku { get; set; }
    }
 
}
