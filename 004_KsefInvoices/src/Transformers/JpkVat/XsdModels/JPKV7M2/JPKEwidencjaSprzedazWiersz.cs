namespace Ksef.Invoices.Transformers.JpkVat.XsdModels.JPKV7M2 {
    
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("XmlSchemaClassGenerator", "1.0.0.0")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute("JPKEwidencjaSprzedazWiersz", Namespace="http://crd.gov.pl/wzor/2021/12/27/11148/", AnonymousType=true)]
    public class JPKEwidencjaSprzedazWiersz : INumberedItem {
        
        private string lpSprzedazyField;
        
        private string kodKrajuNadaniaTINField;
        
        private string nrKontrahentaField;
        
        private string nazwaKontrahentaField;
        
        private string dowodSprzedazyField;
        
        private System.DateTime dataWystawieniaField;
        
        private System.DateTime dataSprzedazyField;
        
        private bool dataSprzedazyFieldSpecified;
        
        private TDowoduSprzedazy typDokumentuField;
        
        private bool typDokumentuFieldSpecified;
        
        private Ksef.Invoices.Transformers.JpkVat.XsdModels.JPKV7M2.DefinicjeTypy.TWybor1 gTU_01Field;
        
        private bool gTU_01FieldSpecified;
        
        private Ksef.Invoices.Transformers.JpkVat.XsdModels.JPKV7M2.DefinicjeTypy.TWybor1 gTU_02Field;
        
        private bool gTU_02FieldSpecified;
        
        private Ksef.Invoices.Transformers.JpkVat.XsdModels.JPKV7M2.DefinicjeTypy.TWybor1 gTU_03Field;
        
        private bool gTU_03FieldSpecified;
        
        private Ksef.Invoices.Transformers.JpkVat.XsdModels.JPKV7M2.DefinicjeTypy.TWybor1 gTU_04Field;
        
        private bool gTU_04FieldSpecified;
        
        private Ksef.Invoices.Transformers.JpkVat.XsdModels.JPKV7M2.DefinicjeTypy.TWybor1 gTU_05Field;
        
        private bool gTU_05FieldSpecified;
        
        private Ksef.Invoices.Transformers.JpkVat.XsdModels.JPKV7M2.DefinicjeTypy.TWybor1 gTU_06Field;
        
        private bool gTU_06FieldSpecified;
        
        private Ksef.Invoices.Transformers.JpkVat.XsdModels.JPKV7M2.DefinicjeTypy.TWybor1 gTU_07Field;
        
        private bool gTU_07FieldSpecified;
        
        private Ksef.Invoices.Transformers.JpkVat.XsdModels.JPKV7M2.DefinicjeTypy.TWybor1 gTU_08Field;
        
        private bool gTU_08FieldSpecified;
        
        private Ksef.Invoices.Transformers.JpkVat.XsdModels.JPKV7M2.DefinicjeTypy.TWybor1 gTU_09Field;
        
        private bool gTU_09FieldSpecified;
        
        private Ksef.Invoices.Transformers.JpkVat.XsdModels.JPKV7M2.DefinicjeTypy.TWybor1 gTU_10Field;
        
        private bool gTU_10FieldSpecified;
        
        private Ksef.Invoices.Transformers.JpkVat.XsdModels.JPKV7M2.DefinicjeTypy.TWybor1 gTU_11Field;
        
        private bool gTU_11FieldSpecified;
        
        private Ksef.Invoices.Transformers.JpkVat.XsdModels.JPKV7M2.DefinicjeTypy.TWybor1 gTU_12Field;
        
        private bool gTU_12FieldSpecified;
        
        private Ksef.Invoices.Transformers.JpkVat.XsdModels.JPKV7M2.DefinicjeTypy.TWybor1 gTU_13Field;
        
        private bool gTU_13FieldSpecified;
        
        private Ksef.Invoices.Transformers.JpkVat.XsdModels.JPKV7M2.DefinicjeTypy.TWybor1 wSTO_EEField;
        
        private bool wSTO_EEFieldSpecified;
        
        private Ksef.Invoices.Transformers.JpkVat.XsdModels.JPKV7M2.DefinicjeTypy.TWybor1 iEDField;
        
        private bool iEDFieldSpecified;
        
        private Ksef.Invoices.Transformers.JpkVat.XsdModels.JPKV7M2.DefinicjeTypy.TWybor1 tPField;
        
        private bool tPFieldSpecified;
        
        private Ksef.Invoices.Transformers.JpkVat.XsdModels.JPKV7M2.DefinicjeTypy.TWybor1 tT_WNTField;
        
        private bool tT_WNTFieldSpecified;
        
        private Ksef.Invoices.Transformers.JpkVat.XsdModels.JPKV7M2.DefinicjeTypy.TWybor1 tT_DField;
        
        private bool tT_DFieldSpecified;
        
        private Ksef.Invoices.Transformers.JpkVat.XsdModels.JPKV7M2.DefinicjeTypy.TWybor1 mR_TField;
        
        private bool mR_TFieldSpecified;
        
        private Ksef.Invoices.Transformers.JpkVat.XsdModels.JPKV7M2.DefinicjeTypy.TWybor1 mR_UZField;
        
        private bool mR_UZFieldSpecified;
        
        private Ksef.Invoices.Transformers.JpkVat.XsdModels.JPKV7M2.DefinicjeTypy.TWybor1 i_42Field;
        
        private bool i_42FieldSpecified;
        
        private Ksef.Invoices.Transformers.JpkVat.XsdModels.JPKV7M2.DefinicjeTypy.TWybor1 i_63Field;
        
        private bool i_63FieldSpecified;
        
        private Ksef.Invoices.Transformers.JpkVat.XsdModels.JPKV7M2.DefinicjeTypy.TWybor1 b_SPVField;
        
        private bool b_SPVFieldSpecified;
        
        private Ksef.Invoices.Transformers.JpkVat.XsdModels.JPKV7M2.DefinicjeTypy.TWybor1 b_SPV_DOSTAWAField;
        
        private bool b_SPV_DOSTAWAFieldSpecified;
        
        private Ksef.Invoices.Transformers.JpkVat.XsdModels.JPKV7M2.DefinicjeTypy.TWybor1 b_MPV_PROWIZJAField;
        
        private bool b_MPV_PROWIZJAFieldSpecified;
        
        private Ksef.Invoices.Transformers.JpkVat.XsdModels.JPKV7M2.DefinicjeTypy.TWybor1 korektaPodstawyOpodtField;
        
        private bool korektaPodstawyOpodtFieldSpecified;
        
        private System.DateTime terminPlatnosciField;
        
        private bool terminPlatnosciFieldSpecified;
        
        private System.DateTime dataZaplatyField;
        
        private bool dataZaplatyFieldSpecified;
        
        private decimal k_10Field;
        
        private bool k_10FieldSpecified;
        
        private decimal k_11Field;
        
        private bool k_11FieldSpecified;
        
        private decimal k_12Field;
        
        private bool k_12FieldSpecified;
        
        private decimal k_13Field;
        
        private bool k_13FieldSpecified;
        
        private decimal k_14Field;
        
        private bool k_14FieldSpecified;
        
        private decimal k_15Field;
        
        private bool k_15FieldSpecified;
        
        private decimal k_16Field;
        
        private bool k_16FieldSpecified;
        
        private decimal k_17Field;
        
        private bool k_17FieldSpecified;
        
        private decimal k_18Field;
        
        private bool k_18FieldSpecified;
        
        private decimal k_19Field;
        
        private bool k_19FieldSpecified;
        
        private decimal k_20Field;
        
        private bool k_20FieldSpecified;
        
        private decimal k_21Field;
        
        private bool k_21FieldSpecified;
        
        private decimal k_22Field;
        
        private bool k_22FieldSpecified;
        
        private decimal k_23Field;
        
        private bool k_23FieldSpecified;
        
        private decimal k_24Field;
        
        private bool k_24FieldSpecified;
        
        private decimal k_25Field;
        
        private bool k_25FieldSpecified;
        
        private decimal k_26Field;
        
        private bool k_26FieldSpecified;
        
        private decimal k_27Field;
        
        private bool k_27FieldSpecified;
        
        private decimal k_28Field;
        
        private bool k_28FieldSpecified;
        
        private decimal k_29Field;
        
        private bool k_29FieldSpecified;
        
        private decimal k_30Field;
        
        private bool k_30FieldSpecified;
        
        private decimal k_31Field;
        
        private bool k_31FieldSpecified;
        
        private decimal k_32Field;
        
        private bool k_32FieldSpecified;
        
        private decimal k_33Field;
        
        private bool k_33FieldSpecified;
        
        private decimal k_34Field;
        
        private bool k_34FieldSpecified;
        
        private decimal k_35Field;
        
        private bool k_35FieldSpecified;
        
        private decimal k_36Field;
        
        private bool k_36FieldSpecified;
        
        private decimal sprzedazVAT_MarzaField;
        
        private bool sprzedazVAT_MarzaFieldSpecified;
        
        [System.ComponentModel.Description("Lp. wiersza ewidencji w zakresie rozliczenia podatku należnego")]
        [System.ComponentModel.DataAnnotations.RequiredAttribute()]
        [System.Xml.Serialization.XmlElementAttribute("LpSprzedazy")]
        public string LpSprzedazy {
            get {
                return this.lpSprzedazyField;
            }
            set {
                this.lpSprzedazyField = value;
            }
        }
        
        [System.ComponentModel.Description("Kod kraju nadania numeru, za pomocą którego nabywca, dostawca lub usługodawca jest zidentyfikowany na potrzeby podatku lub podatku od wartości dodanej")]
        [System.ComponentModel.DataAnnotations.RegularExpressionAttribute("([A-FH-Z][A-Z])|([A-Z][A-QS-Z])")]
        [System.Xml.Serialization.XmlElementAttribute("KodKrajuNadaniaTIN")]
        public string KodKrajuNadaniaTIN {
            get {
                return this.kodKrajuNadaniaTINField;
            }
            set {
                this.kodKrajuNadaniaTINField = value;
            }
        }
        
        [System.ComponentModel.Description("Numer, za pomocą którego nabywca, dostawca lub usługodawca jest zidentyfikowany na potrzeby podatku lub podatku od wartości dodanej (wyłącznie kod cyfrowo-literowy)")]
        [System.ComponentModel.DataAnnotations.MinLengthAttribute(1)]
        [System.ComponentModel.DataAnnotations.MaxLengthAttribute(50)]
        [System.ComponentModel.DataAnnotations.RequiredAttribute()]
        [System.Xml.Serialization.XmlElementAttribute("NrKontrahenta")]
        public string NrKontrahenta {
            get {
                return this.nrKontrahentaField;
            }
            set {
                this.nrKontrahentaField = value;
            }
        }
        
        [System.ComponentModel.Description("Imię i nazwisko lub nazwa nabywcy, dostawcy lub usługodawcy")]
        [System.ComponentModel.DataAnnotations.MinLengthAttribute(1)]
        [System.ComponentModel.DataAnnotations.MaxLengthAttribute(256)]
        [System.ComponentModel.DataAnnotations.RequiredAttribute()]
        [System.Xml.Serialization.XmlElementAttribute("NazwaKontrahenta")]
        public string NazwaKontrahenta {
            get {
                return this.nazwaKontrahentaField;
            }
            set {
                this.nazwaKontrahentaField = value;
            }
        }
        
        [System.ComponentModel.Description("Numer dowodu")]
        [System.ComponentModel.DataAnnotations.MinLengthAttribute(1)]
        [System.ComponentModel.DataAnnotations.MaxLengthAttribute(256)]
        [System.ComponentModel.DataAnnotations.RequiredAttribute()]
        [System.Xml.Serialization.XmlElementAttribute("DowodSprzedazy")]
        public string DowodSprzedazy {
            get {
                return this.dowodSprzedazyField;
            }
            set {
                this.dowodSprzedazyField = value;
            }
        }
        
        [System.ComponentModel.Description("Data wystawienia dowodu")]
        [System.ComponentModel.DataAnnotations.RequiredAttribute()]
        [System.Xml.Serialization.XmlElementAttribute("DataWystawienia", DataType="date")]
        public System.DateTime DataWystawienia {
            get {
                return this.dataWystawieniaField;
            }
            set {
                this.dataWystawieniaField = value;
            }
        }
        
        [System.ComponentModel.Description("Data dokonania lub zakończenia dostawy towarów lub wykonania usługi lub data otrzymania zapłaty, o której mowa w art. 106b ust. 1 pkt 4 ustawy, o ile taka data jest określona i różni się od daty wystawienia dowodu. W przeciwnym przypadku - pole puste")]
        [System.Xml.Serialization.XmlElementAttribute("DataSprzedazy", DataType="date")]
        public System.DateTime DataSprzedazy {
            get {
                return this.dataSprzedazyField;
            }
            set {
                this.dataSprzedazyField = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool DataSprzedazySpecified {
            get {
                return this.dataSprzedazyFieldSpecified;
            }
            set {
                this.dataSprzedazyFieldSpecified = value;
            }
        }
        
        [System.ComponentModel.Description("Oznaczenie dowodu sprzedaży")]
        [System.Xml.Serialization.XmlElementAttribute("TypDokumentu")]
        public TDowoduSprzedazy TypDokumentu {
            get {
                return this.typDokumentuField;
            }
            set {
                this.typDokumentuField = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool TypDokumentuSpecified {
            get {
                return this.typDokumentuFieldSpecified;
            }
            set {
                this.typDokumentuFieldSpecified = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("GTU_01")]
        public Ksef.Invoices.Transformers.JpkVat.XsdModels.JPKV7M2.DefinicjeTypy.TWybor1 GTU_01 {
            get {
                return this.gTU_01Field;
            }
            set {
                this.gTU_01Field = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool GTU_01Specified {
            get {
                return this.gTU_01FieldSpecified;
            }
            set {
                this.gTU_01FieldSpecified = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("GTU_02")]
        public Ksef.Invoices.Transformers.JpkVat.XsdModels.JPKV7M2.DefinicjeTypy.TWybor1 GTU_02 {
            get {
                return this.gTU_02Field;
            }
            set {
                this.gTU_02Field = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool GTU_02Specified {
            get {
                return this.gTU_02FieldSpecified;
            }
            set {
                this.gTU_02FieldSpecified = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("GTU_03")]
        public Ksef.Invoices.Transformers.JpkVat.XsdModels.JPKV7M2.DefinicjeTypy.TWybor1 GTU_03 {
            get {
                return this.gTU_03Field;
            }
            set {
                this.gTU_03Field = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool GTU_03Specified {
            get {
                return this.gTU_03FieldSpecified;
            }
            set {
                this.gTU_03FieldSpecified = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("GTU_04")]
        public Ksef.Invoices.Transformers.JpkVat.XsdModels.JPKV7M2.DefinicjeTypy.TWybor1 GTU_04 {
            get {
                return this.gTU_04Field;
            }
            set {
                this.gTU_04Field = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool GTU_04Specified {
            get {
                return this.gTU_04FieldSpecified;
            }
            set {
                this.gTU_04FieldSpecified = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("GTU_05")]
        public Ksef.Invoices.Transformers.JpkVat.XsdModels.JPKV7M2.DefinicjeTypy.TWybor1 GTU_05 {
            get {
                return this.gTU_05Field;
            }
            set {
                this.gTU_05Field = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool GTU_05Specified {
            get {
                return this.gTU_05FieldSpecified;
            }
            set {
                this.gTU_05FieldSpecified = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("GTU_06")]
        public Ksef.Invoices.Transformers.JpkVat.XsdModels.JPKV7M2.DefinicjeTypy.TWybor1 GTU_06 {
            get {
                return this.gTU_06Field;
            }
            set {
                this.gTU_06Field = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool GTU_06Specified {
            get {
                return this.gTU_06FieldSpecified;
            }
            set {
                this.gTU_06FieldSpecified = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("GTU_07")]
        public Ksef.Invoices.Transformers.JpkVat.XsdModels.JPKV7M2.DefinicjeTypy.TWybor1 GTU_07 {
            get {
                return this.gTU_07Field;
            }
            set {
                this.gTU_07Field = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool GTU_07Specified {
            get {
                return this.gTU_07FieldSpecified;
            }
            set {
                this.gTU_07FieldSpecified = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("GTU_08")]
        public Ksef.Invoices.Transformers.JpkVat.XsdModels.JPKV7M2.DefinicjeTypy.TWybor1 GTU_08 {
            get {
                return this.gTU_08Field;
            }
            set {
                this.gTU_08Field = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool GTU_08Specified {
            get {
                return this.gTU_08FieldSpecified;
            }
            set {
                this.gTU_08FieldSpecified = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("GTU_09")]
        public Ksef.Invoices.Transformers.JpkVat.XsdModels.JPKV7M2.DefinicjeTypy.TWybor1 GTU_09 {
            get {
                return this.gTU_09Field;
            }
            set {
                this.gTU_09Field = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool GTU_09Specified {
            get {
                return this.gTU_09FieldSpecified;
            }
            set {
                this.gTU_09FieldSpecified = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("GTU_10")]
        public Ksef.Invoices.Transformers.JpkVat.XsdModels.JPKV7M2.DefinicjeTypy.TWybor1 GTU_10 {
            get {
                return this.gTU_10Field;
            }
            set {
                this.gTU_10Field = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool GTU_10Specified {
            get {
                return this.gTU_10FieldSpecified;
            }
            set {
                this.gTU_10FieldSpecified = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("GTU_11")]
        public Ksef.Invoices.Transformers.JpkVat.XsdModels.JPKV7M2.DefinicjeTypy.TWybor1 GTU_11 {
            get {
                return this.gTU_11Field;
            }
            set {
                this.gTU_11Field = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool GTU_11Specified {
            get {
                return this.gTU_11FieldSpecified;
            }
            set {
                this.gTU_11FieldSpecified = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("GTU_12")]
        public Ksef.Invoices.Transformers.JpkVat.XsdModels.JPKV7M2.DefinicjeTypy.TWybor1 GTU_12 {
            get {
                return this.gTU_12Field;
            }
            set {
                this.gTU_12Field = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool GTU_12Specified {
            get {
                return this.gTU_12FieldSpecified;
            }
            set {
                this.gTU_12FieldSpecified = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("GTU_13")]
        public Ksef.Invoices.Transformers.JpkVat.XsdModels.JPKV7M2.DefinicjeTypy.TWybor1 GTU_13 {
            get {
                return this.gTU_13Field;
            }
            set {
                this.gTU_13Field = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool GTU_13Specified {
            get {
                return this.gTU_13FieldSpecified;
            }
            set {
                this.gTU_13FieldSpecified = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("WSTO_EE")]
        public Ksef.Invoices.Transformers.JpkVat.XsdModels.JPKV7M2.DefinicjeTypy.TWybor1 WSTO_EE {
            get {
                return this.wSTO_EEField;
            }
            set {
                this.wSTO_EEField = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool WSTO_EESpecified {
            get {
                return this.wSTO_EEFieldSpecified;
            }
            set {
                this.wSTO_EEFieldSpecified = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("IED")]
        public Ksef.Invoices.Transformers.JpkVat.XsdModels.JPKV7M2.DefinicjeTypy.TWybor1 IED {
            get {
                return this.iEDField;
            }
            set {
                this.iEDField = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool IEDSpecified {
            get {
                return this.iEDFieldSpecified;
            }
            set {
                this.iEDFieldSpecified = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("TP")]
        public Ksef.Invoices.Transformers.JpkVat.XsdModels.JPKV7M2.DefinicjeTypy.TWybor1 TP {
            get {
                return this.tPField;
            }
            set {
                this.tPField = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool TPSpecified {
            get {
                return this.tPFieldSpecified;
            }
            set {
                this.tPFieldSpecified = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("TT_WNT")]
        public Ksef.Invoices.Transformers.JpkVat.XsdModels.JPKV7M2.DefinicjeTypy.TWybor1 TT_WNT {
            get {
                return this.tT_WNTField;
            }
            set {
                this.tT_WNTField = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool TT_WNTSpecified {
            get {
                return this.tT_WNTFieldSpecified;
            }
            set {
                this.tT_WNTFieldSpecified = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("TT_D")]
        public Ksef.Invoices.Transformers.JpkVat.XsdModels.JPKV7M2.DefinicjeTypy.TWybor1 TT_D {
            get {
                return this.tT_DField;
            }
            set {
                this.tT_DField = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool TT_DSpecified {
            get {
                return this.tT_DFieldSpecified;
            }
            set {
                this.tT_DFieldSpecified = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("MR_T")]
        public Ksef.Invoices.Transformers.JpkVat.XsdModels.JPKV7M2.DefinicjeTypy.TWybor1 MR_T {
            get {
                return this.mR_TField;
            }
            set {
                this.mR_TField = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool MR_TSpecified {
            get {
                return this.mR_TFieldSpecified;
            }
            set {
                this.mR_TFieldSpecified = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("MR_UZ")]
        public Ksef.Invoices.Transformers.JpkVat.XsdModels.JPKV7M2.DefinicjeTypy.TWybor1 MR_UZ {
            get {
                return this.mR_UZField;
            }
            set {
                this.mR_UZField = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool MR_UZSpecified {
            get {
                return this.mR_UZFieldSpecified;
            }
            set {
                this.mR_UZFieldSpecified = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("I_42")]
        public Ksef.Invoices.Transformers.JpkVat.XsdModels.JPKV7M2.DefinicjeTypy.TWybor1 I_42 {
            get {
                return this.i_42Field;
            }
            set {
                this.i_42Field = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool I_42Specified {
            get {
                return this.i_42FieldSpecified;
            }
            set {
                this.i_42FieldSpecified = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("I_63")]
        public Ksef.Invoices.Transformers.JpkVat.XsdModels.JPKV7M2.DefinicjeTypy.TWybor1 I_63 {
            get {
                return this.i_63Field;
            }
            set {
                this.i_63Field = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool I_63Specified {
            get {
                return this.i_63FieldSpecified;
            }
            set {
                this.i_63FieldSpecified = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("B_SPV")]
        public Ksef.Invoices.Transformers.JpkVat.XsdModels.JPKV7M2.DefinicjeTypy.TWybor1 B_SPV {
            get {
                return this.b_SPVField;
            }
            set {
                this.b_SPVField = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool B_SPVSpecified {
            get {
                return this.b_SPVFieldSpecified;
            }
            set {
                this.b_SPVFieldSpecified = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("B_SPV_DOSTAWA")]
        public Ksef.Invoices.Transformers.JpkVat.XsdModels.JPKV7M2.DefinicjeTypy.TWybor1 B_SPV_DOSTAWA {
            get {
                return this.b_SPV_DOSTAWAField;
            }
            set {
                this.b_SPV_DOSTAWAField = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool B_SPV_DOSTAWASpecified {
            get {
                return this.b_SPV_DOSTAWAFieldSpecified;
            }
            set {
                this.b_SPV_DOSTAWAFieldSpecified = value;
            }
        }
        
        [System.Xml.Serialization.XmlElementAttribute("B_MPV_PROWIZJA")]
        public Ksef.Invoices.Transformers.JpkVat.XsdModels.JPKV7M2.DefinicjeTypy.TWybor1 B_MPV_PROWIZJA {
            get {
                return this.b_MPV_PROWIZJAField;
            }
            set {
                this.b_MPV_PROWIZJAField = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool B_MPV_PROWIZJASpecified {
            get {
                return this.b_MPV_PROWIZJAFieldSpecified;
            }
            set {
                this.b_MPV_PROWIZJAFieldSpecified = value;
            }
        }
        
        [System.ComponentModel.Description("Korekta podstawy opodatkowania oraz podatku należnego, o której mowa w art. 89a ust. 1 i 4 ustawy")]
        [System.Xml.Serialization.XmlElementAttribute("KorektaPodstawyOpodt")]
        public Ksef.Invoices.Transformers.JpkVat.XsdModels.JPKV7M2.DefinicjeTypy.TWybor1 KorektaPodstawyOpodt {
            get {
                return this.korektaPodstawyOpodtField;
            }
            set {
                this.korektaPodstawyOpodtField = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool KorektaPodstawyOpodtSpecified {
            get {
                return this.korektaPodstawyOpodtFieldSpecified;
            }
            set {
                this.korektaPodstawyOpodtFieldSpecified = value;
            }
        }
        
        [System.ComponentModel.Description("Data upływu terminu płatności w przypadku korekt dokonanych zgodnie z art. 89a ust. 1 ustawy")]
        [System.Xml.Serialization.XmlElementAttribute("TerminPlatnosci", DataType="date")]
        public System.DateTime TerminPlatnosci {
            get {
                return this.terminPlatnosciField;
            }
            set {
                this.terminPlatnosciField = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool TerminPlatnosciSpecified {
            get {
                return this.terminPlatnosciFieldSpecified;
            }
            set {
                this.terminPlatnosciFieldSpecified = value;
            }
        }
        
        [System.ComponentModel.Description("Data uregulowania lub zbycia należności w przypadku korekty dokonanej zgodnie z art. 89a ust. 4 ustawy")]
        [System.Xml.Serialization.XmlElementAttribute("DataZaplaty", DataType="date")]
        public System.DateTime DataZaplaty {
            get {
                return this.dataZaplatyField;
            }
            set {
                this.dataZaplatyField = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool DataZaplatySpecified {
            get {
                return this.dataZaplatyFieldSpecified;
            }
            set {
                this.dataZaplatyFieldSpecified = value;
            }
        }
        
        [System.ComponentModel.Description("Wysokość podstawy opodatkowania wynikająca z dostawy towarów oraz świadczenia usług na terytorium kraju, zwolnionych od podatku")]
        [System.Xml.Serialization.XmlElementAttribute("K_10")]
        public decimal K_10 {
            get {
                return this.k_10Field;
            }
            set {
                this.k_10Field = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool K_10Specified {
            get {
                return this.k_10FieldSpecified;
            }
            set {
                this.k_10FieldSpecified = value;
            }
        }
        
        [System.ComponentModel.Description("Wysokość podstawy opodatkowania wynikająca z dostawy towarów oraz świadczenia usług poza terytorium kraju")]
        [System.Xml.Serialization.XmlElementAttribute("K_11")]
        public decimal K_11 {
            get {
                return this.k_11Field;
            }
            set {
                this.k_11Field = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool K_11Specified {
            get {
                return this.k_11FieldSpecified;
            }
            set {
                this.k_11FieldSpecified = value;
            }
        }
        
        [System.ComponentModel.Description("Wysokość podstawy opodatkowania wynikająca ze świadczenia usług, o których mowa w art. 100 ust. 1 pkt 4 ustawy")]
        [System.Xml.Serialization.XmlElementAttribute("K_12")]
        public decimal K_12 {
            get {
                return this.k_12Field;
            }
            set {
                this.k_12Field = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool K_12Specified {
            get {
                return this.k_12FieldSpecified;
            }
            set {
                this.k_12FieldSpecified = value;
            }
        }
        
        [System.ComponentModel.Description("Wysokość podstawy opodatkowania wynikająca z dostawy towarów oraz świadczenia usług na terytorium kraju, opodatkowanych stawką 0%")]
        [System.Xml.Serialization.XmlElementAttribute("K_13")]
        public decimal K_13 {
            get {
                return this.k_13Field;
            }
            set {
                this.k_13Field = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool K_13Specified {
            get {
                return this.k_13FieldSpecified;
            }
            set {
                this.k_13FieldSpecified = value;
            }
        }
        
        [System.ComponentModel.Description("Wysokość podstawy opodatkowania wynikająca z dostawy towarów, o której mowa w art. 129 ustawy")]
        [System.Xml.Serialization.XmlElementAttribute("K_14")]
        public decimal K_14 {
            get {
                return this.k_14Field;
            }
            set {
                this.k_14Field = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool K_14Specified {
            get {
                return this.k_14FieldSpecified;
            }
            set {
                this.k_14FieldSpecified = value;
            }
        }
        
        [System.ComponentModel.Description("Wysokość podstawy opodatkowania wynikająca z dostawy towarów oraz świadczenia usług na terytorium kraju, opodatkowanych stawką 5%, z uwzględnieniem korekty dokonanej zgodnie z art. 89a ust. 1 i 4 ustawy")]
        [System.Xml.Serialization.XmlElementAttribute("K_15")]
        public decimal K_15 {
            get {
                return this.k_15Field;
            }
            set {
                this.k_15Field = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool K_15Specified {
            get {
                return this.k_15FieldSpecified;
            }
            set {
                this.k_15FieldSpecified = value;
            }
        }
        
        [System.ComponentModel.Description("Wysokość podatku należnego wynikająca z dostawy towarów oraz świadczenia usług na terytorium kraju, opodatkowanych stawką 5%, z uwzględnieniem korekty dokonanej zgodnie z art. 89a ust. 1 i 4 ustawy")]
        [System.Xml.Serialization.XmlElementAttribute("K_16")]
        public decimal K_16 {
            get {
                return this.k_16Field;
            }
            set {
                this.k_16Field = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool K_16Specified {
            get {
                return this.k_16FieldSpecified;
            }
            set {
                this.k_16FieldSpecified = value;
            }
        }
        
        [System.ComponentModel.Description("Wysokość podstawy opodatkowania wynikająca z dostawy towarów oraz świadczenia usług na terytorium kraju, opodatkowanych stawką 7% albo 8%, z uwzględnieniem korekty dokonanej zgodnie z art. 89a ust. 1 i 4 ustawy")]
        [System.Xml.Serialization.XmlElementAttribute("K_17")]
        public decimal K_17 {
            get {
                return this.k_17Field;
            }
            set {
                this.k_17Field = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool K_17Specified {
            get {
                return this.k_17FieldSpecified;
            }
            set {
                this.k_17FieldSpecified = value;
            }
        }
        
        [System.ComponentModel.Description("Wysokość podatku należnego wynikająca z dostawy towarów oraz świadczenia usług na terytorium kraju, opodatkowanych stawką 7% albo 8%, z uwzględnieniem korekty dokonanej zgodnie z art. 89a ust. 1 i 4 ustawy")]
        [System.Xml.Serialization.XmlElementAttribute("K_18")]
        public decimal K_18 {
            get {
                return this.k_18Field;
            }
            set {
                this.k_18Field = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool K_18Specified {
            get {
                return this.k_18FieldSpecified;
            }
            set {
                this.k_18FieldSpecified = value;
            }
        }
        
        [System.ComponentModel.Description("Wysokość podstawy opodatkowania wynikająca z dostawy towarów oraz świadczenia usług na terytorium kraju, opodatkowanych stawką 22% albo 23%, z uwzględnieniem korekty dokonanej zgodnie z art. 89a ust. 1 i 4 ustawy")]
        [System.Xml.Serialization.XmlElementAttribute("K_19")]
        public decimal K_19 {
            get {
                return this.k_19Field;
            }
            set {
                this.k_19Field = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool K_19Specified {
            get {
                return this.k_19FieldSpecified;
            }
            set {
                this.k_19FieldSpecified = value;
            }
        }
        
        [System.ComponentModel.Description("Wysokość podatku należnego wynikająca z dostawy towarów oraz świadczenia usług na terytorium kraju, opodatkowanych stawką 22% albo 23%, z uwzględnieniem korekty dokonanej zgodnie z art. 89a ust. 1 i 4 ustawy")]
        [System.Xml.Serialization.XmlElementAttribute("K_20")]
        public decimal K_20 {
            get {
                return this.k_20Field;
            }
            set {
                this.k_20Field = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool K_20Specified {
            get {
                return this.k_20FieldSpecified;
            }
            set {
                this.k_20FieldSpecified = value;
            }
        }
        
        [System.ComponentModel.Description("Wysokość podstawy opodatkowania wynikająca z wewnątrzwspólnotowej dostawy towarów, o której mowa w art. 13 ust. 1 i 3 ustawy")]
        [System.Xml.Serialization.XmlElementAttribute("K_21")]
        public decimal K_21 {
            get {
                return this.k_21Field;
            }
            set {
                this.k_21Field = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool K_21Specified {
            get {
                return this.k_21FieldSpecified;
            }
            set {
                this.k_21FieldSpecified = value;
            }
        }
        
        [System.ComponentModel.Description("Wysokość podstawy opodatkowania wynikająca z eksportu towarów")]
        [System.Xml.Serialization.XmlElementAttribute("K_22")]
        public decimal K_22 {
            get {
                return this.k_22Field;
            }
            set {
                this.k_22Field = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool K_22Specified {
            get {
                return this.k_22FieldSpecified;
            }
            set {
                this.k_22FieldSpecified = value;
            }
        }
        
        [System.ComponentModel.Description("Wysokość podstawy opodatkowania wynikająca z wewnątrzwspólnotowego nabycia towarów")]
        [System.Xml.Serialization.XmlElementAttribute("K_23")]
        public decimal K_23 {
            get {
                return this.k_23Field;
            }
            set {
                this.k_23Field = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool K_23Specified {
            get {
                return this.k_23FieldSpecified;
            }
            set {
                this.k_23FieldSpecified = value;
            }
        }
        
        [System.ComponentModel.Description("Wysokość podatku należnego wynikająca z wewnątrzwspólnotowego nabycia towarów")]
        [System.Xml.Serialization.XmlElementAttribute("K_24")]
        public decimal K_24 {
            get {
                return this.k_24Field;
            }
            set {
                this.k_24Field = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool K_24Specified {
            get {
                return this.k_24FieldSpecified;
            }
            set {
                this.k_24FieldSpecified = value;
            }
        }
        
        [System.ComponentModel.Description("Wysokość podstawy opodatkowania wynikająca z importu towarów rozliczanego zgodnie z art. 33a ustawy, potwierdzona zgłoszeniem celnym lub deklaracją importową, o której mowa w art. 33b ustawy")]
        [System.Xml.Serialization.XmlElementAttribute("K_25")]
        public decimal K_25 {
            get {
                return this.k_25Field;
            }
            set {
                this.k_25Field = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool K_25Specified {
            get {
                return this.k_25FieldSpecified;
            }
            set {
                this.k_25FieldSpecified = value;
            }
        }
        
        [System.ComponentModel.Description("Wysokość podatku należnego wynikająca z importu towarów rozliczanego zgodnie z art. 33a ustawy, potwierdzona zgłoszeniem celnym lub deklaracją importową, o której mowa w art. 33b ustawy")]
        [System.Xml.Serialization.XmlElementAttribute("K_26")]
        public decimal K_26 {
            get {
                return this.k_26Field;
            }
            set {
                this.k_26Field = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool K_26Specified {
            get {
                return this.k_26FieldSpecified;
            }
            set {
                this.k_26FieldSpecified = value;
            }
        }
        
        [System.ComponentModel.Description("Wysokość podstawy opodatkowania wynikająca z importu usług, z wyłączeniem usług nabywanych od podatników podatku od wartości dodanej, do których stosuje się art. 28b ustawy")]
        [System.Xml.Serialization.XmlElementAttribute("K_27")]
        public decimal K_27 {
            get {
                return this.k_27Field;
            }
            set {
                this.k_27Field = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool K_27Specified {
            get {
                return this.k_27FieldSpecified;
            }
            set {
                this.k_27FieldSpecified = value;
            }
        }
        
        [System.ComponentModel.Description("Wysokość podatku należnego wynikająca z importu usług, z wyłączeniem usług nabywanych od podatników podatku od wartości dodanej, do których stosuje się art. 28b ustawy")]
        [System.Xml.Serialization.XmlElementAttribute("K_28")]
        public decimal K_28 {
            get {
                return this.k_28Field;
            }
            set {
                this.k_28Field = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool K_28Specified {
            get {
                return this.k_28FieldSpecified;
            }
            set {
                this.k_28FieldSpecified = value;
            }
        }
        
        [System.ComponentModel.Description("Wysokość podstawy opodatkowania wynikająca z importu usług nabywanych od podatników podatku od wartości dodanej, do których stosuje się art. 28b ustawy")]
        [System.Xml.Serialization.XmlElementAttribute("K_29")]
        public decimal K_29 {
            get {
                return this.k_29Field;
            }
            set {
                this.k_29Field = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool K_29Specified {
            get {
                return this.k_29FieldSpecified;
            }
            set {
                this.k_29FieldSpecified = value;
            }
        }
        
        [System.ComponentModel.Description("Wysokość podatku należnego wynikająca z importu usług nabywanych od podatników podatku od wartości dodanej, do których stosuje się art. 28b ustawy")]
        [System.Xml.Serialization.XmlElementAttribute("K_30")]
        public decimal K_30 {
            get {
                return this.k_30Field;
            }
            set {
                this.k_30Field = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool K_30Specified {
            get {
                return this.k_30FieldSpecified;
            }
            set {
                this.k_30FieldSpecified = value;
            }
        }
        
        [System.ComponentModel.Description("Wysokość podstawy opodatkowania wynikająca z dostawy towarów, dla których podatnikiem jest nabywca zgodnie z art. 17 ust. 1 pkt 5 ustawy")]
        [System.Xml.Serialization.XmlElementAttribute("K_31")]
        public decimal K_31 {
            get {
                return this.k_31Field;
            }
            set {
                this.k_31Field = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool K_31Specified {
            get {
                return this.k_31FieldSpecified;
            }
            set {
                this.k_31FieldSpecified = value;
            }
        }
        
        [System.ComponentModel.Description("Wysokość podatku należnego wynikająca z dostawy towarów, dla których podatnikiem jest nabywca zgodnie z art. 17 ust. 1 pkt 5 ustawy")]
        [System.Xml.Serialization.XmlElementAttribute("K_32")]
        public decimal K_32 {
            get {
                return this.k_32Field;
            }
            set {
                this.k_32Field = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool K_32Specified {
            get {
                return this.k_32FieldSpecified;
            }
            set {
                this.k_32FieldSpecified = value;
            }
        }
        
        [System.ComponentModel.Description("Wysokość podatku należnego od towarów objętych spisem z natury, o którym mowa w art. 14 ust. 5 ustawy")]
        [System.Xml.Serialization.XmlElementAttribute("K_33")]
        public decimal K_33 {
            get {
                return this.k_33Field;
            }
            set {
                this.k_33Field = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool K_33Specified {
            get {
                return this.k_33FieldSpecified;
            }
            set {
                this.k_33FieldSpecified = value;
            }
        }
        
        [System.ComponentModel.Description("Wysokość zwrotu odliczonej lub zwróconej kwoty wydanej na zakup kas rejestrujących, o którym mowa w art. 111 ust. 6 ustawy")]
        [System.Xml.Serialization.XmlElementAttribute("K_34")]
        public decimal K_34 {
            get {
                return this.k_34Field;
            }
            set {
                this.k_34Field = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool K_34Specified {
            get {
                return this.k_34FieldSpecified;
            }
            set {
                this.k_34FieldSpecified = value;
            }
        }
        
        [System.ComponentModel.Description("Wysokość podatku należnego od wewnątrzwspólnotowego nabycia środków transportu, wykazana w wysokości podatku należnego z tytułu wewnątrzwspólnotowego nabycia towarów, podlegająca wpłacie w terminie, o którym mowa w art. 103 ust. 3, w związku z ust. 4 ustawy")]
        [System.Xml.Serialization.XmlElementAttribute("K_35")]
        public decimal K_35 {
            get {
                return this.k_35Field;
            }
            set {
                this.k_35Field = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool K_35Specified {
            get {
                return this.k_35FieldSpecified;
            }
            set {
                this.k_35FieldSpecified = value;
            }
        }
        
        [System.ComponentModel.Description("Wysokość podatku należnego od wewnątrzwspólnotowego nabycia towarów, o których mowa w art. 103 ust. 5aa ustawy, podlegająca wpłacie w terminie, o którym mowa w art. 103 ust. 5a i 5b ustawy")]
        [System.Xml.Serialization.XmlElementAttribute("K_36")]
        public decimal K_36 {
            get {
                return this.k_36Field;
            }
            set {
                this.k_36Field = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool K_36Specified {
            get {
                return this.k_36FieldSpecified;
            }
            set {
                this.k_36FieldSpecified = value;
            }
        }
        
        [System.ComponentModel.Description("Wartość sprzedaży brutto dostawy towarów i świadczenia usług opodatkowanych na zasadach marży zgodnie z art. 119 i art. 120 ustawy")]
        [System.Xml.Serialization.XmlElementAttribute("SprzedazVAT_Marza")]
        public decimal SprzedazVAT_Marza {
            get {
                return this.sprzedazVAT_MarzaField;
            }
            set {
                this.sprzedazVAT_MarzaField = value;
            }
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool SprzedazVAT_MarzaSpecified {
            get {
                return this.sprzedazVAT_MarzaFieldSpecified;
            }
            set {
                this.sprzedazVAT_MarzaFieldSpecified = value;
            }
        }

        public void SetNumber(string number)
        {
            LpSprzedazy = number;
        }
    }
}
