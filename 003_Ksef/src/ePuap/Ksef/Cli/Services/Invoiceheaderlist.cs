/*
 * Plain property bags whose camelCase names match the keys of an invoice header record, so a JSON
 * deserializer can fill them without renaming attributes. Invoiceheaderlist is the root, and the
 * hash, issuer and recipient data nest in the smaller classes below it.
 */
using System;

namespace ePuap.Ksef.Cli.Services
{
    internal class Invoiceheaderlist
    {
        public string invoiceReferenceNumber { get; set; }
        public string ksefReferenceNumber { get; set; }
        public Invoicehash invoiceHash { get; set; }
        public string invoicingDate { get; set; }
        /// <summary>
        /// Only acquisitionTimestamp is typed as DateTime; invoicingDate stays a string, so a
        /// malformed date there still deserializes while a malformed timestamp here fails the read.
        /// </summary>
        public DateTime acquisitionTimestamp { get; set; }
        public Subjectby subjectBy { get; set; }
        public Subjectto subjectTo { get; set; }
        /// <summary>
        /// The amounts are kept as strings, so no rounding or culture-dependent parsing happens on
        /// read; callers must parse them before doing arithmetic.
        /// </summary>
        public string net { get; set; }
        public string vat { get; set; }
        public string gross { get; set; }
        public string currency { get; set; }
        public bool faP17Annotation { get; set; }
        public string invoiceType { get; set; }
        public string schemaVersion { get; set; }
    }
    internal class Invoicehash
    {
        public Hashsha hashSHA { get; set; }
        public int fileSize { get; set; }
    }
    internal class Hashsha
    {
        public string algorithm { get; set; }
        public string encoding { get; set; }
        public string value { get; set; }
    }
    internal class Subjectby
    {
        public Issuedbyidentifier issuedByIdentifier { get; set; }
        public Issuedbyname issuedByName { get; set; }
    }
    internal class Issuedbyidentifier
    {
        public string type { get; set; }
        public string identifier { get; set; }
    }
    internal class Issuedbyname
    {
        public string type { get; set; }
        /// <summary>
        /// tradeName is typed object, so it accepts whatever JSON value arrives, including null.
        /// </summary>
        public object tradeName { get; set; }
        public string fullName { get; set; }
    }
    internal class Subjectto
    {
        public Issuedtoidentifier issuedToIdentifier { get; set; }
        public Issuedtoname issuedToName { get; set; }
    }
    /// <summary>
    /// Unlike Issuedbyidentifier, this holds only type, so any identifier value in the input is
    /// ignored on read.
    /// </summary>
    internal class Issuedtoidentifier
    {
        public string type { get; set; }
    }
    internal class Issuedtoname
    {
        public string type { get; set; }
        public object tradeName { get; set; }
        public string fullName { get; set; }
    }
}
