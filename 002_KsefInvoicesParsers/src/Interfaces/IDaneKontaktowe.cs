/*
 * Declares two read-only string contact properties, Email and Telefon, for implementers to supply.
 */
namespace Ksef.Invoices.Parsers.Interfaces
{
    public interface IDaneKontaktowe
    {
        string Email { get; }
        string Telefon { get; }
    }
}
