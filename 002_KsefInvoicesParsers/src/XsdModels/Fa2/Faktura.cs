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
    /// <para xml:lang="pl">Faktura VAT</para>
    /// </summary>
    [GeneratedCodeAttribute("XmlSchemaClassGenerator", "1.0.0.0")]
    [SerializableAttribute]
    [DebuggerStepThroughAttribute]
    [DesignerCategoryAttribute("code")]
    [XmlTypeAttribute("Faktura", Namespace = "http://crd.gov.pl/wzor/2023/06/29/12648/", AnonymousType = true)]
    [XmlRootAttribute("Faktura", Namespace = "http://crd.gov.pl/wzor/2023/06/29/12648/")]
    [Description("Faktura VAT")]
    public class Faktura
    {
        [XmlIgnore]
        private Collection<FakturaPodmiot3> _podmiot3;

        /// <summary>
        /// <para xml:lang="pl">Nagłówek</para>
        /// </summary>
        [XmlElementAttribute("Naglowek")]
        [RequiredAttribute]
        [Description("Nagłówek")]
        public TNaglowek Naglowek { get; set; }

        /// <summary>
        /// <para xml:lang="pl">Dane podatnika. Imię i nazwisko lub nazwa sprzedawcy towarów lub usług</para>
        /// </summary>
        [XmlElementAttribute("Podmiot1")]
        [RequiredAttribute]
        [Description("Dane podatnika. Imię i nazwisko lub nazwa sprzedawcy towarów lub usług")]
        public FakturaPodmiot1 Podmiot1 { get; set; }

        /// <summary>
        /// <para xml:lang="pl">Dane nabywcy</para>
        /// </summary>
        [XmlElementAttribute("Podmiot2")]
        [RequiredAttribute]
        [Description("Dane nabywcy")]
        public FakturaPodmiot2 Podmiot2 { get; set; }

        /// <summary>
        /// <para xml:lang="pl">Dane podmiotu/-ów trzeciego/-ich (innego/-ych niż sprzedawca i nabywca wymieniony w części Podmiot2), związanego/-ych z fakturą</para>
        /// </summary>
        [XmlElementAttribute("Podmiot3")]
        [Description("Dane podmiotu/-ów trzeciego/-ich (innego/-ych niż sprzedawca i nabywca wymieniony w części Podmiot2), związanego/-ych z fakturą")]
        public Collection<FakturaPodmiot3> Podmiot3
        {
            get => this._podmiot3;
            private set => this._podmiot3 = value;
        }

        [XmlIgnore]
        public bool Podmiot3Specified
        {
            get => this.Podmiot3.Count != 0;
        }

        public Faktura()
        {
            this._podmiot3 = new Collection<FakturaPodmiot3>();
        }

        /// <summary>
        /// <para xml:lang="pl">Dane podmiotu upoważnionego, związanego z fakturą</para>
        /// </summary>
        [XmlElementAttribute("PodmiotUpowazniony")]
        [Description("Dane podmiotu upoważnionego, związanego z fakturą")]
        public FakturaPodmiotUpowazniony PodmiotUpowazniony { get; set; }

        /// <summary>
        /// <para xml:lang="pl">Na podstawie <xref href="UU_1993_11_04#/dzial/19/rozdzial/1" scope="peer" xmlns:xlink="http://www.w3.org/1999/xlink">art. 106a - 106q</xref> ustawy. Pola dotyczące wartości sprzedaży i podatku wypełnia się w walucie, w której wystawiono fakturę, z wyjątkiem pól dotyczących podatku przeliczonego zgodnie z przepisami <xref href="UU_1993_11_04#/dzial/5" scope="peer" xmlns:xlink="http://www.w3.org/1999/xlink">Działu VI</xref> w związku z <xref href="UU_1993_11_04#/art_106e/ust_11" scope="peer" xmlns:xlink="http://www.w3.org/1999/xlink">art. 106e ust. 11</xref> ustawy. W przypadku wystawienia faktury korygującej, wypełnia się wszystkie pola wg stanu po korekcie, a pola dotyczące podstaw opodatkowania, podatku oraz należności ogółem wypełnia się poprzez różnicę</para>
        /// </summary>
        [XmlElementAttribute("Fa")]
        [RequiredAttribute]
        [Description("Na podstawie art. 106a - 106q ustawy. Pola dotyczące wartości sprzedaży i podatku wypełnia się w walucie, w której wystawiono fakturę, z wyjątkiem pól dotyczących podatku przeliczonego zgodnie z przepisami Działu VI w związku z art. 106e ust. 11 ustawy. W przypadku wystawienia faktury korygującej, wypełnia się wszystkie pola wg stanu po korekcie, a pola dotyczące podstaw opodatkowania, podatku oraz należności ogółem wypełnia się poprzez różnicę")]
        public FakturaFa Fa { get; set; }

        /// <summary>
        /// <para xml:lang="pl">Pozostałe dane na fakturze</para>
        /// </summary>
        [XmlElementAttribute("Stopka")]
        [Description("Pozostałe dane na fakturze")]
        public FakturaStopka Stopka { get; set; }
    }
}
