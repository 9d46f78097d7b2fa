using CSharpFunctionalExtensions;

namespace Ksef.Invoices.Services.KsefServices.KsefSessions;

/// <summary>
/// Keeps open KSeF sessions by key, so a later download can reuse one.
/// </summary>
public interface ISessionStore
{
    void DeleteSession(KsefSession session);
    Result<KsefSession> GetStoredSession(string? key);
    void StoreSession(KsefSession session);
}
