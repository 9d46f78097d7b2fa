using System.Text.Json.Serialization;

namespace Ksef.Invoices.Services.Services.KsefInvoices
{
    /// <summary>
    /// Search criteria for invoices issued between two dates, both sent to the service as strings
    /// exactly as given.
    /// </summary>
    internal class KsefQueryInvoicesRangeRequestCriteria: KsefQueryInvoicesRequestCriteriaBase
    {
        /// <summary>
        /// Data wystawienia faktury (od)
        /// </summary>
        [JsonPropertyName("invoicingDateFrom")]
        public required string InvoicingDateFrom { get; init; }

        /// <summary>
        /// Data wystawienia faktury (do)
        /// </summary>
        [JsonPropertyName("invoicingDateTo")]
        public required string InvoicingDateTo { get; init; }

        /// <summary>
        /// Discriminator telling the service which criteria shape follows; other criteria types
        /// supply their own value.
        /// </summary>
        public override string Type { get; } = "range";
    }
}
