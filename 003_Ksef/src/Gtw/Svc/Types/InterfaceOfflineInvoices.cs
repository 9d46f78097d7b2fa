using System;
using System.ComponentModel.DataAnnotations;
using System.Xml.Serialization;

namespace Gtw.Svc.Types {
  [System.CodeDom.Compiler.GeneratedCodeAttribute("XmlSchemaClassGenerator", "1.0.0.0")]
  [System.SerializableAttribute()]
  [System.Diagnostics.DebuggerStepThroughAttribute()]
  [System.ComponentModel.DesignerCategoryAttribute("code")]
  [System.Xml.Serialization.XmlTypeAttribute("DocumentTypeType", Namespace = "http://ksef.mf.gov.pl/schema/gtw/svc/types/2021/10/01/0001")]
  public class DocumentTypeType {
    [System.Xml.Serialization.XmlElementAttribute("Service")]
    [Required]
    public ServiceType Service { get; set; }

    [System.Xml.Serialization.XmlElementAttribute("FormCode")]
    [Required]
    public FormCodeType FormCode { get; set; }
  }

  [System.CodeDom.Compiler.GeneratedCodeAttribute("XmlSchemaClassGenerator", "1.0.0.0")]
  [System.SerializableAttribute()]
  [System.Diagnostics.DebuggerStepThroughAttribute()]
  [System.ComponentModel.DesignerCategoryAttribute("code")]
  [System.Xml.Serialization.XmlTypeAttribute("FormCodeType", Namespace = "http://ksef.mf.gov.pl/schema/gtw/svc/types/2021/10/01/0001")]
  public class FormCodeType {
    [System.Xml.Serialization.XmlElementAttribute("SystemCode")]
    [System.ComponentModel.DataAnnotations.MinLength(1)]
    [System.ComponentModel.DataAnnotations.MaxLength(32)]
    [Required]
    public string SystemCode { get; set; }

    [System.Xml.Serialization.XmlElementAttribute("SchemaVersion")]
    [System.ComponentModel.DataAnnotations.MinLength(1)]
    [System.ComponentModel.DataAnnotations.MaxLength(16)]
    [Required]
    public string SchemaVersion { get; set; }

    [System.Xml.Serialization.XmlElementAttribute("TargetNamespace")]
    [System.ComponentModel.DataAnnotations.MinLength(1)]
    [System.ComponentModel.DataAnnotations.MaxLength(256)]
    [Required]
    public string TargetNamespace { get; set; }

    [System.Xml.Serialization.XmlElementAttribute("Value")]
    [System.ComponentModel.DataAnnotations.MinLength(1)]
    [System.ComponentModel.DataAnnotations.MaxLength(256)]
    [Required]
    public string Value { get; set; }
  }

  [System.CodeDom.Compiler.GeneratedCodeAttribute("XmlSchemaClassGenerator", "1.0.0.0")]
  [System.SerializableAttribute()]
  [System.Diagnostics.DebuggerStepThroughAttribute()]
  [System.ComponentModel.DesignerCategoryAttribute("code")]
  [System.Xml.Serialization.XmlTypeAttribute("FileUnlimitedHashType", Namespace = "http://ksef.mf.gov.pl/schema/gtw/svc/types/2021/10/01/0001")]
  public class FileUnlimitedHashType {
    [System.Xml.Serialization.XmlElementAttribute("HashSHA")]
    [Required]
    public HashSHAType HashSHA { get; set; }

    [System.Xml.Serialization.XmlElementAttribute("FileSize")]
    [Required]
    public long FileSize { get; set; }
  }

  [System.CodeDom.Compiler.GeneratedCodeAttribute("XmlSchemaClassGenerator", "1.0.0.0")]
  [System.SerializableAttribute()]
  [System.Diagnostics.DebuggerStepThroughAttribute()]
  [System.ComponentModel.DesignerCategoryAttribute("code")]
  [System.Xml.Serialization.XmlTypeAttribute("HashSHAType", Namespace = "http://ksef.mf.gov.pl/schema/gtw/svc/types/2021/10/01/0001")]
  public class HashSHAType {
    [System.Xml.Serialization.XmlElementAttribute("Algorithm")]
    [Required]
    public string Algorithm {
      get {
        return this._algorithm;
      }
      set {
        this._algorithm = value;
      }
    }

