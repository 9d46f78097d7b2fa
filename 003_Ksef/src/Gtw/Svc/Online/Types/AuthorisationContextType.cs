namespace Gtw.Svc.Online.Types {
    using System.Xml.Serialization;


    /// <remarks>Context of a session request: the challenge, the subject and the document type.</remarks>
    [System.SerializableAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlIncludeAttribute(typeof(AuthorisationContextTokenType))]
    [System.Xml.Serialization.XmlIncludeAttribute(typeof(AuthorisationContextSignedType))]
    [System.Xml.Serialization.XmlTypeAttribute(Namespace="http://ksef.mf.gov.pl/schema/gtw/svc/online/types/2021/10/01/0001")]
    public abstract class AuthorisationContextType {

        /// <remarks/>
        [System.ComponentModel.DataAnnotations.RequiredAttribute()]
        [System.Xml.Serialization.XmlElementAttribute("Challenge")]
        public string Challenge { get; set; }

        /// <remarks/>
        [System.ComponentModel.DataAnnotations.RequiredAttribute()]
        [System.Xml.Serialization.XmlElementAttribute("Identifier")]
        public Gtw.Svc.Types.SubjectIdentifierByType Identifier { get; set; }

        /// <remarks/>
        [System.ComponentModel.DataAnnotations.RequiredAttribute()]
        [System.Xml.Serialization.XmlElementAttribute("DocumentType")]
        public Gtw.Svc.Types.DocumentTypeType DocumentType { get; set; }
    }
}
