namespace Ksef.Invoices.Services.KsefServices;

/// <summary>
/// The role the queried subject plays on an invoice, by the name the KSeF query takes:
/// seller (Podmiot1), buyer (Podmiot2), third party (Podmiot3) or authorised entity.
/// </summary>
public sealed record KsefInvoiceSubject(string Name)
{
    public static readonly KsefInvoiceSubject Subject1 = new("subject1");
    public static readonly KsefInvoiceSubject Subject2 = new("subject2");
    public static readonly KsefInvoiceSubject Subject3 = new("subject3");
    public static readonly KsefInvoiceSubject SubjectAuthorized = new("subjectAuthorized");
}
