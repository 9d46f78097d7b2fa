namespace Ksef.Invoices.Parsers.XsdModels.Fa2
{
    using System;
    using System.Collections.ObjectModel;
    using System.CodeDom.Compiler;
    using System.ComponentModel;
    using System.ComponentModel.DataAnnotations;
    using System.Diagnostics;
    using System.Xml.Serialization;

    /// <summary>
    /// <para xml:lang="pl">Dane podatnika. Imię i nazwisko lub nazwa sprzedawcy towarów lub usług</para>
    /// </summary>
    [GeneratedCodeAttribute("XmlSchemaClassGenerator", "1.0.0.0")]
    [SerializableAttribute]
    [DebuggerStepThroughAttribute]
    [DesignerCategoryAttribute("code")]
    [XmlTypeAttribute("FakturaPodmiot1", Namespace = "http://crd.gov.pl/wzor/2023/06/29/12648/", AnonymousType = true)]
    public class FakturaPodmiot1
    {
        [XmlIgnore]
        private Collection<FakturaPodmiot1DaneKontaktowe> _daneKontaktowe;

        /// <summary>
        /// <para xml:lang="pl">Kod (prefiks) podatnika VAT UE dla przypadków określonych w <xref href="UU_1993_11_04#/art_97/ust_10/pkt_2" scope="peer" xmlns:xlink="http://www.w3.org/1999/xlink">art. 97 ust. 10 pkt 2</xref> i <xref href="UU_1993_11_04#/art_97/ust_10/pkt_3" scope="peer" xmlns:xlink="http://www.w3.org/1999/xlink">3</xref> ustawy oraz w przypadku, o którym mowa w <xref href="UU_1993_11_04#/art_136/ust_1/pkt_3" scope="peer" xmlns:xlink="http://www.w3.org/1999/xlink">art. 136 ust. 1 pkt 3</xref> ustawy</para>
        /// </summary>
        [XmlElementAttribute("PrefiksPodatnika")]
        [Description("Kod (prefiks) podatnika VAT UE dla przypadków określonych w art. 97 ust. 10 pkt 2 i 3 ustawy oraz w przypadku, o którym mowa w art. 136 ust. 1 pkt 3 ustawy")]
        public TKodyKrajowUE PrefiksPodatnika {get; set;}

        [XmlIgnore]
        public bool PrefiksPodatnikaSpecified {get; set;}

        /// <summary>
        /// <para xml:lang="pl">Numer EORI podatnika (sprzedawcy)</para>
        /// </summary>
        [XmlElementAttribute("NrEORI")]
        [MinLengthAttribute(1)]
        [MaxLengthAttribute(256)]
        [Description("Numer EORI podatnika (sprzedawcy)")]
        public string NrEORI {get; set;}

        /// <summary>
        /// <para xml:lang="pl">Dane identyfikujące podatnika</para>
        /// </summary>
        [XmlElementAttribute("DaneIdentyfikacyjne")]
        [RequiredAttribute]
        [Description("Dane identyfikujące podatnika")]
        public TPodmiot1 DaneIdentyfikacyjne {get; set;}

        /// <summary>
        /// <para xml:lang="pl">Adres podatnika</para>
        /// </summary>
        [XmlElementAttribute("Adres")]
        [RequiredAttribute]
        [Description("Adres podatnika")]
        public TAdres Adres {get; set;}
        
        /// <summary>
        /// <para xml:lang="pl">Adres korespondencyjny podatnika</para>
        /// </summary>
        [XmlElementAttribute("AdresKoresp")]
        [Description("Adres korespondencyjny podatnika")]
        public FakturaPodmiot1AdresKoresp AdresKoresp {get; set;}

        /// <summary>
        /// <para xml:lang="pl">Dane kontaktowe podatnika</para>
        /// </summary>
        [XmlElementAttribute("DaneKontaktowe")]
        [Description("Dane kontaktowe podatnika")]
        public Collection<FakturaPodmiot1DaneKontaktowe> DaneKontaktowe
        {
            get => this._daneKontaktowe;
            private set => this._daneKontaktowe = value;
        }

        [XmlIgnore]
        public bool DaneKontaktoweSpecified
        {
            get => this.DaneKontaktowe.Count != 0;
        }

        public FakturaPodmiot1()
        {
            this._daneKontaktowe = new Collection<FakturaPodmiot1DaneKontaktowe>();
        }

        /// <summary>
        /// <para xml:lang="pl">Status podatnika</para>
        /// </summary>
        [XmlElementAttribute("StatusInfoPodatnika")]
        [Description("Status podatnika")]
        public TStatusInfoPodatnika StatusInfoPodatnika {get; set;}

        [XmlIgnore]
        public bool StatusInfoPodatnikaSpecified {get; set;}

    }
}
