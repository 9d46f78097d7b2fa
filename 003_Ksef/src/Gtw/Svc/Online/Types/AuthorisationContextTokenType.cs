namespace Gtw.Svc.Online.Types {
    using System.Xml.Serialization;


    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("XmlSchemaClassGenerator", "1.0.0.0")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(Namespace="http://ksef.mf.gov.pl/schema/gtw/svc/online/types/2021/10/01/0001")]
    public class AuthorisationContextTokenType : AuthorisationContextType {
        
        private string tokenField;
        
        /// <remarks/>
        [System.ComponentModel.DataAnnotations.RequiredAttribute()]
        [System.ComponentModel.DataAnnotations.MinLengthAttribute(344)]
        [System.ComponentModel.DataAnnotations.MaxLengthAttribute(344)]
        [System.ComponentModel.DescriptionAttribute("Authorisation token bytes encrypted with service certificate public key (transfo" +
            "rmation RSA/ECB/PKCS#1) and then encoded with Base64")]
        [System.Xml.Serialization.XmlElementAttribute("Token")]
        public string Token {
            get {
                return this.tokenField;
            }
            set {
                this.tokenField = value;
            }
        }
    }
}
