namespace Ksef.Invoices.Transformers.JpkVat.XsdModels.JPKV7M2 {
    
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("XmlSchemaClassGenerator", "1.0.0.0")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute("JPKEwidencjaSprzedazCtrl", Namespace="http://crd.gov.pl/wzor/2021/12/27/11148/", AnonymousType=true)]
    public class JPKEwidencjaSprzedazCtrl {
        
        private ulong liczbaWierszySprzedazyField;
        
        private decimal podatekNaleznyField;
        
        [System.ComponentModel.Description("Liczba wierszy ewidencji w zakresie rozliczenia podatku należnego, w okresie którego dot" +
            "yczy JPK. Jeżeli ewidencja nie zawiera wierszy należy wykazać 0")]
        [System.ComponentModel.DataAnnotations.RequiredAttribute()]
        [System.Xml.Serialization.XmlElementAttribute("LiczbaWierszySprzedazy")]
        public ulong LiczbaWierszySprzedazy {
            get {
                return this.liczbaWierszySprzedazyField;
            }
            set {
                this.liczbaWierszySprzedazyField = value;
            }
        }
        
        [System.ComponentModel.Description("Podatek należny według ewidencji w okresie, którego dotyczy JPK - suma kwot z K_16, K_18" +
            ", K_20, K_24, K_26, K_28, K_30, K_32, K_33 i K_34 pomniejszona o kwotę z K_35 i K_" +
            "36, z wyłączeniem faktur, o których mowa w art. 109 ust. 3d ustawy (oznaczonych FP" +
            "). Jeżeli w ewidencji nie wypełniono żadnego ze wskazanych elementów, wówczas nale" +
            "ży wykazać 0.00")]
        [System.ComponentModel.DataAnnotations.RequiredAttribute()]
        [System.Xml.Serialization.XmlElementAttribute("PodatekNalezny")]
        public decimal PodatekNalezny {
            get {
                return this.podatekNaleznyField;
            }
            set {
                this.podatekNaleznyField = value;
            }
        }
    }
}
