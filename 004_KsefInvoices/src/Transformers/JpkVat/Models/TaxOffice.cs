/*
 * Immutable tax office record with value equality, displayed by its name alone.
 */
namespace Ksef.Invoices.Transformers.JpkVat.Models
{
    public sealed record TaxOffice(string Code, string Name)
    {
        public override string ToString() => Name;
        public string FullName => ToString();
    }

}
