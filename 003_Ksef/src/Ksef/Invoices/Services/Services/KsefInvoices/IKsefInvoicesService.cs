using System.Threading;
using System.Threading.Tasks;
using Ksef.Invoices.Services.KsefServices.KsefInvoices;
using Refit;

namespace Ksef.Invoices.Services.Services.KsefInvoices
{
    /// <summary>
    /// KSeF API v1 calls of an open session; KsefAuthHeaderHandler adds its token.
    /// </summary>
    internal interface IKsefInvoicesService
    {
        [Post("/online/Query/Invoice/Sync")]
        Task<ApiResponse<KsefQueryInvoicesResponse>> QueryInvoices(
            [Body] KsefQueryInvoicesRequest request,
            [AliasAs("PageSize")] int pageSize,
            [AliasAs("PageOffset")] int pageOffset,
            CancellationToken cancellationToken);

        /// <summary>
        /// The invoice's FA (2) XML as KSeF stored it.
        /// </summary>
        [Get("/online/Invoice/Get/{ksefReferenceNumber}")]
        Task<ApiResponse<string>> GetInvoice(string ksefReferenceNumber, CancellationToken cancellationToken);
    }
}
