namespace Ksef.Invoices.Parsers.XsdModels.Fa2
{
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("XmlSchemaClassGenerator", "1.0.0.0")]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.ComponentModel.DescriptionAttribute("Nagłówek")]
    [System.Xml.Serialization.XmlTypeAttribute("TNaglowek", Namespace="http://crd.gov.pl/wzor/2023/06/29/12648/")]
    public class TNaglowek
    {
        [System.Xml.Serialization.XmlElementAttribute("KodFormularza")]
        [System.ComponentModel.DataAnnotations.RequiredAttribute()]
        public TNaglowekKodFormularza KodFormularza { get; set; }

        [System.Xml.Serialization.XmlElementAttribute("WariantFormularza")]
        [System.ComponentModel.DataAnnotations.RequiredAttribute()]
        public TNaglowekWariantFormularza WariantFormularza { get; set; }

        [System.Xml.Serialization.XmlElementAttribute("DataWytworzeniaFa", DataType="dateTime")]
        [System.ComponentModel.DescriptionAttribute("Data i czas wytworzenia faktury")]
        [System.ComponentModel.DataAnnotations.RequiredAttribute()]
        [System.ComponentModel.DataAnnotations.RangeAttribute(typeof(System.DateTime), @"2022-01-01T00:00:00Z", @"2050-01-01T23:59:59Z")]
        public System.DateTime DataWytworzeniaFa { get; set; }

        [System.Xml.Serialization.XmlElementAttribute("SystemInfo")]
        [System.ComponentModel.DescriptionAttribute("Nazwa systemu teleinformatycznego, z którego korzysta podatnik")]
        [System.ComponentModel.DataAnnotations.MinLengthAttribute(1)]
        [System.ComponentModel.DataAnnotations.MaxLengthAttribute(256)]
        public string SystemInfo { get; set; }
    }
    
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("XmlSchemaClassGenerator", "1.0.0.0")]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute("TNaglowekKodFormularza", Namespace="http://crd.gov.pl/wzor/2023/06/29/12648/")]
    public class TNaglowekKodFormularza
    {
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        private string _kodSystemowy = "FA (2)";

        [System.Xml.Serialization.XmlIgnoreAttribute()]
        private string _wersjaSchemy = "1-0E";

        [System.Xml.Serialization.XmlTextAttribute()]
        public TKodFormularza Value { get; set; }

        [System.Xml.Serialization.XmlAttributeAttribute("kodSystemowy")]
        [System.ComponentModel.DataAnnotations.RequiredAttribute()]
        public string KodSystemowy
        {
            get
            {
                return this._kodSystemowy;
            }
            set
            {
                this._kodSystemowy = value;
            }
        }

        [System.Xml.Serialization.XmlAttributeAttribute("wersjaSchemy")]
        [System.ComponentModel.DataAnnotations.RequiredAttribute()]
        public string WersjaSchemy
        {
            get
            {
                return this._wersjaSchemy;
            }
            set
            {
                this._wersjaSchemy = value;
            }
        }
    }
}