    [System.Xml.Serialization.XmlElementAttribute("Encoding")]
    [Required]
    public string Encoding {
      get {
        return this._encoding;
      }
      set {
        this._encoding = value;
      }
    }

    [System.Xml.Serialization.XmlElementAttribute("Value")]
    [System.ComponentModel.DataAnnotations.MinLength(44)]
    [System.ComponentModel.DataAnnotations.MaxLength(44)]
    [Required]
    public string Value { get; set; }

    [System.Xml.Serialization.XmlIgnoreAttribute()]
    private string _algorithm = "SHA-256";

    [System.Xml.Serialization.XmlIgnoreAttribute()]
    private string _encoding = "Base64";
  }

  [System.CodeDom.Compiler.GeneratedCodeAttribute("XmlSchemaClassGenerator", "1.0.0.0")]
  [System.SerializableAttribute()]
  [System.Diagnostics.DebuggerStepThroughAttribute()]
  [System.ComponentModel.DesignerCategoryAttribute("code")]
  [System.Xml.Serialization.XmlTypeAttribute("File50MBHashType", Namespace = "http://ksef.mf.gov.pl/schema/gtw/svc/types/2021/10/01/0001")]
  public class File50MBHashType {
    [System.Xml.Serialization.XmlElementAttribute("HashSHA")]
    [Required]
    public HashSHAType HashSHA { get; set; }

    [System.Xml.Serialization.XmlElementAttribute("FileSize")]
    [Required]
    public string FileSize { get; set; }
  }

  [System.CodeDom.Compiler.GeneratedCodeAttribute("XmlSchemaClassGenerator", "1.0.0.0")]
  [System.SerializableAttribute()]
  [System.Diagnostics.DebuggerStepThroughAttribute()]
  [System.ComponentModel.DesignerCategoryAttribute("code")]
  [System.Xml.Serialization.XmlTypeAttribute("EncryptionType", Namespace = "http://ksef.mf.gov.pl/schema/gtw/svc/types/2021/10/01/0001")]
  public class EncryptionType {
    [System.Xml.Serialization.XmlElementAttribute("EncryptionKey")]
    [Required]
    public EncryptionKeyType EncryptionKey { get; set; }

    [System.Xml.Serialization.XmlElementAttribute("EncryptionInitializationVector")]
    [Required]
    public EncryptionInitializationVectorType EncryptionInitializationVector { get; set; }

    [System.Xml.Serialization.XmlElementAttribute("EncryptionAlgorithmKey")]
    [Required]
    public EncryptionAlgorithmKeyType EncryptionAlgorithmKey { get; set; }

    [System.Xml.Serialization.XmlElementAttribute("EncryptionAlgorithmData")]
    [Required]
    public EncryptionAlgorithmDataType EncryptionAlgorithmData { get; set; }
  }

  [System.CodeDom.Compiler.GeneratedCodeAttribute("XmlSchemaClassGenerator", "1.0.0.0")]
  [System.SerializableAttribute()]
  [System.Diagnostics.DebuggerStepThroughAttribute()]
  [System.ComponentModel.DesignerCategoryAttribute("code")]
  [System.Xml.Serialization.XmlTypeAttribute("EncryptionKeyType", Namespace = "http://ksef.mf.gov.pl/schema/gtw/svc/types/2021/10/01/0001")]
  public class EncryptionKeyType {
    [System.Xml.Serialization.XmlElementAttribute("Encoding")]
    [Required]
    public string Encoding {
      get {
        return this._encoding;
      }
      set {
        this._encoding = value;
      }
    }

    [System.Xml.Serialization.XmlElementAttribute("Algorithm")]
    [Required]
    public string Algorithm {
      get {
        return this._algorithm;
      }
      set {
        this._algorithm = value;
      }
    }

    [System.Xml.Serialization.XmlElementAttribute("Size")]
    [Required]
    public int Size {
      get {
        return this._size;
      }
      set {
        this._size = value;
      }
    }

    [System.Xml.Serialization.XmlElementAttribute("Value")]
    [System.ComponentModel.Description("Encryption key bytes encrypted with service certificate public key (transformation RSA/ECB/PKCS#1) and then encoded with Base64")]
    [System.ComponentModel.DataAnnotations.MinLength(344)]
    [System.ComponentModel.DataAnnotations.MaxLength(344)]
    [Required]
    public string Value { get; set; }

    [System.Xml.Serialization.XmlIgnoreAttribute()]
    private string _encoding = "Base64";

