/*
 * Holds the service's challenge reply, deserializing its timestamp and challenge string, both
 * required.
 */
using System;
using System.Text.Json.Serialization;

namespace Ksef.Invoices.Services.Services.KsefAuth
{
    internal sealed class KsefAuthChallengeResponse
    {
        [JsonPropertyName("timestamp")]
        public required DateTimeOffset Timestamp { get; set; }

        [JsonPropertyName("challenge")]
        public required string Challenge { get; init; }
    }
}
