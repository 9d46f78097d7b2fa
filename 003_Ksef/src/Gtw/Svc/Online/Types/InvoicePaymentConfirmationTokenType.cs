namespace Gtw.Svc.Online.Types {
    using System.Xml.Serialization;


    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("XmlSchemaClassGenerator", "1.0.0.0")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlIncludeAttribute(typeof(InvoicePaymentConfirmationTokenBankType))]
    [System.Xml.Serialization.XmlIncludeAttribute(typeof(InvoicePaymentConfirmationTokenCardType))]
    [System.Xml.Serialization.XmlIncludeAttribute(typeof(InvoicePaymentConfirmationTokenDirectType))]
    [System.Xml.Serialization.XmlIncludeAttribute(typeof(InvoicePaymentConfirmationTokenFaktorType))]
    [System.Xml.Serialization.XmlIncludeAttribute(typeof(InvoicePaymentConfirmationTokenOnlineType))]
    [System.Xml.Serialization.XmlTypeAttribute(Namespace="http://ksef.mf.gov.pl/schema/gtw/svc/online/types/2021/10/01/0001")]
    public abstract class InvoicePaymentConfirmationTokenType {
        
        private System.DateTime timestampField;
        
        private string uniqueIDField;
        
        private System.DateTime bookingDateField;
        
        private string currencyCodeField;
        
        private decimal amountField;
        
        private string paymentSubjectField;

        /// <remarks/>
        [System.ComponentModel.DataAnnotations.RequiredAttribute()]
        [System.Xml.Serialization.XmlElementAttribute("Timestamp", DataType="dateTime")]
        public System.DateTime Timestamp {
            get {
                return this.timestampField;
            }
            set {
                this.timestampField = value;
            }
        }
        
        /// <remarks/>
        [System.ComponentModel.DataAnnotations.RequiredAttribute()]
        [System.ComponentModel.DataAnnotations.MinLengthAttribute(1)]
        [System.ComponentModel.DataAnnotations.MaxLengthAttribute(128)]
        [System.Xml.Serialization.XmlElementAttribute("UniqueID")]
        public string UniqueID {
            get {
                return this.uniqueIDField;
            }
            set {
                this.uniqueIDField = value;
            }
        }
        
        /// <remarks/>
        [System.ComponentModel.DataAnnotations.RequiredAttribute()]
        [System.Xml.Serialization.XmlElementAttribute("BookingDate", DataType="date")]
        public System.DateTime BookingDate {
            get {
                return this.bookingDateField;
            }
            set {
                this.bookingDateField = value;
            }
        }
        
        /// <remarks/>
        [System.ComponentModel.DataAnnotations.RequiredAttribute()]
        [System.ComponentModel.DataAnnotations.RegularExpressionAttribute("[A-Z]{2,3}")]
        [System.Xml.Serialization.XmlElementAttribute("CurrencyCode")]
        public string CurrencyCode {
            get {
                return this.currencyCodeField;
            }
            set {
                this.currencyCodeField = value;
            }
        }
        
        /// <remarks/>
        [System.ComponentModel.DataAnnotations.RequiredAttribute()]
        [System.Xml.Serialization.XmlElementAttribute("Amount")]
        public decimal Amount {
            get {
                return this.amountField;
            }
            set {
                this.amountField = value;
            }
        }
        
        /// <remarks/>
        [System.ComponentModel.DataAnnotations.RequiredAttribute()]
        [System.ComponentModel.DataAnnotations.MinLengthAttribute(1)]
        [System.ComponentModel.DataAnnotations.MaxLengthAttribute(140)]
        [System.Xml.Serialization.XmlElementAttribute("PaymentSubject")]
        public string PaymentSubject {
            get {
                return this.paymentSubjectField;
            }
            set {
                this.paymentSubjectField = value;
            }
        }
    }

    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("XmlSchemaClassGenerator", "1.0.0.0")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(Namespace="http://ksef.mf.gov.pl/schema/gtw/svc/online/types/2021/10/01/0001")]
    public class InvoicePaymentConfirmationTokenBankType : InvoicePaymentConfirmationTokenType {


        private Gtw.Svc.Types.AccountNumberType sourceAccountNumberField;

        private Gtw.Svc.Types.AccountNumberType destinationAccountNumberField;

        /// <remarks/>
        [System.ComponentModel.DataAnnotations.RequiredAttribute()]
        [System.Xml.Serialization.XmlElementAttribute("SourceAccountNumber")]
        public Gtw.Svc.Types.AccountNumberType SourceAccountNumber {
            get {
                return this.sourceAccountNumberField;
            }
            set {
                this.sourceAccountNumberField = value;
            }
        }

        /// <remarks/>
        [System.ComponentModel.DataAnnotations.RequiredAttribute()]
        [System.Xml.Serialization.XmlElementAttribute("DestinationAccountNumber")]
        public Gtw.Svc.Types.AccountNumberType DestinationAccountNumber {
            get {
                return this.destinationAccountNumberField;
            }
            set {
                this.destinationAccountNumberField = value;
            }
        }
    }

    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("XmlSchemaClassGenerator", "1.0.0.0")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(Namespace="http://ksef.mf.gov.pl/schema/gtw/svc/online/types/2021/10/01/0001")]
    public class InvoicePaymentConfirmationTokenFaktorType : InvoicePaymentConfirmationTokenType {


        private Gtw.Svc.Types.SubjectIdentifierToType sourceIdentifierField;

        private Gtw.Svc.Types.SubjectIdentifierByType destinationIdentifierField;

        private Gtw.Svc.Types.AccountNumberType destinationAccountNumberField;

        /// <remarks/>
        [System.ComponentModel.DataAnnotations.RequiredAttribute()]
        [System.Xml.Serialization.XmlElementAttribute("SourceIdentifier")]
        public Gtw.Svc.Types.SubjectIdentifierToType SourceIdentifier {
            get {
                return this.sourceIdentifierField;
            }
            set {
                this.sourceIdentifierField = value;
            }
        }

        /// <remarks/>
        [System.ComponentModel.DataAnnotations.RequiredAttribute()]
        [System.Xml.Serialization.XmlElementAttribute("DestinationIdentifier")]
        public Gtw.Svc.Types.SubjectIdentifierByType DestinationIdentifier {
            get {
                return this.destinationIdentifierField;
            }
            set {
                this.destinationIdentifierField = value;
            }
        }

        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("DestinationAccountNumber")]
        public Gtw.Svc.Types.AccountNumberType DestinationAccountNumber {
            get {
                return this.destinationAccountNumberField;
            }
            set {
                this.destinationAccountNumberField = value;
            }
        }
    }

    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("XmlSchemaClassGenerator", "1.0.0.0")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(Namespace="http://ksef.mf.gov.pl/schema/gtw/svc/online/types/2021/10/01/0001")]
    public class InvoicePaymentConfirmationTokenOnlineType : InvoicePaymentConfirmationTokenType {


        private string serviceTypeField;

        private Gtw.Svc.Types.SubjectIdentifierByType destinationIdentifierField;

        private Gtw.Svc.Types.AccountNumberType destinationAccountNumberField;

        /// <remarks/>
        [System.ComponentModel.DataAnnotations.RequiredAttribute()]
        [System.ComponentModel.DataAnnotations.MinLengthAttribute(1)]
        [System.ComponentModel.DataAnnotations.MaxLengthAttribute(64)]
        [System.Xml.Serialization.XmlElementAttribute("ServiceType")]
        public string ServiceType {
            get {
                return this.serviceTypeField;
            }
            set {
                this.serviceTypeField = value;
            }
        }

        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("DestinationIdentifier")]
        public Gtw.Svc.Types.SubjectIdentifierByType DestinationIdentifier {
            get {
                return this.destinationIdentifierField;
            }
            set {
                this.destinationIdentifierField = value;
            }
        }

        /// <remarks/>
        [System.ComponentModel.DataAnnotations.RequiredAttribute()]
        [System.Xml.Serialization.XmlElementAttribute("DestinationAccountNumber")]
        public Gtw.Svc.Types.AccountNumberType DestinationAccountNumber {
            get {
                return this.destinationAccountNumberField;
            }
            set {
                this.destinationAccountNumberField = value;
            }
        }
    }

    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("XmlSchemaClassGenerator", "1.0.0.0")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(Namespace="http://ksef.mf.gov.pl/schema/gtw/svc/online/types/2021/10/01/0001")]
    public class InvoicePaymentConfirmationTokenCardType : InvoicePaymentConfirmationTokenType {


        private string card4DigitsField;

        private Gtw.Svc.Types.SubjectIdentifierByType destinationIdentifierField;

        private Gtw.Svc.Types.AccountNumberType destinationAccountNumberField;

        /// <remarks/>
        [System.ComponentModel.DataAnnotations.MinLengthAttribute(4)]
        [System.ComponentModel.DataAnnotations.MaxLengthAttribute(4)]
        [System.ComponentModel.DataAnnotations.RequiredAttribute()]
        [System.Xml.Serialization.XmlElementAttribute("Card4Digits")]
        public string Card4Digits {
            get {
                return this.card4DigitsField;
            }
            set {
                this.card4DigitsField = value;
            }
        }

        /// <remarks/>
        [System.Xml.Serialization.XmlElementAttribute("DestinationIdentifier")]
        public Gtw.Svc.Types.SubjectIdentifierByType DestinationIdentifier {
            get {
                return this.destinationIdentifierField;
            }
            set {
                this.destinationIdentifierField = value;
            }
        }

        /// <remarks/>
        [System.ComponentModel.DataAnnotations.RequiredAttribute()]
        [System.Xml.Serialization.XmlElementAttribute("DestinationAccountNumber")]
        public Gtw.Svc.Types.AccountNumberType DestinationAccountNumber {
            get {
                return this.destinationAccountNumberField;
            }
            set {
                this.destinationAccountNumberField = value;
            }
        }
    }

    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("XmlSchemaClassGenerator", "1.0.0.0")]
    [System.SerializableAttribute()]
    [System.Diagnostics.DebuggerStepThroughAttribute()]
    [System.ComponentModel.DesignerCategoryAttribute("code")]
    [System.Xml.Serialization.XmlTypeAttribute(Namespace="http://ksef.mf.gov.pl/schema/gtw/svc/online/types/2021/10/01/0001")]
    public class InvoicePaymentConfirmationTokenDirectType : InvoicePaymentConfirmationTokenType {


        private string paymentTypeField;

        private Gtw.Svc.Types.SubjectIdentifierToType sourceIdentifierField;

        private Gtw.Svc.Types.SubjectIdentifierByType destinationIdentifierField;

        /// <remarks/>
        [System.ComponentModel.DataAnnotations.RequiredAttribute()]
        [System.ComponentModel.DataAnnotations.MinLengthAttribute(1)]
        [System.ComponentModel.DataAnnotations.MaxLengthAttribute(64)]
        [System.Xml.Serialization.XmlElementAttribute("PaymentType")]
        public string PaymentType {
            get {
                return this.paymentTypeField;
            }
            set {
                this.paymentTypeField = value;
            }
        }

        /// <remarks/>
        [System.ComponentModel.DataAnnotations.RequiredAttribute()]
        [System.Xml.Serialization.XmlElementAttribute("SourceIdentifier")]
        public Gtw.Svc.Types.SubjectIdentifierToType SourceIdentifier {
            get {
                return this.sourceIdentifierField;
            }
            set {
                this.sourceIdentifierField = value;
            }
        }

        /// <remarks/>
        [System.ComponentModel.DataAnnotations.RequiredAttribute()]
        [System.Xml.Serialization.XmlElementAttribute("DestinationIdentifier")]
        public Gtw.Svc.Types.SubjectIdentifierByType DestinationIdentifier {
            get {
                return this.destinationIdentifierField;
            }
            set {
                this.destinationIdentifierField = value;
            }
        }
    }
}
