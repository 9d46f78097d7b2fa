namespace Ksef.Invoices.Parsers.XsdModels.Fa2
{
    using System;
    using System.CodeDom.Compiler;
    using System.ComponentModel;
    using System.Diagnostics;
    using System.Xml.Serialization;

    /// <summary>
    /// <para xml:lang="pl">Adres korespondencyjny podatnika</para>
    /// </summary>
    [GeneratedCodeAttribute("XmlSchemaClassGenerator", "1.0.0.0")]
    [SerializableAttribute]
    [DebuggerStepThroughAttribute]
    [DesignerCategoryAttribute("code")]
    [XmlTypeAttribute("FakturaPodmiot1AdresKoresp", Namespace = "http://crd.gov.pl/wzor/2023/06/29/12648/")]
    public class FakturaPodmiot1AdresKoresp : TAdres
    {

    }
}
