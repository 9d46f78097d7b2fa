namespace Ksef.Invoices.Parsers.XsdModels.Fa2
{
    using System.Collections.ObjectModel;
    using System.ComponentModel;
    using System.ComponentModel.DataAnnotations;
    using System.Diagnostics;
    using System.Xml.Serialization;
    
    
    /// <summary>
    /// <para xml:lang="pl">Dane podmiotu upoważnionego, związanego z fakturą</para>
    /// </summary>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("XmlSchemaClassGenerator", "1.0.0.0")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute("FakturaPodmiotUpowazniony", Namespace="http://crd.gov.pl/wzor/2023/06/29/12648/", AnonymousType=true)]
    public class FakturaPodmiotUpowazniony
    {
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        private Collection<FakturaPodmiotUpowaznionyDaneKontaktowe> _daneKontaktowe;

        /// <summary>
        /// <para xml:lang="pl">Numer EORI podmiotu upoważnionego</para>
        /// </summary>
        [System.Xml.Serialization.XmlElementAttribute("NrEORI")]
        [System.ComponentModel.DataAnnotations.MinLengthAttribute(1)]
        [System.ComponentModel.DataAnnotations.MaxLengthAttribute(256)]
        [Description("Numer EORI podmiotu upoważnionego")]
        public string NrEORI {get; set;}
        
        /// <summary>
        /// <para xml:lang="pl">Dane identyfikujące podmiotu upoważnionego</para>
        /// </summary>
        [System.Xml.Serialization.XmlElementAttribute("DaneIdentyfikacyjne")]
        [System.ComponentModel.DataAnnotations.RequiredAttribute()]
        [Description("Dane identyfikujące podmiotu upoważnionego")]
        public TPodmiot1 DaneIdentyfikacyjne {get; set;}
        
        /// <summary>
        /// <para xml:lang="pl">Adres podmiotu upoważnionego</para>
        /// </summary>
        [System.Xml.Serialization.XmlElementAttribute("Adres")]
        [System.ComponentModel.DataAnnotations.RequiredAttribute()]
        [Description("Adres podmiotu upoważnionego")]
        public TAdres Adres {get; set;}
        
        /// <summary>
        /// <para xml:lang="pl">Adres korespondencyjny podmiotu upoważnionego</para>
        /// </summary>
        [System.Xml.Serialization.XmlElementAttribute("AdresKoresp")]
        [Description("Adres korespondencyjny podmiotu upoważnionego")]
        public TAdres AdresKoresp {get; set;}
        
        /// <summary>
        /// <para xml:lang="pl">Dane kontaktowe podmiotu upoważnionego</para>
        /// </summary>
        [System.Xml.Serialization.XmlElementAttribute("DaneKontaktowe")]
        [Description("Dane kontaktowe podmiotu upoważnionego")]
        public Collection<FakturaPodmiotUpowaznionyDaneKontaktowe> DaneKontaktowe
        {
            get => this._daneKontaktowe;
            private set => this._daneKontaktowe = value;
        }

        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool DaneKontaktoweSpecified
        {
            get => this.DaneKontaktowe.Count != 0;
        }

        public FakturaPodmiotUpowazniony()
        {
            this._daneKontaktowe = new Collection<FakturaPodmiotUpowaznionyDaneKontaktowe>();
        }

        /// <summary>
        /// <para xml:lang="pl">Rola podmiotu upoważnionego</para>
        /// </summary>
        [System.Xml.Serialization.XmlElementAttribute("RolaPU")]
        [System.ComponentModel.DataAnnotations.RequiredAttribute()]
        [Description("Rola podmiotu upoważnionego")]
        public TRolaPodmiotuUpowaznionego RolaPU {get; set;}

    }

}
