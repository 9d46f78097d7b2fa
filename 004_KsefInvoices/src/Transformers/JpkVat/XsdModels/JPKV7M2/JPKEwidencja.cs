namespace Ksef.Invoices.Transformers.JpkVat.XsdModels.JPKV7M2 {
    [System.Serializable()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("XmlSchemaClassGenerator", "1.0.0.0")]
    [System.Xml.Serialization.XmlTypeAttribute("JPKEwidencja", Namespace="http://crd.gov.pl/wzor/2021/12/27/11148/", AnonymousType=true)]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public class JPKEwidencja {
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        private System.Collections.ObjectModel.Collection<JPKEwidencjaSprzedazWiersz> _sprzedazWiersz;
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        private System.Collections.ObjectModel.Collection<JPKEwidencjaZakupWiersz> _zakupWiersz;
        
        [System.Xml.Serialization.XmlElementAttribute("SprzedazWiersz")]
        public System.Collections.ObjectModel.Collection<JPKEwidencjaSprzedazWiersz> SprzedazWiersz {
            get {
                return this._sprzedazWiersz;
            }
            private set {
                this._sprzedazWiersz = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool SprzedazWierszSpecified {
            get {
                return (this.SprzedazWiersz.Count != 0);
            }
        }
        
        public JPKEwidencja() {
            this._sprzedazWiersz = new System.Collections.ObjectModel.Collection<JPKEwidencjaSprzedazWiersz>();
            this._zakupWiersz = new System.Collections.ObjectModel.Collection<JPKEwidencjaZakupWiersz>();
        }
        
        [System.ComponentModel.DescriptionAttribute("Sumy kontrolne dla ewidencji w zakresie rozliczenia podatku należnego")]
        [System.ComponentModel.DataAnnotations.RequiredAttribute()]
        [System.Xml.Serialization.XmlElementAttribute("SprzedazCtrl")]
        public JPKEwidencjaSprzedazCtrl SprzedazCtrl {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlElementAttribute("ZakupWiersz")]
        public System.Collections.ObjectModel.Collection<JPKEwidencjaZakupWiersz> ZakupWiersz {
            get {
                return this._zakupWiersz;
            }
            private set {
                this._zakupWiersz = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool ZakupWierszSpecified {
            get {
                return (this.ZakupWiersz.Count != 0);
            }
        }
        
        [System.ComponentModel.DescriptionAttribute("Sumy kontrolne dla ewidencji w zakresie rozliczenia podatku naliczonego")]
        [System.ComponentModel.DataAnnotations.RequiredAttribute()]
        [System.Xml.Serialization.XmlElementAttribute("ZakupCtrl")]
        public JPKEwidencjaZakupCtrl ZakupCtrl {
            get;
            set;
        }
    }
}
