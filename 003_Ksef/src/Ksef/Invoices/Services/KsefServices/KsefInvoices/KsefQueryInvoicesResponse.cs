using System.Collections.Generic;
using ePuap.Ksef.Cli.Services;

namespace Ksef.Invoices.Services.KsefServices.KsefInvoices;

/// <summary>
/// One page of a synchronous invoice query; numberOfElements counts all pages.
/// </summary>
internal class KsefQueryInvoicesResponse
{
    public int numberOfElements { get; set; }
    public int pageSize { get; set; }
    public int pageOffset { get; set; }
    public List<Invoiceheaderlist> invoiceHeaderList { get; set; } = new();
}
