namespace Gtw.Svc.Online.Types {
    using System.Xml.Serialization;


    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("XmlSchemaClassGenerator", "1.0.0.0")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(Namespace="http://ksef.mf.gov.pl/schema/gtw/svc/online/types/2021/10/01/0001")]
    public class AuthorisationContextSignedType : AuthorisationContextType {
        
        private Gtw.Svc.Types.AuthorisationTypeType typeField;
        
        /// <remarks/>
        [System.ComponentModel.DataAnnotations.RequiredAttribute()]
        [System.Xml.Serialization.XmlElementAttribute("Type")]
        public Gtw.Svc.Types.AuthorisationTypeType Type {
            get {
                return this.typeField;
            }
            set {
                this.typeField = value;
            }
        }
    }
}
