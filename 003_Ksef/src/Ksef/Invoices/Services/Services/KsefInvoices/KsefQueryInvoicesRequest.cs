/*
 * Shapes the JSON body of an invoice query. KsefQueryInvoicesRequest wraps one criteria object
 * under "queryCriteria", and the concrete criteria class fixes the "type" value through its Type
 * override. The constructor throws on null, so every request carries criteria. JsonDerivedType
 * lets System.Text.Json write the subclass's own properties through the base-typed property.
 */
using System;
using System.Text.Json.Serialization;
using Ksef.Invoices.Services.KsefServices;
using Ksef.Invoices.Services.KsefServices.KsefInvoices;

namespace Ksef.Invoices.Services.Services.KsefInvoices
{
    [JsonDerivedType(typeof(KsefQueryInvoicesIncrementalRequestCriteria))]
    [JsonDerivedType(typeof(KsefQueryInvoicesRangeRequestCriteria))]
    internal abstract class KsefQueryInvoicesRequestCriteriaBase
    {
        [JsonPropertyName("type")]
        public abstract string Type { get; }

        /// <summary>
        /// The value is written by KsefInvoiceSubjectConverter rather than by the default
        /// serializer handling.
        /// </summary>
        [JsonPropertyName("subjectType")]
        [JsonConverter(typeof(KsefInvoiceSubjectConverter))]
        public virtual required KsefInvoiceSubject SubjectType { get; init; }
    }

    internal class KsefQueryInvoicesRequest
    {
        public KsefQueryInvoicesRequest(KsefQueryInvoicesRequestCriteriaBase criteria) =>
            QueryCriteria = criteria ?? throw new ArgumentNullException(nameof(criteria));

        [JsonPropertyName("queryCriteria")]
        public KsefQueryInvoicesRequestCriteriaBase QueryCriteria { get; init; }
    }

    internal class KsefQueryInvoicesIncrementalRequestCriteria : KsefQueryInvoicesRequestCriteriaBase
    {
        public override string Type { get; } = "incremental";

        /// <summary>
        /// Both thresholds are plain strings, so the caller formats the timestamps; nothing here
        /// checks that From comes before To.
        /// </summary>
        [JsonPropertyName("acquisitionTimestampThresholdFrom")]
        public required string AcquisitionTimestampThresholdFrom { get; init; }

        [JsonPropertyName("acquisitionTimestampThresholdTo")]
        public required string AcquisitionTimestampThresholdTo { get; init; }
    }
}
