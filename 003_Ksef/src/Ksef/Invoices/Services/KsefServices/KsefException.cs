/*
 * Models the JSON error body the service sends, an object with an "exception" entry, so a failed
 * call can be deserialized into typed data and printed as one line.
 */
using System;
using System.Linq;
using System.Text.Json.Serialization;

namespace Ksef.Invoices.Services.KsefServices
{
    public sealed class KsefExceptionRoot
    {
        [JsonPropertyName("exception")] public required KsefException Exception { get; init; }
    }

    public sealed class KsefException
    {
        [JsonPropertyName("serviceCtx")] public required string ServiceCtx { get; init; }
        [JsonPropertyName("serviceCode")] public required string ServiceCode { get; init; }
        [JsonPropertyName("serviceName")] public required string ServiceName { get; init; }
        [JsonPropertyName("timestamp")] public required DateTime Timestamp { get; init; }
        [JsonPropertyName("exceptionDetailList")] public required KsefExceptiondetail[] ExceptionDetailList { get; init; }

        /// <summary>
        /// Joins every detail with commas and no space, so two details print as "... Error: [1]
        /// a,[2] b"; the timestamp uses the current culture's DateTime format.
        /// </summary>
        public override string ToString()
        {
            var errors = ExceptionDetailList.Select(e => e.ToString());
            return $"[{Timestamp}] {ServiceCtx} ({ServiceCode}). {ServiceName}. Error: {string.Join(",", errors)}";
        }
    }

    public class KsefExceptiondetail
    {
        /// <summary>
        /// Not marked required, so a body without exceptionCode deserializes it as 0.
        /// </summary>
        [JsonPropertyName("exceptionCode")] public int ExceptionCode { get; init; }
        [JsonPropertyName("exceptionDescription")] public required string ExceptionDescription { get; init; }

        public override string ToString() => $"[{ExceptionCode}] {ExceptionDescription}";
    }
}
