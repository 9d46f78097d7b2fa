namespace Ksef.Invoices.Parsers.XsdModels.Fa2
{
    using System.Collections.ObjectModel;
    using System.ComponentModel;
    using System.ComponentModel.DataAnnotations;
    using System.Diagnostics;
    using System.Xml.Serialization;
    
    
    /// <summary>
    /// <para xml:lang="pl">Dane nabywcy</para>
    /// </summary>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("XmlSchemaClassGenerator", "1.0.0.0")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute("FakturaPodmiot2", Namespace="http://crd.gov.pl/wzor/2023/06/29/12648/", AnonymousType=true)]
    public class FakturaPodmiot2
    {
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        private Collection<FakturaPodmiot2DaneKontaktowe> _daneKontaktowe;

        /// <summary>
        /// <para xml:lang="pl">Numer EORI nabywcy towarów</para>
        /// </summary>
        [System.Xml.Serialization.XmlElementAttribute("NrEORI")]
        [System.ComponentModel.DataAnnotations.MinLengthAttribute(1)]
        [System.ComponentModel.DataAnnotations.MaxLengthAttribute(256)]
        [Description("Numer EORI nabywcy towarów")]
        public string NrEORI {get; set;}

        /// <summary>
        /// <para xml:lang="pl">Dane identyfikujące nabywcę</para>
        /// </summary>
        [System.Xml.Serialization.XmlElementAttribute("DaneIdentyfikacyjne")]
        [System.ComponentModel.DataAnnotations.RequiredAttribute()]
        [Description("Dane identyfikujące nabywcę")]
        public TPodmiot2 DaneIdentyfikacyjne {get; set;}

        /// <summary>
        /// <para xml:lang="pl">Adres nabywcy. Pola opcjonalne dla przypadków określonych w <xref href="UU_1993_11_04#/art_106e/ust_5/pkt_3" scope="peer" xmlns:xlink="http://www.w3.org/1999/xlink">art. 106e ust. 5 pkt 3</xref> ustawy</para>
        /// </summary>
        [System.Xml.Serialization.XmlElementAttribute("Adres")]
        [Description("Adres nabywcy. Pola opcjonalne dla przypadków określonych w art. 106e ust. 5 pkt 3 ustawy")]
        public TAdres Adres {get; set;}

        /// <summary>
        /// <para xml:lang="pl">Adres korespondencyjny nabywcy</para>
        /// </summary>
        [System.Xml.Serialization.XmlElementAttribute("AdresKoresp")]
        [Description("Adres korespondencyjny nabywcy")]
        public TAdres AdresKoresp {get; set;}
        
        /// <summary>
        /// <para xml:lang="pl">Dane kontaktowe nabywcy</para>
        /// </summary>
        [System.Xml.Serialization.XmlElementAttribute("DaneKontaktowe")]
        [Description("Dane kontaktowe nabywcy")]
        public Collection<FakturaPodmiot2DaneKontaktowe> DaneKontaktowe
        {
            get => this._daneKontaktowe;
            private set => this._daneKontaktowe = value;
        }

        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool DaneKontaktoweSpecified
        {
            get => this.DaneKontaktowe.Count != 0;
        }

        public FakturaPodmiot2()
        {
            this._daneKontaktowe = new Collection<FakturaPodmiot2DaneKontaktowe>();
        }

        /// <summary>
        /// <para xml:lang="pl">Numer klienta dla przypadków, w których nabywca posługuje się nim w umowie lub zamówieniu</para>
        /// </summary>
        [System.Xml.Serialization.XmlElementAttribute("NrKlienta")]
        [System.ComponentModel.DataAnnotations.MinLengthAttribute(1)]
        [System.ComponentModel.DataAnnotations.MaxLengthAttribute(256)]
        [Description("Numer klienta dla przypadków, w których nabywca posługuje się nim w umowie lub zamówieniu")]
        public string NrKlienta {get; set;}

        /// <summary>
        /// <para xml:lang="pl">Unikalny klucz powiązania danych nabywcy na fakturach korygujących, w przypadku gdy dane nabywcy na fakturze korygującej zmieniły się w stosunku do danych na fakturze korygowanej</para>
        /// </summary>
        [System.Xml.Serialization.XmlElementAttribute("IDNabywcy")]
        [System.ComponentModel.DataAnnotations.MaxLengthAttribute(32)]
        [Description("Unikalny klucz powiązania danych nabywcy na fakturach korygujących, w przypadku gdy dane nabywcy na fakturze korygującej zmieniły się w stosunku do danych na fakturze korygowanej")]
        public string IDNabywcy {get; set;}

    }
}
