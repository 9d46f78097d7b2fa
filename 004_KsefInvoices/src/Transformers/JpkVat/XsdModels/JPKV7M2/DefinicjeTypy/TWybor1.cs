/*
 * A single-tick flag of the JPK definition types: its one member, Item1, is written as "1", so a
 * flag is either 1 or left out.
 */
namespace Ksef.Invoices.Transformers.JpkVat.XsdModels.JPKV7M2.DefinicjeTypy {
    using System.Xml.Serialization;

    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlTypeAttribute("TWybor1", Namespace="http://crd.gov.pl/xml/schematy/dziedzinowe/mf/2021/06/08/eD/DefinicjeTypy/")]
    [System.ComponentModel.DescriptionAttribute("Pojedynczy znacznik: 1 - tak")]
    public enum TWybor1 {

        [System.Xml.Serialization.XmlEnumAttribute("1")]
        Item1,
    }
}