    [System.Xml.Serialization.XmlIgnoreAttribute()]
    private string _algorithm = "AES";

    [System.Xml.Serialization.XmlIgnoreAttribute()]
    private int _size = 256;
  }

  [System.CodeDom.Compiler.GeneratedCodeAttribute("XmlSchemaClassGenerator", "1.0.0.0")]
  [System.SerializableAttribute()]
  [System.Diagnostics.DebuggerStepThroughAttribute()]
  [System.ComponentModel.DesignerCategoryAttribute("code")]
  [System.Xml.Serialization.XmlTypeAttribute("EncryptionInitializationVectorType", Namespace = "http://ksef.mf.gov.pl/schema/gtw/svc/types/2021/10/01/0001")]
  public class EncryptionInitializationVectorType {
    [System.Xml.Serialization.XmlElementAttribute("Encoding")]
    [Required]
    public string Encoding {
      get {
        return this._encoding;
      }
      set {
        this._encoding = value;
      }
    }

    [System.Xml.Serialization.XmlElementAttribute("Bytes")]
    [Required]
    public int Bytes {
      get {
        return this._bytes;
      }
      set {
        this._bytes = value;
      }
    }

    [System.Xml.Serialization.XmlElementAttribute("Value")]
    [System.ComponentModel.DataAnnotations.MinLength(24)]
    [System.ComponentModel.DataAnnotations.MaxLength(24)]
    [Required]
    public string Value { get; set; }

    [System.Xml.Serialization.XmlIgnoreAttribute()]
    private string _encoding = "Base64";

    [System.Xml.Serialization.XmlIgnoreAttribute()]
    private int _bytes = 16;
  }

  [System.CodeDom.Compiler.GeneratedCodeAttribute("XmlSchemaClassGenerator", "1.0.0.0")]
  [System.SerializableAttribute()]
  [System.Diagnostics.DebuggerStepThroughAttribute()]
  [System.ComponentModel.DesignerCategoryAttribute("code")]
  [System.Xml.Serialization.XmlTypeAttribute("EncryptionAlgorithmKeyType", Namespace = "http://ksef.mf.gov.pl/schema/gtw/svc/types/2021/10/01/0001")]
  public class EncryptionAlgorithmKeyType {
    [System.Xml.Serialization.XmlElementAttribute("Algorithm")]
    [Required]
    public string Algorithm {
      get {
        return this._algorithm;
      }
      set {
        this._algorithm = value;
      }
    }

    [System.Xml.Serialization.XmlElementAttribute("Mode")]
    [Required]
    public string Mode {
      get {
        return this._mode;
      }
      set {
        this._mode = value;
      }
    }

    [System.Xml.Serialization.XmlElementAttribute("Padding")]
    [Required]
    public string Padding {
      get {
        return this._padding;
      }
      set {
        this._padding = value;
      }
    }

    [System.Xml.Serialization.XmlIgnoreAttribute()]
    private string _algorithm = "RSA";

    [System.Xml.Serialization.XmlIgnoreAttribute()]
    private string _mode = "ECB";

    [System.Xml.Serialization.XmlIgnoreAttribute()]
    private string _padding = "PKCS#1";
  }

  [System.CodeDom.Compiler.GeneratedCodeAttribute("XmlSchemaClassGenerator", "1.0.0.0")]
  [System.SerializableAttribute()]
  [System.Diagnostics.DebuggerStepThroughAttribute()]
  [System.ComponentModel.DesignerCategoryAttribute("code")]
  [System.Xml.Serialization.XmlTypeAttribute("EncryptionAlgorithmDataType", Namespace = "http://ksef.mf.gov.pl/schema/gtw/svc/types/2021/10/01/0001")]
  public class EncryptionAlgorithmDataType {
    [System.Xml.Serialization.XmlElementAttribute("Algorithm")]
    [Required]
    public string Algorithm {
      get {
        return this._algorithm;
      }
      set {
        this._algorithm = value;
      }
    }

    [System.Xml.Serialization.XmlElementAttribute("Mode")]
    [Required]
    public string Mode {
      get {
        return this._mode;
      }
      set {
        this._mode = value;
      }
    }

    [System.Xml.Serialization.XmlElementAttribute("Padding")]
    [Required]
    public string Padding {
      get {
        return this._padding;
      }
      set {
        this._padding = value;
      }
    }

