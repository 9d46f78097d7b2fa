namespace Ksef.Invoices.Transformers.JpkVat.XsdModels.JPKV7M2.DefinicjeTypy {
    using System.Xml.Serialization;
    
    
    [System.CodeDom.Compiler.GeneratedCodeAttribute("XmlSchemaClassGenerator", "1.0.0.0")]
    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlTypeAttribute("TKodUS", Namespace="http://crd.gov.pl/xml/schematy/dziedzinowe/mf/2021/06/08/eD/DefinicjeTypy/")]
    public enum TKodUS {
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W BOLESŁAWCU")]
        [System.Xml.Serialization.XmlEnumAttribute("0202")]
        Item0202,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W BYSTRZYCY KŁODZKIEJ")]
        [System.Xml.Serialization.XmlEnumAttribute("0203")]
        Item0203,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W DZIERŻONIOWIE")]
        [System.Xml.Serialization.XmlEnumAttribute("0204")]
        Item0204,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W GŁOGOWIE")]
        [System.Xml.Serialization.XmlEnumAttribute("0205")]
        Item0205,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W JAWORZE")]
        [System.Xml.Serialization.XmlEnumAttribute("0206")]
        Item0206,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W JELENIEJ GÓRZE")]
        [System.Xml.Serialization.XmlEnumAttribute("0207")]
        Item0207,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W KAMIENNEJ GÓRZE")]
        [System.Xml.Serialization.XmlEnumAttribute("0208")]
        Item0208,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W KŁODZKU")]
        [System.Xml.Serialization.XmlEnumAttribute("0209")]
        Item0209,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W LEGNICY")]
        [System.Xml.Serialization.XmlEnumAttribute("0210")]
        Item0210,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W LUBANIU")]
        [System.Xml.Serialization.XmlEnumAttribute("0211")]
        Item0211,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W LUBINIE")]
        [System.Xml.Serialization.XmlEnumAttribute("0212")]
        Item0212,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W LWÓWKU ŚLĄSKIM")]
        [System.Xml.Serialization.XmlEnumAttribute("0213")]
        Item0213,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W MILICZU")]
        [System.Xml.Serialization.XmlEnumAttribute("0214")]
        Item0214,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W NOWEJ RUDZIE")]
        [System.Xml.Serialization.XmlEnumAttribute("0215")]
        Item0215,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W OLEŚNICY")]
        [System.Xml.Serialization.XmlEnumAttribute("0216")]
        Item0216,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W OŁAWIE")]
        [System.Xml.Serialization.XmlEnumAttribute("0217")]
        Item0217,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W STRZELINIE")]
        [System.Xml.Serialization.XmlEnumAttribute("0218")]
        Item0218,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W ŚRODZIE ŚLĄSKIEJ")]
        [System.Xml.Serialization.XmlEnumAttribute("0219")]
        Item0219,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W ŚWIDNICY")]
        [System.Xml.Serialization.XmlEnumAttribute("0220")]
        Item0220,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W TRZEBNICY")]
        [System.Xml.Serialization.XmlEnumAttribute("0221")]
        Item0221,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W WAŁBRZYCHU")]
        [System.Xml.Serialization.XmlEnumAttribute("0222")]
        Item0222,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W WOŁOWIE")]
        [System.Xml.Serialization.XmlEnumAttribute("0223")]
        Item0223,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY WROCŁAW-FABRYCZNA")]
        [System.Xml.Serialization.XmlEnumAttribute("0224")]
        Item0224,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY WROCŁAW-KRZYKI")]
        [System.Xml.Serialization.XmlEnumAttribute("0225")]
        Item0225,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY WROCŁAW-PSIE POLE")]
        [System.Xml.Serialization.XmlEnumAttribute("0226")]
        Item0226,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY WROCŁAW-STARE MIASTO")]
        [System.Xml.Serialization.XmlEnumAttribute("0227")]
        Item0227,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY WROCŁAW-ŚRÓDMIEŚCIE")]
        [System.Xml.Serialization.XmlEnumAttribute("0228")]
        Item0228,
        
        [System.ComponentModel.DescriptionAttribute("PIERWSZY URZĄD SKARBOWY WE WROCŁAWIU")]
        [System.Xml.Serialization.XmlEnumAttribute("0229")]
        Item0229,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W ZĄBKOWICACH ŚLĄSKICH")]
        [System.Xml.Serialization.XmlEnumAttribute("0230")]
        Item0230,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W ZGORZELCU")]
        [System.Xml.Serialization.XmlEnumAttribute("0231")]
        Item0231,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W ZŁOTORYI")]
        [System.Xml.Serialization.XmlEnumAttribute("0232")]
        Item0232,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W GÓRZE")]
        [System.Xml.Serialization.XmlEnumAttribute("0233")]
        Item0233,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W POLKOWICACH")]
        [System.Xml.Serialization.XmlEnumAttribute("0234")]
        Item0234,
        
        [System.ComponentModel.DescriptionAttribute("DOLNOŚLĄSKI URZĄD SKARBOWY WE WROCŁAWIU")]
        [System.Xml.Serialization.XmlEnumAttribute("0271")]
        Item0271,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W ALEKSANDROWIE KUJAWSKIM")]
        [System.Xml.Serialization.XmlEnumAttribute("0402")]
        Item0402,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W BRODNICY")]
        [System.Xml.Serialization.XmlEnumAttribute("0403")]
        Item0403,
        
        [System.ComponentModel.DescriptionAttribute("PIERWSZY URZĄD SKARBOWY W BYDGOSZCZY")]
        [System.Xml.Serialization.XmlEnumAttribute("0404")]
        Item0404,
        
        [System.ComponentModel.DescriptionAttribute("DRUGI URZĄD SKARBOWY W BYDGOSZCZY")]
        [System.Xml.Serialization.XmlEnumAttribute("0405")]
        Item0405,
        
        [System.ComponentModel.DescriptionAttribute("TRZECI URZĄD SKARBOWY W BYDGOSZCZY")]
        [System.Xml.Serialization.XmlEnumAttribute("0406")]
        Item0406,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W CHEŁMNIE")]
        [System.Xml.Serialization.XmlEnumAttribute("0407")]
        Item0407,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W GRUDZIĄDZU")]
        [System.Xml.Serialization.XmlEnumAttribute("0408")]
        Item0408,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W INOWROCŁAWIU")]
        [System.Xml.Serialization.XmlEnumAttribute("0409")]
        Item0409,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W LIPNIE")]
        [System.Xml.Serialization.XmlEnumAttribute("0410")]
        Item0410,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W MOGILNIE")]
        [System.Xml.Serialization.XmlEnumAttribute("0411")]
        Item0411,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W NAKLE NAD NOTECIĄ")]
        [System.Xml.Serialization.XmlEnumAttribute("0412")]
        Item0412,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W RADZIEJOWIE")]
        [System.Xml.Serialization.XmlEnumAttribute("0413")]
        Item0413,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W RYPINIE")]
        [System.Xml.Serialization.XmlEnumAttribute("0414")]
        Item0414,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W ŚWIECIU")]
        [System.Xml.Serialization.XmlEnumAttribute("0415")]
        Item0415,
        
        [System.ComponentModel.DescriptionAttribute("PIERWSZY URZĄD SKARBOWY W TORUNIU")]
        [System.Xml.Serialization.XmlEnumAttribute("0416")]
        Item0416,
        
        [System.ComponentModel.DescriptionAttribute("DRUGI URZĄD SKARBOWY W TORUNIU")]
        [System.Xml.Serialization.XmlEnumAttribute("0417")]
        Item0417,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W TUCHOLI")]
        [System.Xml.Serialization.XmlEnumAttribute("0418")]
        Item0418,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W WĄBRZEŹNIE")]
        [System.Xml.Serialization.XmlEnumAttribute("0419")]
        Item0419,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY WE WŁOCŁAWKU")]
        [System.Xml.Serialization.XmlEnumAttribute("0420")]
        Item0420,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W ŻNINIE")]
        [System.Xml.Serialization.XmlEnumAttribute("0421")]
        Item0421,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W GOLUBIU-DOBRZYNIU")]
        [System.Xml.Serialization.XmlEnumAttribute("0422")]
        Item0422,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W SĘPÓLNIE KRAJEŃSKIM")]
        [System.Xml.Serialization.XmlEnumAttribute("0423")]
        Item0423,
        
        [System.ComponentModel.DescriptionAttribute("KUJAWSKO-POMORSKI URZĄD SKARBOWY W BYDGOSZCZY")]
        [System.Xml.Serialization.XmlEnumAttribute("0471")]
        Item0471,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W BIAŁEJ PODLASKIEJ")]
        [System.Xml.Serialization.XmlEnumAttribute("0602")]
        Item0602,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W BIŁGORAJU")]
        [System.Xml.Serialization.XmlEnumAttribute("0603")]
        Item0603,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W CHEŁMIE")]
        [System.Xml.Serialization.XmlEnumAttribute("0604")]
        Item0604,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W HRUBIESZOWIE")]
        [System.Xml.Serialization.XmlEnumAttribute("0605")]
        Item0605,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W JANOWIE LUBELSKIM")]
        [System.Xml.Serialization.XmlEnumAttribute("0606")]
        Item0606,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W KRASNYMSTAWIE")]
        [System.Xml.Serialization.XmlEnumAttribute("0607")]
        Item0607,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W KRAŚNIKU")]
        [System.Xml.Serialization.XmlEnumAttribute("0608")]
        Item0608,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W LUBARTOWIE")]
        [System.Xml.Serialization.XmlEnumAttribute("0609")]
        Item0609,
        
        [System.ComponentModel.DescriptionAttribute("PIERWSZY URZĄD SKARBOWY W LUBLINIE")]
        [System.Xml.Serialization.XmlEnumAttribute("0610")]
        Item0610,
        
        [System.ComponentModel.DescriptionAttribute("DRUGI URZĄD SKARBOWY W LUBLINIE")]
        [System.Xml.Serialization.XmlEnumAttribute("0611")]
        Item0611,
        
        [System.ComponentModel.DescriptionAttribute("TRZECI URZĄD SKARBOWY W LUBLINIE")]
        [System.Xml.Serialization.XmlEnumAttribute("0612")]
        Item0612,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W ŁUKOWIE")]
        [System.Xml.Serialization.XmlEnumAttribute("0613")]
        Item0613,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W OPOLU LUBELSKIM")]
        [System.Xml.Serialization.XmlEnumAttribute("0614")]
        Item0614,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W PARCZEWIE")]
        [System.Xml.Serialization.XmlEnumAttribute("0615")]
        Item0615,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W PUŁAWACH")]
        [System.Xml.Serialization.XmlEnumAttribute("0616")]
        Item0616,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W RADZYNIU PODLASKIM")]
        [System.Xml.Serialization.XmlEnumAttribute("0617")]
        Item0617,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W TOMASZOWIE LUBELSKIM")]
        [System.Xml.Serialization.XmlEnumAttribute("0618")]
        Item0618,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY WE WŁODAWIE")]
        [System.Xml.Serialization.XmlEnumAttribute("0619")]
        Item0619,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W ZAMOŚCIU")]
        [System.Xml.Serialization.XmlEnumAttribute("0620")]
        Item0620,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W ŁĘCZNEJ")]
        [System.Xml.Serialization.XmlEnumAttribute("0621")]
        Item0621,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W RYKACH")]
        [System.Xml.Serialization.XmlEnumAttribute("0622")]
        Item0622,
        
        [System.ComponentModel.DescriptionAttribute("LUBELSKI URZĄD SKARBOWY W LUBLINIE")]
        [System.Xml.Serialization.XmlEnumAttribute("0671")]
        Item0671,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W GORZOWIE WIELKOPOLSKIM")]
        [System.Xml.Serialization.XmlEnumAttribute("0802")]
        Item0802,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W KROŚNIE ODRZAŃSKIM")]
        [System.Xml.Serialization.XmlEnumAttribute("0803")]
        Item0803,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W MIĘDZYRZECZU")]
        [System.Xml.Serialization.XmlEnumAttribute("0804")]
        Item0804,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W NOWEJ SOLI")]
        [System.Xml.Serialization.XmlEnumAttribute("0805")]
        Item0805,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W SŁUBICACH")]
        [System.Xml.Serialization.XmlEnumAttribute("0806")]
        Item0806,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W ŚWIEBODZINIE")]
        [System.Xml.Serialization.XmlEnumAttribute("0807")]
        Item0807,
        
        [System.ComponentModel.DescriptionAttribute("PIERWSZY URZĄD SKARBOWY W ZIELONEJ GÓRZE")]
        [System.Xml.Serialization.XmlEnumAttribute("0808")]
        Item0808,
        
        [System.ComponentModel.DescriptionAttribute("DRUGI URZĄD SKARBOWY W ZIELONEJ GÓRZE")]
        [System.Xml.Serialization.XmlEnumAttribute("0809")]
        Item0809,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W ŻAGANIU")]
        [System.Xml.Serialization.XmlEnumAttribute("0810")]
        Item0810,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W ŻARACH")]
        [System.Xml.Serialization.XmlEnumAttribute("0811")]
        Item0811,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W DREZDENKU")]
        [System.Xml.Serialization.XmlEnumAttribute("0812")]
        Item0812,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W SULĘCINIE")]
        [System.Xml.Serialization.XmlEnumAttribute("0813")]
        Item0813,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY WE WSCHOWIE")]
        [System.Xml.Serialization.XmlEnumAttribute("0814")]
        Item0814,
        
        [System.ComponentModel.DescriptionAttribute("LUBUSKI URZĄD SKARBOWY W ZIELONEJ GÓRZE")]
        [System.Xml.Serialization.XmlEnumAttribute("0871")]
        Item0871,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W BEŁCHATOWIE")]
        [System.Xml.Serialization.XmlEnumAttribute("1002")]
        Item1002,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W BRZEZINACH")]
        [System.Xml.Serialization.XmlEnumAttribute("1003")]
        Item1003,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W GŁOWNIE")]
        [System.Xml.Serialization.XmlEnumAttribute("1004")]
        Item1004,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W KUTNIE")]
        [System.Xml.Serialization.XmlEnumAttribute("1005")]
        Item1005,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W ŁASKU")]
        [System.Xml.Serialization.XmlEnumAttribute("1006")]
        Item1006,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W ŁOWICZU")]
        [System.Xml.Serialization.XmlEnumAttribute("1007")]
        Item1007,
        
        [System.ComponentModel.DescriptionAttribute("PIERWSZY URZĄD SKARBOWY ŁÓDŹ-BAŁUTY")]
        [System.Xml.Serialization.XmlEnumAttribute("1008")]
        Item1008,
        
        [System.ComponentModel.DescriptionAttribute("DRUGI URZĄD SKARBOWY ŁÓDŹ-BAŁUTY")]
        [System.Xml.Serialization.XmlEnumAttribute("1009")]
        Item1009,
        
        [System.ComponentModel.DescriptionAttribute("PIERWSZY URZĄD SKARBOWY ŁÓDŹ-GÓRNA")]
        [System.Xml.Serialization.XmlEnumAttribute("1010")]
        Item1010,
        
        [System.ComponentModel.DescriptionAttribute("DRUGI URZĄD SKARBOWY ŁÓDŹ-GÓRNA")]
        [System.Xml.Serialization.XmlEnumAttribute("1011")]
        Item1011,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY ŁÓDŹ-POLESIE")]
        [System.Xml.Serialization.XmlEnumAttribute("1012")]
        Item1012,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY ŁÓDŹ-ŚRÓDMIEŚCIE")]
        [System.Xml.Serialization.XmlEnumAttribute("1013")]
        Item1013,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY ŁÓDŹ-WIDZEW")]
        [System.Xml.Serialization.XmlEnumAttribute("1014")]
        Item1014,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W OPOCZNIE")]
        [System.Xml.Serialization.XmlEnumAttribute("1015")]
        Item1015,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W PABIANICACH")]
        [System.Xml.Serialization.XmlEnumAttribute("1016")]
        Item1016,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W PIOTRKOWIE TRYBUNALSKIM")]
        [System.Xml.Serialization.XmlEnumAttribute("1017")]
        Item1017,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W PODDĘBICACH")]
        [System.Xml.Serialization.XmlEnumAttribute("1018")]
        Item1018,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W RADOMSKU")]
        [System.Xml.Serialization.XmlEnumAttribute("1019")]
        Item1019,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W RAWIE MAZOWIECKIEJ")]
        [System.Xml.Serialization.XmlEnumAttribute("1020")]
        Item1020,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W SIERADZU")]
        [System.Xml.Serialization.XmlEnumAttribute("1021")]
        Item1021,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W SKIERNIEWICACH")]
        [System.Xml.Serialization.XmlEnumAttribute("1022")]
        Item1022,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W TOMASZOWIE MAZOWIECKIM")]
        [System.Xml.Serialization.XmlEnumAttribute("1023")]
        Item1023,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W WIELUNIU")]
        [System.Xml.Serialization.XmlEnumAttribute("1024")]
        Item1024,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W ZDUŃSKIEJ WOLI")]
        [System.Xml.Serialization.XmlEnumAttribute("1025")]
        Item1025,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W ZGIERZU")]
        [System.Xml.Serialization.XmlEnumAttribute("1026")]
        Item1026,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W WIERUSZOWIE")]
        [System.Xml.Serialization.XmlEnumAttribute("1027")]
        Item1027,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W ŁĘCZYCY")]
        [System.Xml.Serialization.XmlEnumAttribute("1028")]
        Item1028,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W PAJĘCZNIE")]
        [System.Xml.Serialization.XmlEnumAttribute("1029")]
        Item1029,
        
        [System.ComponentModel.DescriptionAttribute("ŁÓDZKI URZĄD SKARBOWY W ŁODZI")]
        [System.Xml.Serialization.XmlEnumAttribute("1071")]
        Item1071,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W BOCHNI")]
        [System.Xml.Serialization.XmlEnumAttribute("1202")]
        Item1202,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W BRZESKU")]
        [System.Xml.Serialization.XmlEnumAttribute("1203")]
        Item1203,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W CHRZANOWIE")]
        [System.Xml.Serialization.XmlEnumAttribute("1204")]
        Item1204,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W DĄBROWIE TARNOWSKIEJ")]
        [System.Xml.Serialization.XmlEnumAttribute("1205")]
        Item1205,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W GORLICACH")]
        [System.Xml.Serialization.XmlEnumAttribute("1206")]
        Item1206,
        
        [System.ComponentModel.DescriptionAttribute("PIERWSZY URZĄD SKARBOWY KRAKÓW")]
        [System.Xml.Serialization.XmlEnumAttribute("1207")]
        Item1207,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY KRAKÓW-KROWODRZA")]
        [System.Xml.Serialization.XmlEnumAttribute("1208")]
        Item1208,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY KRAKÓW-NOWA HUTA")]
        [System.Xml.Serialization.XmlEnumAttribute("1209")]
        Item1209,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY KRAKÓW-PODGÓRZE")]
        [System.Xml.Serialization.XmlEnumAttribute("1210")]
        Item1210,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY KRAKÓW-PRĄDNIK")]
        [System.Xml.Serialization.XmlEnumAttribute("1211")]
        Item1211,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY KRAKÓW-STARE MIASTO")]
        [System.Xml.Serialization.XmlEnumAttribute("1212")]
        Item1212,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY KRAKÓW-ŚRÓDMIEŚCIE")]
        [System.Xml.Serialization.XmlEnumAttribute("1213")]
        Item1213,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W LIMANOWEJ")]
        [System.Xml.Serialization.XmlEnumAttribute("1214")]
        Item1214,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W MIECHOWIE")]
        [System.Xml.Serialization.XmlEnumAttribute("1215")]
        Item1215,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W MYŚLENICACH")]
        [System.Xml.Serialization.XmlEnumAttribute("1216")]
        Item1216,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W NOWYM SĄCZU")]
        [System.Xml.Serialization.XmlEnumAttribute("1217")]
        Item1217,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W NOWYM TARGU")]
        [System.Xml.Serialization.XmlEnumAttribute("1218")]
        Item1218,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W OLKUSZU")]
        [System.Xml.Serialization.XmlEnumAttribute("1219")]
        Item1219,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W OŚWIĘCIMIU")]
        [System.Xml.Serialization.XmlEnumAttribute("1220")]
        Item1220,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W PROSZOWICACH")]
        [System.Xml.Serialization.XmlEnumAttribute("1221")]
        Item1221,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W SUCHEJ BESKIDZKIEJ")]
        [System.Xml.Serialization.XmlEnumAttribute("1222")]
        Item1222,
        
        [System.ComponentModel.DescriptionAttribute("PIERWSZY URZĄD SKARBOWY W TARNOWIE")]
        [System.Xml.Serialization.XmlEnumAttribute("1223")]
        Item1223,
        
        [System.ComponentModel.DescriptionAttribute("DRUGI URZĄD SKARBOWY W TARNOWIE")]
        [System.Xml.Serialization.XmlEnumAttribute("1224")]
        Item1224,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W WADOWICACH")]
        [System.Xml.Serialization.XmlEnumAttribute("1225")]
        Item1225,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W WIELICZCE")]
        [System.Xml.Serialization.XmlEnumAttribute("1226")]
        Item1226,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W ZAKOPANEM")]
        [System.Xml.Serialization.XmlEnumAttribute("1227")]
        Item1227,
        
        [System.ComponentModel.DescriptionAttribute("DRUGI URZĄD SKARBOWY KRAKÓW")]
        [System.Xml.Serialization.XmlEnumAttribute("1228")]
        Item1228,
        
        [System.ComponentModel.DescriptionAttribute("MAŁOPOLSKI URZĄD SKARBOWY W KRAKOWIE")]
        [System.Xml.Serialization.XmlEnumAttribute("1271")]
        Item1271,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W BIAŁOBRZEGACH")]
        [System.Xml.Serialization.XmlEnumAttribute("1402")]
        Item1402,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W CIECHANOWIE")]
        [System.Xml.Serialization.XmlEnumAttribute("1403")]
        Item1403,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W GARWOLINIE")]
        [System.Xml.Serialization.XmlEnumAttribute("1404")]
        Item1404,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W GOSTYNINIE")]
        [System.Xml.Serialization.XmlEnumAttribute("1405")]
        Item1405,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W GRODZISKU MAZOWIECKIM")]
        [System.Xml.Serialization.XmlEnumAttribute("1406")]
        Item1406,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W GRÓJCU")]
        [System.Xml.Serialization.XmlEnumAttribute("1407")]
        Item1407,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W KOZIENICACH")]
        [System.Xml.Serialization.XmlEnumAttribute("1408")]
        Item1408,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W LEGIONOWIE")]
        [System.Xml.Serialization.XmlEnumAttribute("1409")]
        Item1409,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W ŁOSICACH")]
        [System.Xml.Serialization.XmlEnumAttribute("1410")]
        Item1410,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W MAKOWIE MAZOWIECKIM")]
        [System.Xml.Serialization.XmlEnumAttribute("1411")]
        Item1411,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W MIŃSKU MAZOWIECKIM")]
        [System.Xml.Serialization.XmlEnumAttribute("1412")]
        Item1412,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W MŁAWIE")]
        [System.Xml.Serialization.XmlEnumAttribute("1413")]
        Item1413,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W NOWYM DWORZE MAZOWIECKIM")]
        [System.Xml.Serialization.XmlEnumAttribute("1414")]
        Item1414,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W OSTROŁĘCE")]
        [System.Xml.Serialization.XmlEnumAttribute("1415")]
        Item1415,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W OSTROWI MAZOWIECKIEJ")]
        [System.Xml.Serialization.XmlEnumAttribute("1416")]
        Item1416,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W OTWOCKU")]
        [System.Xml.Serialization.XmlEnumAttribute("1417")]
        Item1417,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W PIASECZNIE")]
        [System.Xml.Serialization.XmlEnumAttribute("1418")]
        Item1418,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W PŁOCKU")]
        [System.Xml.Serialization.XmlEnumAttribute("1419")]
        Item1419,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W PŁOŃSKU")]
        [System.Xml.Serialization.XmlEnumAttribute("1420")]
        Item1420,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W PRUSZKOWIE")]
        [System.Xml.Serialization.XmlEnumAttribute("1421")]
        Item1421,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W PRZASNYSZU")]
        [System.Xml.Serialization.XmlEnumAttribute("1422")]
        Item1422,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W PUŁTUSKU")]
        [System.Xml.Serialization.XmlEnumAttribute("1423")]
        Item1423,
        
        [System.ComponentModel.DescriptionAttribute("PIERWSZY URZĄD SKARBOWY W RADOMIU")]
        [System.Xml.Serialization.XmlEnumAttribute("1424")]
        Item1424,
        
        [System.ComponentModel.DescriptionAttribute("DRUGI URZĄD SKARBOWY W RADOMIU")]
        [System.Xml.Serialization.XmlEnumAttribute("1425")]
        Item1425,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W SIEDLCACH")]
        [System.Xml.Serialization.XmlEnumAttribute("1426")]
        Item1426,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W SIERPCU")]
        [System.Xml.Serialization.XmlEnumAttribute("1427")]
        Item1427,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W SOCHACZEWIE")]
        [System.Xml.Serialization.XmlEnumAttribute("1428")]
        Item1428,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W SOKOŁOWIE PODLASKIM")]
        [System.Xml.Serialization.XmlEnumAttribute("1429")]
        Item1429,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W SZYDŁOWCU")]
        [System.Xml.Serialization.XmlEnumAttribute("1430")]
        Item1430,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY WARSZAWA-BEMOWO")]
        [System.Xml.Serialization.XmlEnumAttribute("1431")]
        Item1431,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY WARSZAWA-BIELANY")]
        [System.Xml.Serialization.XmlEnumAttribute("1432")]
        Item1432,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY WARSZAWA-MOKOTÓW")]
        [System.Xml.Serialization.XmlEnumAttribute("1433")]
        Item1433,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY WARSZAWA-PRAGA")]
        [System.Xml.Serialization.XmlEnumAttribute("1434")]
        Item1434,
        
        [System.ComponentModel.DescriptionAttribute("PIERWSZY URZĄD SKARBOWY WARSZAWA-ŚRÓDMIEŚCIE")]
        [System.Xml.Serialization.XmlEnumAttribute("1435")]
        Item1435,
        
        [System.ComponentModel.DescriptionAttribute("DRUGI URZĄD SKARBOWY WARSZAWA-ŚRÓDMIEŚCIE")]
        [System.Xml.Serialization.XmlEnumAttribute("1436")]
        Item1436,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY WARSZAWA-TARGÓWEK")]
        [System.Xml.Serialization.XmlEnumAttribute("1437")]
        Item1437,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY WARSZAWA-URSYNÓW")]
        [System.Xml.Serialization.XmlEnumAttribute("1438")]
        Item1438,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY WARSZAWA-WAWER")]
        [System.Xml.Serialization.XmlEnumAttribute("1439")]
        Item1439,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY WARSZAWA-WOLA")]
        [System.Xml.Serialization.XmlEnumAttribute("1440")]
        Item1440,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W WĘGROWIE")]
        [System.Xml.Serialization.XmlEnumAttribute("1441")]
        Item1441,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W WOŁOMINIE")]
        [System.Xml.Serialization.XmlEnumAttribute("1442")]
        Item1442,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W WYSZKOWIE")]
        [System.Xml.Serialization.XmlEnumAttribute("1443")]
        Item1443,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W ZWOLENIU")]
        [System.Xml.Serialization.XmlEnumAttribute("1444")]
        Item1444,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W ŻUROMINIE")]
        [System.Xml.Serialization.XmlEnumAttribute("1445")]
        Item1445,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W ŻYRARDOWIE")]
        [System.Xml.Serialization.XmlEnumAttribute("1446")]
        Item1446,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W LIPSKU")]
        [System.Xml.Serialization.XmlEnumAttribute("1447")]
        Item1447,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W PRZYSUSZE")]
        [System.Xml.Serialization.XmlEnumAttribute("1448")]
        Item1448,
        
        [System.ComponentModel.DescriptionAttribute("TRZECI URZĄD SKARBOWY WARSZAWA-ŚRÓDMIEŚCIE")]
        [System.Xml.Serialization.XmlEnumAttribute("1449")]
        Item1449,
        
        [System.ComponentModel.DescriptionAttribute("PIERWSZY MAZOWIECKI URZĄD SKARBOWY W WARSZAWIE")]
        [System.Xml.Serialization.XmlEnumAttribute("1471")]
        Item1471,
        
        [System.ComponentModel.DescriptionAttribute("DRUGI MAZOWIECKI URZĄD SKARBOWY W WARSZAWIE")]
        [System.Xml.Serialization.XmlEnumAttribute("1472")]
        Item1472,
        
        [System.ComponentModel.DescriptionAttribute("TRZECI MAZOWIECKI URZĄD SKARBOWY W RADOMIU")]
        [System.Xml.Serialization.XmlEnumAttribute("1473")]
        Item1473,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W BRZEGU")]
        [System.Xml.Serialization.XmlEnumAttribute("1602")]
        Item1602,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W GŁUBCZYCACH")]
        [System.Xml.Serialization.XmlEnumAttribute("1603")]
        Item1603,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W KĘDZIERZYNIE-KOŹLU")]
        [System.Xml.Serialization.XmlEnumAttribute("1604")]
        Item1604,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W KLUCZBORKU")]
        [System.Xml.Serialization.XmlEnumAttribute("1605")]
        Item1605,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W NAMYSŁOWIE")]
        [System.Xml.Serialization.XmlEnumAttribute("1606")]
        Item1606,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W NYSIE")]
        [System.Xml.Serialization.XmlEnumAttribute("1607")]
        Item1607,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W OLEŚNIE")]
        [System.Xml.Serialization.XmlEnumAttribute("1608")]
        Item1608,
        
        [System.ComponentModel.DescriptionAttribute("PIERWSZY URZĄD SKARBOWY W OPOLU")]
        [System.Xml.Serialization.XmlEnumAttribute("1609")]
        Item1609,
        
        [System.ComponentModel.DescriptionAttribute("DRUGI URZĄD SKARBOWY W OPOLU")]
        [System.Xml.Serialization.XmlEnumAttribute("1610")]
        Item1610,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W PRUDNIKU")]
        [System.Xml.Serialization.XmlEnumAttribute("1611")]
        Item1611,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W STRZELCACH OPOLSKICH")]
        [System.Xml.Serialization.XmlEnumAttribute("1612")]
        Item1612,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W KRAPKOWICACH")]
        [System.Xml.Serialization.XmlEnumAttribute("1613")]
        Item1613,
        
        [System.ComponentModel.DescriptionAttribute("OPOLSKI URZĄD SKARBOWY W OPOLU")]
        [System.Xml.Serialization.XmlEnumAttribute("1671")]
        Item1671,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W BRZOZOWIE")]
        [System.Xml.Serialization.XmlEnumAttribute("1802")]
        Item1802,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W DĘBICY")]
        [System.Xml.Serialization.XmlEnumAttribute("1803")]
        Item1803,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W JAROSŁAWIU")]
        [System.Xml.Serialization.XmlEnumAttribute("1804")]
        Item1804,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W JAŚLE")]
        [System.Xml.Serialization.XmlEnumAttribute("1805")]
        Item1805,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W KOLBUSZOWEJ")]
        [System.Xml.Serialization.XmlEnumAttribute("1806")]
        Item1806,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W KROŚNIE")]
        [System.Xml.Serialization.XmlEnumAttribute("1807")]
        Item1807,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W LESKU")]
        [System.Xml.Serialization.XmlEnumAttribute("1808")]
        Item1808,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W LEŻAJSKU")]
        [System.Xml.Serialization.XmlEnumAttribute("1809")]
        Item1809,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W LUBACZOWIE")]
        [System.Xml.Serialization.XmlEnumAttribute("1810")]
        Item1810,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W ŁAŃCUCIE")]
        [System.Xml.Serialization.XmlEnumAttribute("1811")]
        Item1811,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W MIELCU")]
        [System.Xml.Serialization.XmlEnumAttribute("1812")]
        Item1812,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W PRZEMYŚLU")]
        [System.Xml.Serialization.XmlEnumAttribute("1813")]
        Item1813,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W PRZEWORSKU")]
        [System.Xml.Serialization.XmlEnumAttribute("1814")]
        Item1814,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W ROPCZYCACH")]
        [System.Xml.Serialization.XmlEnumAttribute("1815")]
        Item1815,
        
        [System.ComponentModel.DescriptionAttribute("PIERWSZY URZĄD SKARBOWY W RZESZOWIE")]
        [System.Xml.Serialization.XmlEnumAttribute("1816")]
        Item1816,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W SANOKU")]
        [System.Xml.Serialization.XmlEnumAttribute("1817")]
        Item1817,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W STALOWEJ WOLI")]
        [System.Xml.Serialization.XmlEnumAttribute("1818")]
        Item1818,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W STRZYŻOWIE")]
        [System.Xml.Serialization.XmlEnumAttribute("1819")]
        Item1819,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W TARNOBRZEGU")]
        [System.Xml.Serialization.XmlEnumAttribute("1820")]
        Item1820,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W USTRZYKACH DOLNYCH")]
        [System.Xml.Serialization.XmlEnumAttribute("1821")]
        Item1821,
        
        [System.ComponentModel.DescriptionAttribute("DRUGI URZĄD SKARBOWY W RZESZOWIE")]
        [System.Xml.Serialization.XmlEnumAttribute("1822")]
        Item1822,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W NISKU")]
        [System.Xml.Serialization.XmlEnumAttribute("1823")]
        Item1823,
        
        [System.ComponentModel.DescriptionAttribute("PODKARPACKI URZĄD SKARBOWY W RZESZOWIE")]
        [System.Xml.Serialization.XmlEnumAttribute("1871")]
        Item1871,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W AUGUSTOWIE")]
        [System.Xml.Serialization.XmlEnumAttribute("2002")]
        Item2002,
        
        [System.ComponentModel.DescriptionAttribute("PIERWSZY URZĄD SKARBOWY W BIAŁYMSTOKU")]
        [System.Xml.Serialization.XmlEnumAttribute("2003")]
        Item2003,
        
        [System.ComponentModel.DescriptionAttribute("DRUGI URZĄD SKARBOWY W BIAŁYMSTOKU")]
        [System.Xml.Serialization.XmlEnumAttribute("2004")]
        Item2004,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W BIELSKU PODLASKIM")]
        [System.Xml.Serialization.XmlEnumAttribute("2005")]
        Item2005,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W GRAJEWIE")]
        [System.Xml.Serialization.XmlEnumAttribute("2006")]
        Item2006,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W KOLNIE")]
        [System.Xml.Serialization.XmlEnumAttribute("2007")]
        Item2007,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W ŁOMŻY")]
        [System.Xml.Serialization.XmlEnumAttribute("2008")]
        Item2008,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W MOŃKACH")]
        [System.Xml.Serialization.XmlEnumAttribute("2009")]
        Item2009,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W SIEMIATYCZACH")]
        [System.Xml.Serialization.XmlEnumAttribute("2010")]
        Item2010,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W SOKÓŁCE")]
        [System.Xml.Serialization.XmlEnumAttribute("2011")]
        Item2011,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W SUWAŁKACH")]
        [System.Xml.Serialization.XmlEnumAttribute("2012")]
        Item2012,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W WYSOKIEM MAZOWIECKIEM")]
        [System.Xml.Serialization.XmlEnumAttribute("2013")]
        Item2013,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W ZAMBROWIE")]
        [System.Xml.Serialization.XmlEnumAttribute("2014")]
        Item2014,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W HAJNÓWCE")]
        [System.Xml.Serialization.XmlEnumAttribute("2015")]
        Item2015,
        
        [System.ComponentModel.DescriptionAttribute("PODLASKI URZĄD SKARBOWY W BIAŁYMSTOKU")]
        [System.Xml.Serialization.XmlEnumAttribute("2071")]
        Item2071,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W BYTOWIE")]
        [System.Xml.Serialization.XmlEnumAttribute("2202")]
        Item2202,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W CHOJNICACH")]
        [System.Xml.Serialization.XmlEnumAttribute("2203")]
        Item2203,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W CZŁUCHOWIE")]
        [System.Xml.Serialization.XmlEnumAttribute("2204")]
        Item2204,
        
        [System.ComponentModel.DescriptionAttribute("PIERWSZY URZĄD SKARBOWY W GDAŃSKU")]
        [System.Xml.Serialization.XmlEnumAttribute("2205")]
        Item2205,
        
        [System.ComponentModel.DescriptionAttribute("DRUGI URZĄD SKARBOWY W GDAŃSKU")]
        [System.Xml.Serialization.XmlEnumAttribute("2206")]
        Item2206,
        
        [System.ComponentModel.DescriptionAttribute("TRZECI URZĄD SKARBOWY W GDAŃSKU")]
        [System.Xml.Serialization.XmlEnumAttribute("2207")]
        Item2207,
        
        [System.ComponentModel.DescriptionAttribute("PIERWSZY URZĄD SKARBOWY W GDYNI")]
        [System.Xml.Serialization.XmlEnumAttribute("2208")]
        Item2208,
        
        [System.ComponentModel.DescriptionAttribute("DRUGI URZĄD SKARBOWY W GDYNI")]
        [System.Xml.Serialization.XmlEnumAttribute("2209")]
        Item2209,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W KARTUZACH")]
        [System.Xml.Serialization.XmlEnumAttribute("2210")]
        Item2210,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W KOŚCIERZYNIE")]
        [System.Xml.Serialization.XmlEnumAttribute("2211")]
        Item2211,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W KWIDZYNIE")]
        [System.Xml.Serialization.XmlEnumAttribute("2212")]
        Item2212,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W LĘBORKU")]
        [System.Xml.Serialization.XmlEnumAttribute("2213")]
        Item2213,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W MALBORKU")]
        [System.Xml.Serialization.XmlEnumAttribute("2214")]
        Item2214,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W PUCKU")]
        [System.Xml.Serialization.XmlEnumAttribute("2215")]
        Item2215,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W SŁUPSKU")]
        [System.Xml.Serialization.XmlEnumAttribute("2216")]
        Item2216,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W SOPOCIE")]
        [System.Xml.Serialization.XmlEnumAttribute("2217")]
        Item2217,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W STAROGARDZIE GDAŃSKIM")]
        [System.Xml.Serialization.XmlEnumAttribute("2218")]
        Item2218,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W TCZEWIE")]
        [System.Xml.Serialization.XmlEnumAttribute("2219")]
        Item2219,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W WEJHEROWIE")]
        [System.Xml.Serialization.XmlEnumAttribute("2220")]
        Item2220,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W PRUSZCZU GDAŃSKIM")]
        [System.Xml.Serialization.XmlEnumAttribute("2221")]
        Item2221,
        
        [System.ComponentModel.DescriptionAttribute("POMORSKI URZĄD SKARBOWY W GDAŃSKU")]
        [System.Xml.Serialization.XmlEnumAttribute("2271")]
        Item2271,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W BĘDZINIE")]
        [System.Xml.Serialization.XmlEnumAttribute("2402")]
        Item2402,
        
        [System.ComponentModel.DescriptionAttribute("PIERWSZY URZĄD SKARBOWY W BIELSKU-BIAŁEJ")]
        [System.Xml.Serialization.XmlEnumAttribute("2403")]
        Item2403,
        
        [System.ComponentModel.DescriptionAttribute("DRUGI URZĄD SKARBOWY W BIELSKU-BIAŁEJ")]
        [System.Xml.Serialization.XmlEnumAttribute("2404")]
        Item2404,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W BYTOMIU")]
        [System.Xml.Serialization.XmlEnumAttribute("2405")]
        Item2405,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W CHORZOWIE")]
        [System.Xml.Serialization.XmlEnumAttribute("2406")]
        Item2406,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W CIESZYNIE")]
        [System.Xml.Serialization.XmlEnumAttribute("2407")]
        Item2407,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W CZECHOWICACH-DZIEDZICACH")]
        [System.Xml.Serialization.XmlEnumAttribute("2408")]
        Item2408,
        
        [System.ComponentModel.DescriptionAttribute("PIERWSZY URZĄD SKARBOWY W CZĘSTOCHOWIE")]
        [System.Xml.Serialization.XmlEnumAttribute("2409")]
        Item2409,
        
        [System.ComponentModel.DescriptionAttribute("DRUGI URZĄD SKARBOWY W CZĘSTOCHOWIE")]
        [System.Xml.Serialization.XmlEnumAttribute("2410")]
        Item2410,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W DĄBROWIE GÓRNICZEJ")]
        [System.Xml.Serialization.XmlEnumAttribute("2411")]
        Item2411,
        
        [System.ComponentModel.DescriptionAttribute("PIERWSZY URZĄD SKARBOWY W GLIWICACH")]
        [System.Xml.Serialization.XmlEnumAttribute("2412")]
        Item2412,
        
        [System.ComponentModel.DescriptionAttribute("DRUGI URZĄD SKARBOWY W GLIWICACH")]
        [System.Xml.Serialization.XmlEnumAttribute("2413")]
        Item2413,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W JASTRZĘBIU-ZDROJU")]
        [System.Xml.Serialization.XmlEnumAttribute("2414")]
        Item2414,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W JAWORZNIE")]
        [System.Xml.Serialization.XmlEnumAttribute("2415")]
        Item2415,
        
        [System.ComponentModel.DescriptionAttribute("PIERWSZY URZĄD SKARBOWY W KATOWICACH")]
        [System.Xml.Serialization.XmlEnumAttribute("2416")]
        Item2416,
        
        [System.ComponentModel.DescriptionAttribute("DRUGI URZĄD SKARBOWY W KATOWICACH")]
        [System.Xml.Serialization.XmlEnumAttribute("2417")]
        Item2417,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W KŁOBUCKU")]
        [System.Xml.Serialization.XmlEnumAttribute("2418")]
        Item2418,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W LUBLIŃCU")]
        [System.Xml.Serialization.XmlEnumAttribute("2419")]
        Item2419,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W MIKOŁOWIE")]
        [System.Xml.Serialization.XmlEnumAttribute("2420")]
        Item2420,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W MYSŁOWICACH")]
        [System.Xml.Serialization.XmlEnumAttribute("2421")]
        Item2421,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W MYSZKOWIE")]
        [System.Xml.Serialization.XmlEnumAttribute("2422")]
        Item2422,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W PIEKARACH ŚLĄSKICH")]
        [System.Xml.Serialization.XmlEnumAttribute("2423")]
        Item2423,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W PSZCZYNIE")]
        [System.Xml.Serialization.XmlEnumAttribute("2424")]
        Item2424,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W RACIBORZU")]
        [System.Xml.Serialization.XmlEnumAttribute("2425")]
        Item2425,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W RUDZIE ŚLĄSKIEJ")]
        [System.Xml.Serialization.XmlEnumAttribute("2426")]
        Item2426,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W RYBNIKU")]
        [System.Xml.Serialization.XmlEnumAttribute("2427")]
        Item2427,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W SIEMIANOWICACH ŚLĄSKICH")]
        [System.Xml.Serialization.XmlEnumAttribute("2428")]
        Item2428,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W SOSNOWCU")]
        [System.Xml.Serialization.XmlEnumAttribute("2429")]
        Item2429,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W TARNOWSKICH GÓRACH")]
        [System.Xml.Serialization.XmlEnumAttribute("2430")]
        Item2430,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W TYCHACH")]
        [System.Xml.Serialization.XmlEnumAttribute("2431")]
        Item2431,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W WODZISŁAWIU ŚLĄSKIM")]
        [System.Xml.Serialization.XmlEnumAttribute("2432")]
        Item2432,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W ZABRZU")]
        [System.Xml.Serialization.XmlEnumAttribute("2433")]
        Item2433,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W ZAWIERCIU")]
        [System.Xml.Serialization.XmlEnumAttribute("2434")]
        Item2434,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W ŻORACH")]
        [System.Xml.Serialization.XmlEnumAttribute("2435")]
        Item2435,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W ŻYWCU")]
        [System.Xml.Serialization.XmlEnumAttribute("2436")]
        Item2436,
        
        [System.ComponentModel.DescriptionAttribute("PIERWSZY ŚLĄSKI URZĄD SKARBOWY W SOSNOWCU")]
        [System.Xml.Serialization.XmlEnumAttribute("2471")]
        Item2471,
        
        [System.ComponentModel.DescriptionAttribute("DRUGI ŚLĄSKI URZĄD SKARBOWY W BIELSKU-BIAŁEJ")]
        [System.Xml.Serialization.XmlEnumAttribute("2472")]
        Item2472,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W BUSKU-ZDROJU")]
        [System.Xml.Serialization.XmlEnumAttribute("2602")]
        Item2602,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W JĘDRZEJOWIE")]
        [System.Xml.Serialization.XmlEnumAttribute("2603")]
        Item2603,
        
        [System.ComponentModel.DescriptionAttribute("PIERWSZY URZĄD SKARBOWY W KIELCACH")]
        [System.Xml.Serialization.XmlEnumAttribute("2604")]
        Item2604,
        
        [System.ComponentModel.DescriptionAttribute("DRUGI URZĄD SKARBOWY W KIELCACH")]
        [System.Xml.Serialization.XmlEnumAttribute("2605")]
        Item2605,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W KOŃSKICH")]
        [System.Xml.Serialization.XmlEnumAttribute("2606")]
        Item2606,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W OPATOWIE")]
        [System.Xml.Serialization.XmlEnumAttribute("2607")]
        Item2607,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W OSTROWCU ŚWIĘTOKRZYSKIM")]
        [System.Xml.Serialization.XmlEnumAttribute("2608")]
        Item2608,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W PIŃCZOWIE")]
        [System.Xml.Serialization.XmlEnumAttribute("2609")]
        Item2609,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W SANDOMIERZU")]
        [System.Xml.Serialization.XmlEnumAttribute("2610")]
        Item2610,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W SKARŻYSKU-KAMIENNEJ")]
        [System.Xml.Serialization.XmlEnumAttribute("2611")]
        Item2611,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W STARACHOWICACH")]
        [System.Xml.Serialization.XmlEnumAttribute("2612")]
        Item2612,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W STASZOWIE")]
        [System.Xml.Serialization.XmlEnumAttribute("2613")]
        Item2613,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W KAZIMIERZY WIELKIEJ")]
        [System.Xml.Serialization.XmlEnumAttribute("2614")]
        Item2614,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY WE WŁOSZCZOWIE")]
        [System.Xml.Serialization.XmlEnumAttribute("2615")]
        Item2615,
        
        [System.ComponentModel.DescriptionAttribute("ŚWIĘTOKRZYSKI URZĄD SKARBOWY W KIELCACH")]
        [System.Xml.Serialization.XmlEnumAttribute("2671")]
        Item2671,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W BARTOSZYCACH")]
        [System.Xml.Serialization.XmlEnumAttribute("2802")]
        Item2802,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W BRANIEWIE")]
        [System.Xml.Serialization.XmlEnumAttribute("2803")]
        Item2803,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W DZIAŁDOWIE")]
        [System.Xml.Serialization.XmlEnumAttribute("2804")]
        Item2804,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W ELBLĄGU")]
        [System.Xml.Serialization.XmlEnumAttribute("2805")]
        Item2805,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W EŁKU")]
        [System.Xml.Serialization.XmlEnumAttribute("2806")]
        Item2806,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W GIŻYCKU")]
        [System.Xml.Serialization.XmlEnumAttribute("2807")]
        Item2807,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W IŁAWIE")]
        [System.Xml.Serialization.XmlEnumAttribute("2808")]
        Item2808,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W KĘTRZYNIE")]
        [System.Xml.Serialization.XmlEnumAttribute("2809")]
        Item2809,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W NIDZICY")]
        [System.Xml.Serialization.XmlEnumAttribute("2810")]
        Item2810,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W NOWYM MIEŚCIE LUBAWSKIM")]
        [System.Xml.Serialization.XmlEnumAttribute("2811")]
        Item2811,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W OLECKU")]
        [System.Xml.Serialization.XmlEnumAttribute("2812")]
        Item2812,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W OLSZTYNIE")]
        [System.Xml.Serialization.XmlEnumAttribute("2813")]
        Item2813,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W OSTRÓDZIE")]
        [System.Xml.Serialization.XmlEnumAttribute("2814")]
        Item2814,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W PISZU")]
        [System.Xml.Serialization.XmlEnumAttribute("2815")]
        Item2815,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W SZCZYTNIE")]
        [System.Xml.Serialization.XmlEnumAttribute("2816")]
        Item2816,
        
        [System.ComponentModel.DescriptionAttribute("WARMIŃSKO-MAZURSKI URZĄD SKARBOWY W OLSZTYNIE")]
        [System.Xml.Serialization.XmlEnumAttribute("2871")]
        Item2871,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W CZARNKOWIE")]
        [System.Xml.Serialization.XmlEnumAttribute("3002")]
        Item3002,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W GNIEŹNIE")]
        [System.Xml.Serialization.XmlEnumAttribute("3003")]
        Item3003,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W GOSTYNIU")]
        [System.Xml.Serialization.XmlEnumAttribute("3004")]
        Item3004,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W GRODZISKU WIELKOPOLSKIM")]
        [System.Xml.Serialization.XmlEnumAttribute("3005")]
        Item3005,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W JAROCINIE")]
        [System.Xml.Serialization.XmlEnumAttribute("3006")]
        Item3006,
        
        [System.ComponentModel.DescriptionAttribute("PIERWSZY URZĄD SKARBOWY W KALISZU")]
        [System.Xml.Serialization.XmlEnumAttribute("3007")]
        Item3007,
        
        [System.ComponentModel.DescriptionAttribute("DRUGI URZĄD SKARBOWY W KALISZU")]
        [System.Xml.Serialization.XmlEnumAttribute("3008")]
        Item3008,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W KĘPNIE")]
        [System.Xml.Serialization.XmlEnumAttribute("3009")]
        Item3009,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W KOLE")]
        [System.Xml.Serialization.XmlEnumAttribute("3010")]
        Item3010,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W KONINIE")]
        [System.Xml.Serialization.XmlEnumAttribute("3011")]
        Item3011,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W KOŚCIANIE")]
        [System.Xml.Serialization.XmlEnumAttribute("3012")]
        Item3012,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W KROTOSZYNIE")]
        [System.Xml.Serialization.XmlEnumAttribute("3013")]
        Item3013,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W LESZNIE")]
        [System.Xml.Serialization.XmlEnumAttribute("3014")]
        Item3014,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W MIĘDZYCHODZIE")]
        [System.Xml.Serialization.XmlEnumAttribute("3015")]
        Item3015,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W NOWYM TOMYŚLU")]
        [System.Xml.Serialization.XmlEnumAttribute("3016")]
        Item3016,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W OSTROWIE WIELKOPOLSKIM")]
        [System.Xml.Serialization.XmlEnumAttribute("3017")]
        Item3017,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W OSTRZESZOWIE")]
        [System.Xml.Serialization.XmlEnumAttribute("3018")]
        Item3018,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W PILE")]
        [System.Xml.Serialization.XmlEnumAttribute("3019")]
        Item3019,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY POZNAŃ-GRUNWALD")]
        [System.Xml.Serialization.XmlEnumAttribute("3020")]
        Item3020,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY POZNAŃ-JEŻYCE")]
        [System.Xml.Serialization.XmlEnumAttribute("3021")]
        Item3021,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY POZNAŃ-NOWE MIASTO")]
        [System.Xml.Serialization.XmlEnumAttribute("3022")]
        Item3022,
        
        [System.ComponentModel.DescriptionAttribute("PIERWSZY URZĄD SKARBOWY W POZNANIU")]
        [System.Xml.Serialization.XmlEnumAttribute("3023")]
        Item3023,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY POZNAŃ-WINOGRADY")]
        [System.Xml.Serialization.XmlEnumAttribute("3025")]
        Item3025,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY POZNAŃ-WILDA")]
        [System.Xml.Serialization.XmlEnumAttribute("3026")]
        Item3026,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W RAWICZU")]
        [System.Xml.Serialization.XmlEnumAttribute("3027")]
        Item3027,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W SŁUPCY")]
        [System.Xml.Serialization.XmlEnumAttribute("3028")]
        Item3028,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W SZAMOTUŁACH")]
        [System.Xml.Serialization.XmlEnumAttribute("3029")]
        Item3029,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W ŚREMIE")]
        [System.Xml.Serialization.XmlEnumAttribute("3030")]
        Item3030,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W ŚRODZIE WIELKOPOLSKIEJ")]
        [System.Xml.Serialization.XmlEnumAttribute("3031")]
        Item3031,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W TURKU")]
        [System.Xml.Serialization.XmlEnumAttribute("3032")]
        Item3032,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W WĄGROWCU")]
        [System.Xml.Serialization.XmlEnumAttribute("3033")]
        Item3033,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W WOLSZTYNIE")]
        [System.Xml.Serialization.XmlEnumAttribute("3034")]
        Item3034,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY WE WRZEŚNI")]
        [System.Xml.Serialization.XmlEnumAttribute("3035")]
        Item3035,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W ZŁOTOWIE")]
        [System.Xml.Serialization.XmlEnumAttribute("3036")]
        Item3036,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W CHODZIEŻY")]
        [System.Xml.Serialization.XmlEnumAttribute("3037")]
        Item3037,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W OBORNIKACH")]
        [System.Xml.Serialization.XmlEnumAttribute("3038")]
        Item3038,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W PLESZEWIE")]
        [System.Xml.Serialization.XmlEnumAttribute("3039")]
        Item3039,
        
        [System.ComponentModel.DescriptionAttribute("PIERWSZY WIELKOPOLSKI URZĄD SKARBOWY W POZNANIU")]
        [System.Xml.Serialization.XmlEnumAttribute("3071")]
        Item3071,
        
        [System.ComponentModel.DescriptionAttribute("DRUGI WIELKOPOLSKI URZĄD SKARBOWY W KALISZU")]
        [System.Xml.Serialization.XmlEnumAttribute("3072")]
        Item3072,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W BIAŁOGARDZIE")]
        [System.Xml.Serialization.XmlEnumAttribute("3202")]
        Item3202,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W CHOSZCZNIE")]
        [System.Xml.Serialization.XmlEnumAttribute("3203")]
        Item3203,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W DRAWSKU POMORSKIM")]
        [System.Xml.Serialization.XmlEnumAttribute("3204")]
        Item3204,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W GOLENIOWIE")]
        [System.Xml.Serialization.XmlEnumAttribute("3205")]
        Item3205,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W GRYFICACH")]
        [System.Xml.Serialization.XmlEnumAttribute("3206")]
        Item3206,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W GRYFINIE")]
        [System.Xml.Serialization.XmlEnumAttribute("3207")]
        Item3207,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W KAMIENIU POMORSKIM")]
        [System.Xml.Serialization.XmlEnumAttribute("3208")]
        Item3208,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W KOŁOBRZEGU")]
        [System.Xml.Serialization.XmlEnumAttribute("3209")]
        Item3209,
        
        [System.ComponentModel.DescriptionAttribute("PIERWSZY URZĄD SKARBOWY W KOSZALINIE")]
        [System.Xml.Serialization.XmlEnumAttribute("3210")]
        Item3210,
        
        [System.ComponentModel.DescriptionAttribute("DRUGI URZĄD SKARBOWY W KOSZALINIE")]
        [System.Xml.Serialization.XmlEnumAttribute("3211")]
        Item3211,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W MYŚLIBORZU")]
        [System.Xml.Serialization.XmlEnumAttribute("3212")]
        Item3212,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W PYRZYCACH")]
        [System.Xml.Serialization.XmlEnumAttribute("3213")]
        Item3213,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W STARGARDZIE")]
        [System.Xml.Serialization.XmlEnumAttribute("3214")]
        Item3214,
        
        [System.ComponentModel.DescriptionAttribute("PIERWSZY URZĄD SKARBOWY W SZCZECINIE")]
        [System.Xml.Serialization.XmlEnumAttribute("3215")]
        Item3215,
        
        [System.ComponentModel.DescriptionAttribute("DRUGI URZĄD SKARBOWY W SZCZECINIE")]
        [System.Xml.Serialization.XmlEnumAttribute("3216")]
        Item3216,
        
        [System.ComponentModel.DescriptionAttribute("TRZECI URZĄD SKARBOWY W SZCZECINIE")]
        [System.Xml.Serialization.XmlEnumAttribute("3217")]
        Item3217,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W SZCZECINKU")]
        [System.Xml.Serialization.XmlEnumAttribute("3218")]
        Item3218,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W ŚWINOUJŚCIU")]
        [System.Xml.Serialization.XmlEnumAttribute("3219")]
        Item3219,
        
        [System.ComponentModel.DescriptionAttribute("URZĄD SKARBOWY W WAŁCZU")]
        [System.Xml.Serialization.XmlEnumAttribute("3220")]
        Item3220,
        
        [System.ComponentModel.DescriptionAttribute("ZACHODNIOPOMORSKI URZĄD SKARBOWY W SZCZECINIE")]
        [System.Xml.Serialization.XmlEnumAttribute("3271")]
        Item3271,
    }
}
