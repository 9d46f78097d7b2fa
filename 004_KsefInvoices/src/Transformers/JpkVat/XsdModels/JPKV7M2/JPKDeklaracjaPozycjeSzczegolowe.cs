namespace Ksef.Invoices.Transformers.JpkVat.XsdModels.JPKV7M2 {
    [System.Serializable()]
    [System.CodeDom.Compiler.GeneratedCodeAttribute("XmlSchemaClassGenerator", "1.0.0.0")]
    [System.Xml.Serialization.XmlTypeAttribute("JPKDeklaracjaPozycjeSzczegolowe", Namespace="http://crd.gov.pl/wzor/2021/12/27/11148/", AnonymousType=true)]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    public class JPKDeklaracjaPozycjeSzczegolowe {
        
        [System.ComponentModel.DescriptionAttribute("Wysokość podstawy opodatkowania z tytułu dostawy towarów oraz świadczenia usług na terytorium kraju, zwolnionych od podatku")]
        [System.Xml.Serialization.XmlElementAttribute("P_10")]
        public long P_10 {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool P_10Specified {
            get;
            set;
        }
        
        [System.ComponentModel.DescriptionAttribute("Wysokość podstawy opodatkowania z tytułu dostawy towarów oraz świadczenia usług poza terytorium kraju")]
        [System.Xml.Serialization.XmlElementAttribute("P_11")]
        public long P_11 {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool P_11Specified {
            get;
            set;
        }
        
        [System.ComponentModel.DescriptionAttribute("Wysokość podstawy opodatkowania z tytułu świadczenia usług, o których mowa w art. 100 ust. 1 pkt 4 ustawy")]
        [System.Xml.Serialization.XmlElementAttribute("P_12")]
        public long P_12 {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool P_12Specified {
            get;
            set;
        }
        
        [System.ComponentModel.DescriptionAttribute("Wysokość podstawy opodatkowania z tytułu dostawy towarów oraz świadczenia usług na terytorium kraju, opodatkowanych stawką 0%")]
        [System.Xml.Serialization.XmlElementAttribute("P_13")]
        public long P_13 {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool P_13Specified {
            get;
            set;
        }
        
        [System.ComponentModel.DescriptionAttribute("Wysokość podstawy opodatkowania z tytułu dostawy towarów, o której mowa w art. 129 ustawy")]
        [System.Xml.Serialization.XmlElementAttribute("P_14")]
        public long P_14 {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool P_14Specified {
            get;
            set;
        }
        
        [System.ComponentModel.DescriptionAttribute("Wysokość podstawy opodatkowania z tytułu dostawy towarów oraz świadczenia usług na terytorium kraju, opodatkowanych stawką 5%, oraz korekty dokonanej zgodnie z art. 89a ust. 1 i 4 ustawy")]
        [System.Xml.Serialization.XmlElementAttribute("P_15")]
        public long P_15 {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool P_15Specified {
            get;
            set;
        }
        
        [System.ComponentModel.DescriptionAttribute("Wysokość podatku należnego z tytułu dostawy towarów oraz świadczenia usług na terytorium kraju, opodatkowanych stawką 5%, oraz korekty dokonanej zgodnie z art. 89a ust. 1 i 4 ustawy")]
        [System.Xml.Serialization.XmlElementAttribute("P_16")]
        public long P_16 {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool P_16Specified {
            get;
            set;
        }
        
        [System.ComponentModel.DescriptionAttribute("Wysokość podstawy opodatkowania z tytułu dostawy towarów oraz świadczenia usług na terytorium kraju, opodatkowanych stawką 7% albo 8%, oraz korekty dokonanej zgodnie z art. 89a ust. 1 i 4 ustawy")]
        [System.Xml.Serialization.XmlElementAttribute("P_17")]
        public long P_17 {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool P_17Specified {
            get;
            set;
        }
        
        [System.ComponentModel.DescriptionAttribute("Wysokość podatku należnego z tytułu dostawy towarów oraz świadczenia usług na terytorium kraju, opodatkowanych stawką 7% albo 8%, oraz korekty dokonanej zgodnie z art. 89a ust. 1 i 4 ustawy")]
        [System.Xml.Serialization.XmlElementAttribute("P_18")]
        public long P_18 {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool P_18Specified {
            get;
            set;
        }
        
        [System.ComponentModel.DescriptionAttribute("Wysokość podstawy opodatkowania z tytułu dostawy towarów oraz świadczenia usług na terytorium kraju, opodatkowanych stawką 22% albo 23%, oraz korekty dokonanej zgodnie z art. 89a ust. 1 i 4 ustawy")]
        [System.Xml.Serialization.XmlElementAttribute("P_19")]
        public long P_19 {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool P_19Specified {
            get;
            set;
        }
        
        [System.ComponentModel.DescriptionAttribute("Wysokość podatku należnego z tytułu dostawy towarów oraz świadczenia usług na terytorium kraju, opodatkowanych stawką 22% albo 23%, oraz korekty dokonanej zgodnie z art. 89a ust. 1 i 4 ustawy")]
        [System.Xml.Serialization.XmlElementAttribute("P_20")]
        public long P_20 {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool P_20Specified {
            get;
            set;
        }
        
        [System.ComponentModel.DescriptionAttribute("Wysokość podstawy opodatkowania z tytułu wewnątrzwspólnotowej dostawy towarów")]
        [System.Xml.Serialization.XmlElementAttribute("P_21")]
        public long P_21 {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool P_21Specified {
            get;
            set;
        }
        
        [System.ComponentModel.DescriptionAttribute("Wysokość podstawy opodatkowania z tytułu eksportu towarów")]
        [System.Xml.Serialization.XmlElementAttribute("P_22")]
        public long P_22 {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool P_22Specified {
            get;
            set;
        }
        
        [System.ComponentModel.DescriptionAttribute("Wysokość podstawy opodatkowania z tytułu wewnątrzwspólnotowego nabycia towarów")]
        [System.Xml.Serialization.XmlElementAttribute("P_23")]
        public long P_23 {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool P_23Specified {
            get;
            set;
        }
        
        [System.ComponentModel.DescriptionAttribute("Wysokość podatku należnego z tytułu wewnątrzwspólnotowego nabycia towarów")]
        [System.Xml.Serialization.XmlElementAttribute("P_24")]
        public long P_24 {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool P_24Specified {
            get;
            set;
        }
        
        [System.ComponentModel.DescriptionAttribute("Wysokość podstawy opodatkowania z tytułu importu towarów rozliczanego zgodnie z art. 33a ustawy")]
        [System.Xml.Serialization.XmlElementAttribute("P_25")]
        public long P_25 {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool P_25Specified {
            get;
            set;
        }
        
        [System.ComponentModel.DescriptionAttribute("Wysokość podatku należnego z tytułu importu towarów rozliczanego zgodnie z art. 33a ustawy")]
        [System.Xml.Serialization.XmlElementAttribute("P_26")]
        public long P_26 {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool P_26Specified {
            get;
            set;
        }
        
        [System.ComponentModel.DescriptionAttribute("Wysokość podstawy opodatkowania z tytułu importu usług, z wyłączeniem usług nabywanych od podatników podatku od wartości dodanej, do których stosuje się art. 28b ustawy")]
        [System.Xml.Serialization.XmlElementAttribute("P_27")]
        public long P_27 {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool P_27Specified {
            get;
            set;
        }
        
        [System.ComponentModel.DescriptionAttribute("Wysokość podatku należnego z tytułu importu usług, z wyłączeniem usług nabywanych od podatników podatku od wartości dodanej, do których stosuje się art. 28b ustawy")]
        [System.Xml.Serialization.XmlElementAttribute("P_28")]
        public long P_28 {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool P_28Specified {
            get;
            set;
        }
        
        [System.ComponentModel.DescriptionAttribute("Wysokość podstawy opodatkowania z tytułu importu usług nabywanych od podatników podatku od wartości dodanej, do których stosuje się art. 28b ustawy")]
        [System.Xml.Serialization.XmlElementAttribute("P_29")]
        public long P_29 {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool P_29Specified {
            get;
            set;
        }
        
        [System.ComponentModel.DescriptionAttribute("Wysokość podatku należnego z tytułu importu usług nabywanych od podatników podatku od wartości dodanej, do których stosuje się art. 28b ustawy")]
        [System.Xml.Serialization.XmlElementAttribute("P_30")]
        public long P_30 {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool P_30Specified {
            get;
            set;
        }
        
        [System.ComponentModel.DescriptionAttribute("Wysokość podstawy opodatkowania z tytułu dostawy towarów, dla których podatnikiem jest nabywca zgodnie z art. 17 ust. 1 pkt 5 ustawy")]
        [System.Xml.Serialization.XmlElementAttribute("P_31")]
        public long P_31 {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool P_31Specified {
            get;
            set;
        }
        
        [System.ComponentModel.DescriptionAttribute("Wysokość podatku należnego z tytułu dostawy towarów, dla których podatnikiem jest nabywca zgodnie z art. 17 ust. 1 pkt 5 ustawy")]
        [System.Xml.Serialization.XmlElementAttribute("P_32")]
        public long P_32 {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool P_32Specified {
            get;
            set;
        }
        
        [System.ComponentModel.DescriptionAttribute("Wysokość podatku należnego od towarów objętych spisem z natury, o którym mowa w art. 14 ust. 5 ustawy")]
        [System.Xml.Serialization.XmlElementAttribute("P_33")]
        public string P_33 {
            get;
            set;
        }
        
        [System.ComponentModel.DescriptionAttribute("Wysokość zwrotu odliczonej lub zwróconej kwoty wydanej na zakup kas rejestrujących, o którym mowa w art. 111 ust. 6 ustawy")]
        [System.Xml.Serialization.XmlElementAttribute("P_34")]
        public string P_34 {
            get;
            set;
        }
        
        [System.ComponentModel.DescriptionAttribute("Wysokość podatku należnego od wewnątrzwspólnotowego nabycia środków transportu, wykazana w wysokości podatku należnego z tytułu określonego w P_24, podlegająca wpłacie w terminie, o którym mowa w art. 103 ust. 3, w związku z ust. 4 ustawy")]
        [System.Xml.Serialization.XmlElementAttribute("P_35")]
        public string P_35 {
            get;
            set;
        }
        
        [System.ComponentModel.DescriptionAttribute("Wysokość podatku od wewnątrzwspólnotowego nabycia towarów, o których mowa w art. 103 ust. 5aa ustawy, podlegająca wpłacie w terminach, o których mowa w art. 103 ust. 5a i 5b ustawy")]
        [System.Xml.Serialization.XmlElementAttribute("P_36")]
        public string P_36 {
            get;
            set;
        }
        
        [System.ComponentModel.DescriptionAttribute("Łączna wysokość podstawy opodatkowania. Suma kwot z P_10, P_11, P_13, P_15, P_17, P_19, P_21, P_22, P_23, P_25, P_27, P_29, P_31")]
        [System.Xml.Serialization.XmlElementAttribute("P_37")]
        public long P_37 {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool P_37Specified {
            get;
            set;
        }
        
        [System.ComponentModel.DescriptionAttribute("Łączna wysokość podatku należnego. Suma kwot z P_16, P_18, P_20, P_24, P_26, P_28, P_30, P_32, P_33, P_34 pomniejszona o kwotę z P_35 i P_36")]
        [System.ComponentModel.DataAnnotations.RequiredAttribute()]
        [System.Xml.Serialization.XmlElementAttribute("P_38")]
        public long P_38 {
            get;
            set;
        }
        
        [System.ComponentModel.DescriptionAttribute("Wysokość nadwyżki podatku naliczonego nad należnym z poprzedniej deklaracji")]
        [System.Xml.Serialization.XmlElementAttribute("P_39")]
        public string P_39 {
            get;
            set;
        }
        
        [System.ComponentModel.DescriptionAttribute("Wartość netto z tytułu nabycia towarów i usług zaliczanych u podatnika do środków trwałych")]
        [System.Xml.Serialization.XmlElementAttribute("P_40")]
        public long P_40 {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool P_40Specified {
            get;
            set;
        }
        
        [System.ComponentModel.DescriptionAttribute("Wysokość podatku naliczonego z tytułu nabycia towarów i usług zaliczanych u podatnika do środków trwałych")]
        [System.Xml.Serialization.XmlElementAttribute("P_41")]
        public long P_41 {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool P_41Specified {
            get;
            set;
        }
        
        [System.ComponentModel.DescriptionAttribute("Wartość netto z tytułu nabycia pozostałych towarów i usług")]
        [System.Xml.Serialization.XmlElementAttribute("P_42")]
        public long P_42 {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool P_42Specified {
            get;
            set;
        }
        
        [System.ComponentModel.DescriptionAttribute("Wysokość podatku naliczonego z tytułu nabycia pozostałych towarów i usług")]
        [System.Xml.Serialization.XmlElementAttribute("P_43")]
        public long P_43 {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool P_43Specified {
            get;
            set;
        }
        
        [System.ComponentModel.DescriptionAttribute("Wysokość podatku naliczonego z tytułu korekty podatku naliczonego od nabycia towarów i usług zaliczanych u podatnika do środków trwałych")]
        [System.Xml.Serialization.XmlElementAttribute("P_44")]
        public long P_44 {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool P_44Specified {
            get;
            set;
        }
        
        [System.ComponentModel.DescriptionAttribute("Wysokość podatku naliczonego z tytułu korekty podatku naliczonego od nabycia pozostałych towarów i usług")]
        [System.Xml.Serialization.XmlElementAttribute("P_45")]
        public long P_45 {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool P_45Specified {
            get;
            set;
        }
        
        [System.ComponentModel.DescriptionAttribute("Wysokość podatku naliczonego z tytułu korekty podatku naliczonego, o której mowa w art. 89b ust. 1 ustawy")]
        [System.Xml.Serialization.XmlElementAttribute("P_46")]
        public string P_46 {
            get;
            set;
        }
        
        [System.ComponentModel.DescriptionAttribute("Wysokość podatku naliczonego z tytułu korekty podatku naliczonego, o której mowa w art. 89b ust. 4 ustawy")]
        [System.Xml.Serialization.XmlElementAttribute("P_47")]
        public string P_47 {
            get;
            set;
        }
        
        [System.ComponentModel.DescriptionAttribute("Łączna wysokość podatku naliczonego do odliczenia. Suma kwot z P_39, P_41, P_43, P_44, P_45, P_46 i P_47")]
        [System.Xml.Serialization.XmlElementAttribute("P_48")]
        public long P_48 {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool P_48Specified {
            get;
            set;
        }
        
        [System.ComponentModel.DescriptionAttribute("Kwota wydana na zakup kas rejestrujących, do odliczenia w danym okresie rozliczeniowym pomniejszająca wysokość podatku należnego")]
        [System.Xml.Serialization.XmlElementAttribute("P_49")]
        public string P_49 {
            get;
            set;
        }
        
        [System.ComponentModel.DescriptionAttribute("Wysokość podatku objęta zaniechaniem poboru")]
        [System.Xml.Serialization.XmlElementAttribute("P_50")]
        public string P_50 {
            get;
            set;
        }
        
        [System.ComponentModel.DescriptionAttribute("Wysokość podatku podlegająca wpłacie do urzędu skarbowego")]
        [System.ComponentModel.DataAnnotations.RequiredAttribute()]
        [System.Xml.Serialization.XmlElementAttribute("P_51")]
        public string P_51 {
            get;
            set;
        }
        
        [System.ComponentModel.DescriptionAttribute("Kwota wydana na zakup kas rejestrujących, do odliczenia w danym okresie rozliczeniowym przysługująca do zwrotu w danym okresie rozliczeniowym lub powiększająca wysokość podatku naliczonego do przeniesienia na następny okres rozliczeniowy")]
        [System.Xml.Serialization.XmlElementAttribute("P_52")]
        public string P_52 {
            get;
            set;
        }
        
        [System.ComponentModel.DescriptionAttribute("Wysokość nadwyżki podatku naliczonego nad należnym")]
        [System.Xml.Serialization.XmlElementAttribute("P_53")]
        public string P_53 {
            get;
            set;
        }
        
        [System.ComponentModel.DescriptionAttribute("Wysokość nadwyżki podatku naliczonego nad należnym do zwrotu na rachunek wskazany przez podatnika")]
        [System.Xml.Serialization.XmlElementAttribute("P_54")]
        public string P_54 {
            get;
            set;
        }
        
        [System.ComponentModel.DescriptionAttribute("Zwrot na rachunek rozliczeniowy podatnika w terminie 15 dni: 1 - tak")]
        [System.Xml.Serialization.XmlElementAttribute("P_540")]
        public Ksef.Invoices.Transformers.JpkVat.XsdModels.JPKV7M2.DefinicjeTypy.TWybor1 P_540 {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool P_540Specified {
            get;
            set;
        }
        
        [System.ComponentModel.DescriptionAttribute("Zwrot na rachunek VAT podatnika w terminie 25 dni: 1 - tak")]
        [System.Xml.Serialization.XmlElementAttribute("P_55")]
        public Ksef.Invoices.Transformers.JpkVat.XsdModels.JPKV7M2.DefinicjeTypy.TWybor1 P_55 {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool P_55Specified {
            get;
            set;
        }
        
        [System.ComponentModel.DescriptionAttribute("Zwrot na rachunek rozliczeniowy podatnika w terminie 25 dni (art. 87 ust. 6 ustawy): 1 - tak")]
        [System.Xml.Serialization.XmlElementAttribute("P_56")]
        public Ksef.Invoices.Transformers.JpkVat.XsdModels.JPKV7M2.DefinicjeTypy.TWybor1 P_56 {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool P_56Specified {
            get;
            set;
        }
        
        [System.ComponentModel.DescriptionAttribute("Zwrot na rachunek rozliczeniowy podatnika w terminie 40 dni: 1 - tak")]
        [System.Xml.Serialization.XmlElementAttribute("P_560")]
        public Ksef.Invoices.Transformers.JpkVat.XsdModels.JPKV7M2.DefinicjeTypy.TWybor1 P_560 {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool P_560Specified {
            get;
            set;
        }
        
        [System.ComponentModel.DescriptionAttribute("Zwrot na rachunek rozliczeniowy podatnika w terminie 60 dni: 1 - tak")]
        [System.Xml.Serialization.XmlElementAttribute("P_57")]
        public Ksef.Invoices.Transformers.JpkVat.XsdModels.JPKV7M2.DefinicjeTypy.TWybor1 P_57 {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool P_57Specified {
            get;
            set;
        }
        
        [System.ComponentModel.DescriptionAttribute("Zwrot na rachunek rozliczeniowy podatnika w terminie 180 dni: 1 - tak")]
        [System.Xml.Serialization.XmlElementAttribute("P_58")]
        public Ksef.Invoices.Transformers.JpkVat.XsdModels.JPKV7M2.DefinicjeTypy.TWybor1 P_58 {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool P_58Specified {
            get;
            set;
        }
        
        [System.ComponentModel.DescriptionAttribute("Zaliczenie zwrotu podatku na poczet przyszłych zobowiązań podatkowych: 1 - tak")]
        [System.Xml.Serialization.XmlElementAttribute("P_59")]
        public Ksef.Invoices.Transformers.JpkVat.XsdModels.JPKV7M2.DefinicjeTypy.TWybor1 P_59 {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool P_59Specified {
            get;
            set;
        }
        
        [System.ComponentModel.DescriptionAttribute("Wysokość zwrotu do zaliczenia na poczet przyszłych zobowiązań podatkowych")]
        [System.Xml.Serialization.XmlElementAttribute("P_60")]
        public string P_60 {
            get;
            set;
        }
        
        [System.ComponentModel.DescriptionAttribute("Rodzaj przyszłego zobowiązania podatkowego")]
        [System.ComponentModel.DataAnnotations.MinLengthAttribute(1)]
        [System.ComponentModel.DataAnnotations.MaxLengthAttribute(240)]
        [System.Xml.Serialization.XmlElementAttribute("P_61")]
        public string P_61 {
            get;
            set;
        }
        
        [System.ComponentModel.DescriptionAttribute("Wysokość nadwyżki podatku naliczonego nad należnym do przeniesienia na następny okres rozliczeniowy")]
        [System.Xml.Serialization.XmlElementAttribute("P_62")]
        public string P_62 {
            get;
            set;
        }
        
        [System.ComponentModel.DescriptionAttribute("Podatnik wykonywał w okresie rozliczeniowym czynności, o których mowa w art. 119 ustawy: 1 - tak")]
        [System.Xml.Serialization.XmlElementAttribute("P_63")]
        public Ksef.Invoices.Transformers.JpkVat.XsdModels.JPKV7M2.DefinicjeTypy.TWybor1 P_63 {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool P_63Specified {
            get;
            set;
        }
        
        [System.ComponentModel.DescriptionAttribute("Podatnik wykonywał w okresie rozliczeniowym czynności, o których mowa w art. 120 ust. 4 lub 5 ustawy: 1 - tak")]
        [System.Xml.Serialization.XmlElementAttribute("P_64")]
        public Ksef.Invoices.Transformers.JpkVat.XsdModels.JPKV7M2.DefinicjeTypy.TWybor1 P_64 {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool P_64Specified {
            get;
            set;
        }
        
        [System.ComponentModel.DescriptionAttribute("Podatnik wykonywał w okresie rozliczeniowym czynności, o których mowa w art. 122 ustawy: 1 - tak")]
        [System.Xml.Serialization.XmlElementAttribute("P_65")]
        public Ksef.Invoices.Transformers.JpkVat.XsdModels.JPKV7M2.DefinicjeTypy.TWybor1 P_65 {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool P_65Specified {
            get;
            set;
        }
        
        [System.ComponentModel.DescriptionAttribute("Podatnik wykonywał w okresie rozliczeniowym czynności, o których mowa w art. 136 ustawy: 1 - tak")]
        [System.Xml.Serialization.XmlElementAttribute("P_66")]
        public Ksef.Invoices.Transformers.JpkVat.XsdModels.JPKV7M2.DefinicjeTypy.TWybor1 P_66 {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool P_66Specified {
            get;
            set;
        }
        
        [System.ComponentModel.DescriptionAttribute("Podatnik ułatwiał w okresie rozliczeniowym dokonanie czynności, o których mowa w art. 109b ust. 4 ustawy: 1 - tak")]
        [System.Xml.Serialization.XmlElementAttribute("P_660")]
        public Ksef.Invoices.Transformers.JpkVat.XsdModels.JPKV7M2.DefinicjeTypy.TWybor1 P_660 {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool P_660Specified {
            get;
            set;
        }
        
        [System.ComponentModel.DescriptionAttribute("Podatnik korzysta z obniżenia zobowiązania podatkowego, o którym mowa w art. 108d ustawy: 1 - tak")]
        [System.Xml.Serialization.XmlElementAttribute("P_67")]
        public Ksef.Invoices.Transformers.JpkVat.XsdModels.JPKV7M2.DefinicjeTypy.TWybor1 P_67 {
            get;
            set;
        }
        
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool P_67Specified {
            get;
            set;
        }
        
        [System.ComponentModel.DescriptionAttribute("Wysokość korekty podstawy opodatkowania, o której mowa w art. 89a ust. 1 ustawy")]
        [System.Xml.Serialization.XmlElementAttribute("P_68")]
        public string P_68 {
            get;
            set;
        }
        
        [System.ComponentModel.DescriptionAttribute("Wysokość korekty podatku należnego, o której mowa w art. 89a ust. 1 ustawy")]
        [System.Xml.Serialization.XmlElementAttribute("P_69")]
        public string P_69 {
            get;
            set;
        }
        
        [System.ComponentModel.DescriptionAttribute("Uzasadnienie przyczyn złożenia korekty")]
        [System.ComponentModel.DataAnnotations.MinLengthAttribute(1)]
        [System.ComponentModel.DataAnnotations.MaxLengthAttribute(3500)]
        [System.Xml.Serialization.XmlElementAttribute("P_ORDZU")]
        public string P_ORDZU {
            get;
            set;
        }
    }
}