    [System.Xml.Serialization.XmlIgnoreAttribute()]
    private string _algorithm = "AES";

    [System.Xml.Serialization.XmlIgnoreAttribute()]
    private string _mode = "CBC";

    [System.Xml.Serialization.XmlIgnoreAttribute()]
    private string _padding = "PKCS#7";
  }


  [System.CodeDom.Compiler.GeneratedCodeAttribute("XmlSchemaClassGenerator", "1.0.0.0")]
  [System.SerializableAttribute()]
  [System.Diagnostics.DebuggerStepThroughAttribute()]
  [System.ComponentModel.DesignerCategoryAttribute("code")]
  [System.Xml.Serialization.XmlTypeAttribute("AccountNumberType", Namespace = "http://ksef.mf.gov.pl/schema/gtw/svc/types/2021/10/01/0001")]
  public class AccountNumberType {
    [System.Xml.Serialization.XmlElementAttribute("NRB")]
    [System.ComponentModel.DataAnnotations.RegularExpression("(PL)?[0-9]{2}[0-9]{8}[0-9]{16}")]
    public string NRB { get; set; }

    [System.Xml.Serialization.XmlElementAttribute("IBAN")]
    [System.ComponentModel.DataAnnotations.RegularExpression("[A-Z]{2}[0-9]{2}[A-Z0-9]{10,30}")]
    public string IBAN { get; set; }
  }

  [System.CodeDom.Compiler.GeneratedCodeAttribute("XmlSchemaClassGenerator", "1.0.0.0")]
  [System.SerializableAttribute()]
  [System.Diagnostics.DebuggerStepThroughAttribute()]
  [System.ComponentModel.DesignerCategoryAttribute("code")]
  [System.Xml.Serialization.XmlTypeAttribute("SubjectNameType", Namespace = "http://ksef.mf.gov.pl/schema/gtw/svc/types/2021/10/01/0001")]
  [System.Xml.Serialization.XmlIncludeAttribute(typeof(SubjectFullNameType))]
  [System.Xml.Serialization.XmlIncludeAttribute(typeof(SubjectPersonNameType))]
  public abstract class SubjectNameType {
    [System.Xml.Serialization.XmlElementAttribute("TradeName")]
    [System.ComponentModel.DataAnnotations.MinLength(1)]
    [System.ComponentModel.DataAnnotations.MaxLength(256)]
    public string TradeName { get; set; }
  }

  [System.CodeDom.Compiler.GeneratedCodeAttribute("XmlSchemaClassGenerator", "1.0.0.0")]
  [System.SerializableAttribute()]
  [System.Diagnostics.DebuggerStepThroughAttribute()]
  [System.ComponentModel.DesignerCategoryAttribute("code")]
  [System.Xml.Serialization.XmlTypeAttribute("SubjectFullNameType", Namespace = "http://ksef.mf.gov.pl/schema/gtw/svc/types/2021/10/01/0001")]
  public class SubjectFullNameType : SubjectNameType {
    [System.Xml.Serialization.XmlElementAttribute("FullName")]
    [System.ComponentModel.DataAnnotations.MinLength(1)]
    [System.ComponentModel.DataAnnotations.MaxLength(256)]
    [Required]
    public string FullName { get; set; }
  }

  [System.CodeDom.Compiler.GeneratedCodeAttribute("XmlSchemaClassGenerator", "1.0.0.0")]
  [System.SerializableAttribute()]
  [System.Diagnostics.DebuggerStepThroughAttribute()]
  [System.ComponentModel.DesignerCategoryAttribute("code")]
  [System.Xml.Serialization.XmlTypeAttribute("SubjectPersonNameType", Namespace = "http://ksef.mf.gov.pl/schema/gtw/svc/types/2021/10/01/0001")]
  public class SubjectPersonNameType : SubjectNameType {
    [System.Xml.Serialization.XmlElementAttribute("FirstName")]
    [System.ComponentModel.DataAnnotations.MinLength(1)]
    [System.ComponentModel.DataAnnotations.MaxLength(30)]
    [Required]
    public string FirstName { get; set; }

    [System.Xml.Serialization.XmlElementAttribute("Surname")]
    [System.ComponentModel.DataAnnotations.MinLength(1)]
    [System.ComponentModel.DataAnnotations.MaxLength(81)]
    [Required]
    public string Surname { get; set; }
  }
}
