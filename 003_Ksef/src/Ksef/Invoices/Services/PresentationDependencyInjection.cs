using Ksef.Invoices.Services.Options;
using Microsoft.Extensions.DependencyInjection;
using Microsoft.Extensions.Options;

namespace Ksef.Invoices.Services
{
    /// <summary>
    /// Registrations of the program that shows the downloads: the KSeF options come from its
    /// screen with each download rather than from configuration.
    /// </summary>
    public static class PresentationDependencyInjection
    {
        /// <summary>
        /// The IOptions&lt;KsefOptions&gt; the HTTP clients and the auth header read is the one
        /// KsefInvoicesDownloader sets to the options given to DownloadInvoices.
        /// </summary>
        public static IServiceCollection AddPresentation(this IServiceCollection services) =>
            services
                .AddSingleton<KsefOptionsProvider>()
                .AddSingleton<IOptions<KsefOptions>>(provider => provider.GetRequiredService<KsefOptionsProvider>());
    }

    internal sealed class KsefOptionsProvider : IOptions<KsefOptions>
    {
        public KsefOptions Value { get; set; } = null!;
    }
}
