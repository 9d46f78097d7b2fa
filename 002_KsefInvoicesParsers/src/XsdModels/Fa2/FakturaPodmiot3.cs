namespace Ksef.Invoices.Parsers.XsdModels.Fa2
{
    using System.Collections.ObjectModel;
    using System.ComponentModel;
    using System.ComponentModel.DataAnnotations;
    using System.Diagnostics;
    using System.Xml.Serialization;
    
    
    /// <summary>
    /// <para xml:lang="pl">Dane podmiotu/-ów trzeciego/-ich (innego/-ych niż sprzedawca i nabywca wymieniony w części Podmiot2), związanego/-ych z fakturą</para>
    /// </summary>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("XmlSchemaClassGenerator", "1.0.0.0")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute("FakturaPodmiot3", Namespace="http://crd.gov.pl/wzor/2023/06/29/12648/", AnonymousType=true)]
    public class FakturaPodmiot3
    {
        [System.Xml.Serialization.XmlIgnoreAttribute()]
        private Collection<FakturaPodmiot3DaneKontaktowe> _daneKontaktowe;

        /// <summary>
        /// <para xml:lang="pl">Unikalny klucz powiązania danych nabywcy na fakturach korygujących, w przypadku gdy dane nabywcy na fakturze korygującej zmieniły się w stosunku do danych na fakturze korygowanej</para>
        /// </summary>
        [System.Xml.Serialization.XmlElementAttribute("IDNabywcy")]
        [System.ComponentModel.DataAnnotations.MaxLengthAttribute(32)]
        [Description("Unikalny klucz powiązania danych nabywcy na fakturach korygujących, w przypadku gdy dane nabywcy na fakturze korygującej zmieniły się w stosunku do danych na fakturze korygowanej")]
        public string IDNabywcy {get; set;}

        /// <summary>
        /// <para xml:lang="pl">Numer EORI podmiotu trzeciego</para>
        /// </summary>
        [System.Xml.Serialization.XmlElementAttribute("NrEORI")]
        [System.ComponentModel.DataAnnotations.MinLengthAttribute(1)]
        [System.ComponentModel.DataAnnotations.MaxLengthAttribute(256)]
        [Description("Numer EORI podmiotu trzeciego")]
        public string NrEORI {get; set;}

        /// <summary>
        /// <para xml:lang="pl">Dane identyfikujące podmiot trzeci</para>
        /// </summary>
        [System.Xml.Serialization.XmlElementAttribute("DaneIdentyfikacyjne")]
        [System.ComponentModel.DataAnnotations.RequiredAttribute()]
        [Description("Dane identyfikujące podmiot trzeci")]
        public TPodmiot3 DaneIdentyfikacyjne {get; set;}

        /// <summary>
        /// <para xml:lang="pl">Adres podmiotu trzeciego</para>
        /// </summary>
        [System.Xml.Serialization.XmlElementAttribute("Adres")]
        [System.ComponentModel.DataAnnotations.RequiredAttribute()]
        [Description("Adres podmiotu trzeciego")]
        public TAdres Adres {get; set;}

        /// <summary>
        /// <para xml:lang="pl">Adres korespondencyjny podmiotu trzeciego</para>
        /// </summary>
        [System.Xml.Serialization.XmlElementAttribute("AdresKoresp")]
        [Description("Adres korespondencyjny podmiotu trzeciego")]
        public TAdres AdresKoresp {get; set;}
        
        /// <summary>
        /// <para xml:lang="pl">Dane kontaktowe podmiotu trzeciego</para>
        /// </summary>
        [System.Xml.Serialization.XmlElementAttribute("DaneKontaktowe")]
        [Description("Dane kontaktowe podmiotu trzeciego")]
        public Collection<FakturaPodmiot3DaneKontaktowe> DaneKontaktowe
        {
            get => this._daneKontaktowe;
            private set => this._daneKontaktowe = value;
        }

        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool DaneKontaktoweSpecified
        {
            get => this.DaneKontaktowe.Count != 0;
        }

        public FakturaPodmiot3()
        {
            this._daneKontaktowe = new Collection<FakturaPodmiot3DaneKontaktowe>();
        }

        /// <summary>
        /// <para xml:lang="pl">Rola podmiotu</para>
        /// </summary>
        [System.Xml.Serialization.XmlElementAttribute("Rola")]
        [Description("Rola podmiotu")]
        public TRolaPodmiotu3 Rola {get; set;}

        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool RolaSpecified {get; set;}

        /// <summary>
        /// <para xml:lang="pl">Znacznik innego podmiotu: <enum>1</enum> - Inny podmiot</para>
        /// </summary>
        [System.Xml.Serialization.XmlElementAttribute("RolaInna")]
        [Description("Znacznik innego podmiotu: 1 - Inny podmiot")]
        public Ksef.Invoices.Parsers.XsdModels.Fa2.DefinicjeTypy.TWybor1 RolaInna { get; set; }

        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool RolaInnaSpecified {get; set;}

        /// <summary>
        /// <para xml:lang="pl">Opis roli podmiotu - w przypadku wyboru roli jako Inny podmiot</para>
        /// </summary>
        [System.Xml.Serialization.XmlElementAttribute("OpisRoli")]
        [System.ComponentModel.DataAnnotations.MinLengthAttribute(1)]
        [System.ComponentModel.DataAnnotations.MaxLengthAttribute(256)]
        [Description("Opis roli podmiotu - w przypadku wyboru roli jako Inny podmiot")]
        public string OpisRoli {get; set;}

        /// <summary>
        /// <para xml:lang="pl">Udział - procentowy udział dodatkowego nabywcy. Różnica pomiędzy wartością 100% a sumą udziałów dodatkowych nabywców jest udziałem nabywcy wymienionego w części Podmiot2. W przypadku niewypełnienia pola przyjmuje się, że udziały występujących na fakturze nabywców są równe</para>
        /// </summary>
        [System.Xml.Serialization.XmlElementAttribute("Udzial")]
        [System.ComponentModel.DataAnnotations.RangeAttribute(typeof(decimal), "0", "100")]
        [Description("Udział - procentowy udział dodatkowego nabywcy. Różnica pomiędzy wartością 100% a sumą udziałów dodatkowych nabywców jest udziałem nabywcy wymienionego w części Podmiot2. W przypadku niewypełnienia pola przyjmuje się, że udziały występujących na fakturze nabywców są równe")]
        public decimal Udzial {get; set;}

        [System.Xml.Serialization.XmlIgnoreAttribute()]
        public bool UdzialSpecified {get; set;}

        /// <summary>
        /// <para xml:lang="pl">Numer klienta dla przypadków, w których podmiot wymieniony jako podmiot trzeci posługuje się nim w umowie lub zamówieniu</para>
        /// </summary>
        [System.Xml.Serialization.XmlElementAttribute("NrKlienta")]
        [System.ComponentModel.DataAnnotations.MinLengthAttribute(1)]
        [System.ComponentModel.DataAnnotations.MaxLengthAttribute(256)]
        [Description("Numer klienta dla przypadków, w których podmiot wymieniony jako podmiot trzeci posługuje się nim w umowie lub zamówieniu")]
        public string NrKlienta {get; set;}
    }
}
