/*
 * Holds the KSeF settings bound from the "Ksef" configuration section, and derives from them a key
 * for finding a stored session. The first five properties are required both in code and by data
 * annotations, while the three invoice-form values have defaults that configuration can override.
 * ToSessionStoreKey hashes AuthIdentifierValue, AuthToken and BaseApiUrl, so a change to any of
 * them yields a different key.
 */
using System;
using System.ComponentModel.DataAnnotations;
using System.Security.Cryptography;
using System.Text;

namespace Ksef.Invoices.Services.Options
{
    public sealed class KsefOptions
    {
        public static readonly string ConfigurationSectionName = "Ksef";

        [Required]
        public required string BaseApiUrl { get; init; }

        [Required]
        public required string AuthIdentifierType { get; init; }

        [Required]
        public required string AuthIdentifierValue { get; init; }

        [Required]
        public required string AuthToken { get; init; }

        [Required]
        public required string PublicCertificateFilePath { get; init; }

        [Required]
        public string InvoiceFormTargetNamespace { get; init; } = "http://crd.gov.pl/wzor/2023/06/29/12648/";

        [Required]
        public string InvoiceFormSystemCode { get; init; } = "FA (2)";

        [Required]
        public string InvoiceFormSchemaVersion { get; init; } = "1-0E";
    }

    internal static class KsefOptionsExtensions
    {
        public static string ToSessionStoreKey(this KsefOptions options)
        {
            // A SHA-256 of the three is the same in every process, so a session stored by an earlier
            // run is found again.
            using var sha256 = SHA256.Create();
            // The 32-byte hash becomes 64 uppercase hex characters once BitConverter's dashes are
            // removed.
            return BitConverter.ToString(sha256.ComputeHash(Encoding.UTF8.GetBytes(options.AuthIdentifierValue + options.AuthToken + options.BaseApiUrl))).Replace("-", "");
        }
    }
}
