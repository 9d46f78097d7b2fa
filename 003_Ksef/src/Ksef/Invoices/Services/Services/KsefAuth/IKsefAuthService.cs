using System.Threading;
using System.Threading.Tasks;
using ePuap.Ksef.Cli.Services.KsefAuth;
using Refit;

namespace Ksef.Invoices.Services.Services.KsefAuth
{
    /// <summary>
    /// KSeF API v1 calls made before a session exists.
    /// </summary>
    internal interface IKsefAuthService
    {
        [Post("/online/Session/AuthorisationChallenge")]
        Task<ApiResponse<KsefAuthChallengeResponse>> AuthorisationChallenge([Body] KsefAuthChallengeRequest request, CancellationToken cancellationToken);

        /// <summary>
        /// The body is the InitSessionTokenRequest XML document.
        /// </summary>
        [Post("/online/Session/InitToken")]
        [Headers("Content-Type: application/octet-stream")]
        Task<ApiResponse<KsefOnlineSessionSignedInitResponse>> InitToken([Body] string initSessionTokenRequest, CancellationToken cancellationToken);
    }
}
