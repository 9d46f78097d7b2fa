namespace Ksef.Invoices.Parsers.XsdModels.Fa2
{
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("XmlSchemaClassGenerator", "1.0.0.0")]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute("TKluczWartosc", Namespace="http://crd.gov.pl/wzor/2023/06/29/12648/")]
    [System.ComponentModel.DescriptionAttribute("Typ złożony, klucz-wartość")]
    public class TKluczWartosc
    {
        [System.Xml.Serialization.XmlElementAttribute("NrWiersza")]
        [System.ComponentModel.DescriptionAttribute("Numer wiersza podany w polu NrWierszaFa lub NrWierszaZam, jeśli informacja odnosi się wyłącznie do" +
            " danej pozycji faktury")]
        public string NrWiersza { get; set; }

        [System.Xml.Serialization.XmlElementAttribute("Klucz")]
        [System.ComponentModel.DescriptionAttribute("Klucz")]
        [System.ComponentModel.DataAnnotations.MinLengthAttribute(1)]
        [System.ComponentModel.DataAnnotations.MaxLengthAttribute(256)]
        [System.ComponentModel.DataAnnotations.RequiredAttribute()]
        public string Klucz { get; set; }

        [System.Xml.Serialization.XmlElementAttribute("Wartosc")]
        [System.ComponentModel.DescriptionAttribute("Wartość")]
        [System.ComponentModel.DataAnnotations.MinLengthAttribute(1)]
        [System.ComponentModel.DataAnnotations.MaxLengthAttribute(256)]
        [System.ComponentModel.DataAnnotations.RequiredAttribute()]
        public string Wartosc { get; set; }
    }
}
