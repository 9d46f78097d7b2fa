using System.Net.Http;
using System.Threading;
using System.Threading.Tasks;
using CSharpFunctionalExtensions;
using Ksef.Invoices.Services.KsefServices.KsefSessions;
using Ksef.Invoices.Services.Options;
using Microsoft.Extensions.Options;

namespace Ksef.Invoices.Services.KsefServices
{
    /// <summary>
    /// Puts the token of the session stored for the current options in the SessionToken header;
    /// without a stored session the request goes out unchanged.
    /// </summary>
    internal sealed class KsefAuthHeaderHandler : DelegatingHandler
    {
        private readonly ISessionStore _sessionStore;
        private readonly IOptions<KsefOptions> _options;

        public KsefAuthHeaderHandler(ISessionStore sessionStore, IOptions<KsefOptions> options)
        {
            _sessionStore = sessionStore;
            _options = options;
        }

        protected override Task<HttpResponseMessage> SendAsync(HttpRequestMessage request, CancellationToken cancellationToken)
        {
            _sessionStore.GetStoredSession(_options.Value.ToSessionStoreKey())
                .Tap(session => request.Headers.Add("SessionToken", session.Token));
            return base.SendAsync(request, cancellationToken);
        }
    }
}
