namespace Gtw.Svc.Types {
    using System.Xml.Serialization;


    /// <remarks>The service a session is opened for.</remarks>
    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlTypeAttribute(Namespace="http://ksef.mf.gov.pl/schema/gtw/svc/types/2021/10/01/0001")]
    public enum ServiceType {

        /// <remarks/>
        KSeF,
    }

    /// <remarks>How a signed session request identifies its signer.</remarks>
    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlTypeAttribute(Namespace="http://ksef.mf.gov.pl/schema/gtw/svc/types/2021/10/01/0001")]
    public enum AuthorisationTypeType {

        /// <remarks/>
        SERIAL_NUMBER,

        /// <remarks/>
        FINGERPRINT,
    }
}
