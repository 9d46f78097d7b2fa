/*
 * Registers the KSeF HTTP clients, the session store and the invoice downloader in the service
 * collection. The two private helpers build Refit clients that share ConfigureKsefHttpClient, and
 * only the authenticated one adds KsefAuthHeaderHandler to its pipeline. The base address is read
 * from KsefOptions when each client is created, so BaseApiUrl must be bound to an absolute URI or
 * the Uri constructor throws at that point.
 */
using System;
using System.Net.Http;
using Microsoft.Extensions.DependencyInjection;
using Refit;
using Ksef.Invoices.Services.KsefServices;
using Ksef.Invoices.Services.KsefServices.KsefSessions;
using Microsoft.Extensions.Options;
using Ksef.Invoices.Services.Options;
using Ksef.Invoices.Services.Services.KsefAuth;
using Ksef.Invoices.Services.Services.KsefInvoices;
using Ksef.Invoices.Services.Downloader;

namespace Ksef.Invoices.Services
{
    public static class DependencyInjection
    {
        public static IServiceCollection AddKsefInvoicesServices(this IServiceCollection services)
        {
            // The session store is a singleton so every client shares one open session; the auth
            // header handler must be registered before the authenticated client, which pulls it
            // into its pipeline, and is transient because each pipeline needs its own instance.
            services
                .AddSingleton<ISessionStore, FileSessionStore>()
                .AddTransient<IKsefInvoicesDownloader, KsefInvoicesDownloader>()
                .AddAnonymousRefitClient<IKsefAuthService>()
                .AddTransient<KsefAuthHeaderHandler>()
                .AddAuthenticatedRefitClient<IKsefInvoicesService>();

            return services;
        }

        /// <summary>
        /// Builds a Refit client for TClient with the shared base address and timeout and no extra
        /// message handler.
        /// </summary>
        private static IServiceCollection AddAnonymousRefitClient<TClient>(this IServiceCollection services)
            where TClient : class
        {
            services
                .AddRefitClient<TClient>()
                .ConfigureHttpClient(ConfigureKsefHttpClient);

            return services;
        }

        /// <summary>
        /// AddHttpMessageHandler resolves KsefAuthHeaderHandler from the container when the
        /// pipeline is built, so that handler must be registered or creating the client throws.
        /// </summary>
        private static IServiceCollection AddAuthenticatedRefitClient<TClient>(this IServiceCollection services)
            where TClient : class
        {
            services
                .AddRefitClient<TClient>()
                .ConfigureHttpClient(ConfigureKsefHttpClient)
                .AddHttpMessageHandler<KsefAuthHeaderHandler>();

            return services;
        }

        private static void ConfigureKsefHttpClient(IServiceProvider services, HttpClient httpClient)
        {
            var ksefOptions = services.GetRequiredService<IOptions<KsefOptions>>();
            httpClient.BaseAddress = new Uri(ksefOptions.Value.BaseApiUrl);
            // The same 60-second limit applies to every request from both clients; a slower call
            // is cancelled and surfaces as a TaskCanceledException.
            httpClient.Timeout = TimeSpan.FromSeconds(60);
        }
    }
}
