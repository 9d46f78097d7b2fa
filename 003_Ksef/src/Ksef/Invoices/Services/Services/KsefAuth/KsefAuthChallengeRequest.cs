/*
 * Serializes the JSON body of an authorisation challenge request: a contextIdentifier object
 * carrying a type and an identifier, both required when the object is built.
 */
using System.Text.Json.Serialization;

namespace Ksef.Invoices.Services.Services.KsefAuth
{
    internal sealed class KsefAuthChallengeRequest
    {
        [JsonPropertyName("contextIdentifier")]
        public required KsefContextIdentifier ContextIdentifier { get; init; }

        public sealed class KsefContextIdentifier
        {
            [JsonPropertyName("type")]
            public required string Type { get; init; }

            [JsonPropertyName("identifier")]
            public required string Identifier { get; init; }
        }
    }
}
