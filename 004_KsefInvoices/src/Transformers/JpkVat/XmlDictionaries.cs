/*
 * Builds the tax-office list by turning each key/value pair that EnumHelpers.ToDictionary yields
 * for TKodUS into a TaxOffice, returned as an array.
 */
using System.Collections.Generic;
using System.Linq;
using Ksef.Invoices.Transformers.JpkVat.Extensions;
using Ksef.Invoices.Transformers.JpkVat.XsdModels.JPKV7M2.DefinicjeTypy;

namespace Ksef.Invoices.Transformers.JpkVat;

public static class XmlDictionaries
{
    public static IReadOnlyCollection<Models.TaxOffice> GetTaxOffices() =>
        EnumHelpers.ToDictionary<TKodUS>().Select(kv => new Models.TaxOffice(kv.Key, kv.Value)).ToArray();
}
