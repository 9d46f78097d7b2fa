/*
 * Carries a date window and the date type that decides which invoice date the window filters on.
 */
using System;

namespace Ksef.Invoices.Services.Downloader;

public record DownloadInvoicesRequest(
    DateTimeOffset DateFrom,
    DateTimeOffset DateTo,
    InvoiceDateTypes InvoiceDateType);
