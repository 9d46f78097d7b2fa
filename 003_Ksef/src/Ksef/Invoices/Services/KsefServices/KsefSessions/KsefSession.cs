/*
 * Holds a session key and token together with a timestamp in milliseconds.
 */
namespace Ksef.Invoices.Services.KsefServices.KsefSessions;

public sealed record KsefSession(string Key, string Token, long TimestampMilliseconds);
