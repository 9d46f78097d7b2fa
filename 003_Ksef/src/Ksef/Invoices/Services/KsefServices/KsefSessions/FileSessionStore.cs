/*
 * Keeps sessions in a dictionary keyed by KsefSession.Key and mirrors it to a JSON file beside the
 * executing assembly. The file is read once, on first access, and the cached dictionary serves
 * every later call; each store or delete rewrites the whole file. Reading a session removes it
 * from cache and file once it is an hour old.
 */
using CSharpFunctionalExtensions;
using System;
using System.Collections.Generic;
using System.IO;
using System.Text;
using System.Text.Json;

namespace Ksef.Invoices.Services.KsefServices.KsefSessions
{
    internal sealed class FileSessionStore: ISessionStore
    {
        private const string SessionFileName = "Sessions.txt";
        private string? _sessionFileFullPath;
        private Dictionary<string, KsefSession>? _sessions;

        public void DeleteSession(KsefSession session)
        {
            var sessions = GetSessions();
            if (sessions.ContainsKey(session.Key))
            {
                sessions.Remove(session.Key);
                SaveSessions();
            }
        }

        public Result<KsefSession> GetStoredSession(string? key)
        {
            // A null key is looked up as ""; a miss leaves session null, which EnsureNotNull turns
            // into "Session not found" before the age check runs.
            GetSessions().TryGetValue(key ?? "", out var session);
            return Result.Success(session)
                .EnsureNotNull("Session not found")
                .Ensure(NotExpired);
        }

        public void StoreSession(KsefSession session)
        {
            // Replaces any session already stored under the same key.
            GetSessions()[session.Key] = session;
            SaveSessions();
        }

        private Result NotExpired(KsefSession session)
        {
            var sessionDate = DateTimeOffset.FromUnixTimeMilliseconds(session.TimestampMilliseconds).UtcDateTime;
            // Age comes from the Unix-millisecond timestamp: a session stamped 60 minutes ago or
            // more fails, while one stamped 59 minutes ago passes.
            if (DateTime.UtcNow.Subtract(sessionDate).TotalMinutes >= 60)
            {
                DeleteSession(session);
                return Result.Failure("Session File Expired");
            }

            return Result.Success(session);
        }

        private Dictionary<string, KsefSession> GetSessions()
        {
            if (_sessions != null)
            {
                return _sessions;
            }

            var sessionFilePath = GetSessionsFilePath();
            // No file means no saved sessions yet; SaveSessions creates it on the first store.
            if (!File.Exists(sessionFilePath))
            {
                 return _sessions ??= new Dictionary<string, KsefSession>();
            }

            // A file that can't be read or parsed, or holds JSON null, yields an empty dictionary,
            // so its old content is overwritten at the next save.
            try
            {
                var text = File.ReadAllText(sessionFilePath, Encoding.UTF8);
                _sessions = JsonSerializer.Deserialize<Dictionary<string, KsefSession>>(text) ?? new Dictionary<string, KsefSession>();
            }
            catch
            {
                _sessions = new Dictionary<string, KsefSession>();
            }

            return _sessions;
        }

        private string GetSessionsFilePath()
        {
            return _sessionFileFullPath ??= Path.Combine(Helpers.DirectoryHelpers.GetExecutingAssemblyDirectory(), SessionFileName);
        }

        private void SaveSessions()
        {
            var sessions = GetSessions();
            var path = GetSessionsFilePath();
            var text = JsonSerializer.Serialize(sessions);
            File.WriteAllText(path, text, Encoding.UTF8);
        }
    }
}
