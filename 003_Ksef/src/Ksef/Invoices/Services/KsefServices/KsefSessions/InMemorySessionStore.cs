/*
 * Holds sessions in a dictionary keyed by KsefSession.Key for the lifetime of the store instance,
 * with nothing written to disk. Unlike the file store, reading applies no age check; a null key is
 * looked up as "" and a miss returns "Session not found".
 */
using CSharpFunctionalExtensions;
using System.Collections.Generic;

namespace Ksef.Invoices.Services.KsefServices.KsefSessions
{
    internal sealed class InMemorySessionStore: ISessionStore
    {
        private readonly Dictionary<string, KsefSession> _sessions = new Dictionary<string, KsefSession>();

        public void DeleteSession(KsefSession session)
        {
            if (_sessions.ContainsKey(session.Key))
            {
                _sessions.Remove(session.Key);
            }
        }

        public Result<KsefSession> GetStoredSession(string? key)
        {
            return _sessions.TryGetValue(key ?? "", out var session)
                ? session
                : Result.Failure<KsefSession>("Session not found");
        }

        public void StoreSession(KsefSession session)
        {
            _sessions[session.Key] = session;
        }
    }
}
