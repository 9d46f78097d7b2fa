/*
 * Models the nested response of a signed online-session init: a timestamp, a reference number and
 * a session token whose context names the subject and lists its credential roles. The classes nest
 * in that order, from root to token to context, and their property names match the JSON keys as
 * written.
 */
using System;

namespace ePuap.Ksef.Cli.Services.KsefAuth
{
    internal sealed class KsefOnlineSessionSignedInitResponse
    {
        public DateTime timestamp { get; set; }
        public string referenceNumber { get; set; }
        public KsefOnlineSessionSignedInitResponseSessionToken sessionToken { get; set; }
    }
    internal class KsefOnlineSessionSignedInitResponseSessionToken
    {
        public string token { get; set; }
        public KsefOnlineSessionSignedInitResponseSessionTokenContext context { get; set; }
    }
    internal class KsefOnlineSessionSignedInitResponseSessionTokenContext
    {
        public KsefOnlineSessionSignedInitResponseSessionTokenContextContextidentifier contextIdentifier { get; set; }
        public KsefOnlineSessionSignedInitResponseSessionTokenContextContextname contextName { get; set; }
        /// <summary>
        /// This is an array, so a missing key leaves it null rather than empty; check for null
        /// before enumerating.
        /// </summary>
        public KsefOnlineSessionSignedInitResponseSessionTokenContextCredentialsrolelist[] credentialsRoleList { get; set; }
    }
    internal class KsefOnlineSessionSignedInitResponseSessionTokenContextContextidentifier
    {
        public string type { get; set; }
        public string identifier { get; set; }
    }
    internal class KsefOnlineSessionSignedInitResponseSessionTokenContextContextname
    {
        public string type { get; set; }
        /// <summary>
        /// Typed object, so any JSON value or null is accepted here.
        /// </summary>
        public object tradeName { get; set; }
        public string fullName { get; set; }
    }
    internal class KsefOnlineSessionSignedInitResponseSessionTokenContextCredentialsrolelist
    {
        public string type { get; set; }
        public string roleType { get; set; }
        public string roleDescription { get; set; }
        /// <summary>
        /// This and the root timestamp are DateTime, so a value that does not parse makes the whole
        /// read fail.
        /// </summary>
        public DateTime startTimestamp { get; set; }
    }
}
