/*
 * Turns enum values into display text taken from their Description attributes. Each enum type's
 * name-to-description map is built once by reflection and cached. Lookups fall back to a mapper or
 * the member name, and country names are title-cased.
 */
using System;
using System.Collections.Concurrent;
using System.Collections.Generic;
using System.ComponentModel;
using System.Globalization;
using System.Linq;
using System.Reflection;

namespace Ksef.Invoices.Parsers.XsdModels.Fa2;

public static class InvoiceEnumsExtension
{
    /// <summary>
    /// The cache is keyed by enum type. Under concurrency, GetOrAdd may run the builder more than
    /// once, but only one map is kept.
    /// </summary>
    private static readonly ConcurrentDictionary<Type, IReadOnlyDictionary<string, string>>
        MapCache = new();

    public static string GetDescription<TEnum>(this TEnum enumValue, bool isSpecified, Func<TEnum, string>? defaultMapper = null)
        where TEnum : System.Enum
    {
        // An unspecified optional value yields an empty string rather than the text of the enum's
        // default member.
        if (!isSpecified)
            return string.Empty;
        
        var map = MapCache.GetOrAdd(typeof(TEnum), t => ToDictionary<TEnum>());

        var stringValue = enumValue.ToString();
        if (defaultMapper == null)
            defaultMapper = _ => stringValue;
        // Members with no description, or only a blank one, are left out of the map. Such a member
        // gets defaultMapper's result, which is its own name unless a mapper is passed.
        return (map.TryGetValue(stringValue, out var value) && !string.IsNullOrWhiteSpace(value))
            ? value
            : defaultMapper(enumValue);
    }

    public static string GetCountryName(this DefinicjeTypy.TKodKraju countrycode, bool isSpecified) =>
        GetDescription(countrycode, isSpecified).ToTitleCase();

    public static string GetCountryName(this TKodyKrajowUE countrycode, bool isSpecified) =>
        GetDescription(countrycode, isSpecified).ToTitleCase();

    /// <summary>
    /// Get the description of each enum
    /// </summary>
    private static Dictionary<string, string> ToDictionary<TEnum>()
        where TEnum : System.Enum =>
        Enum.GetValues(typeof(TEnum))
            .Cast<TEnum>()
            .Select(e => (
                Key: e.ToString(),
                Value: GetDescription(e)
            ))
            .Where(e => !string.IsNullOrWhiteSpace(e.Value))
            .ToDictionary(e => e.Key, e => e.Value);

    /// <summary>
    /// Looks up the member named by the value and returns its Description, or null when that
    /// attribute is missing.
    /// </summary>
    private static string? GetDescription<TEnum>(TEnum value) where TEnum : System.Enum
    {
        return value
            .GetType()?
            .GetMember(value.ToString())?[0]
            .GetCustomAttribute<DescriptionAttribute>()?
            .Description;
    }

    /// <summary>
    /// Text is lowercased first, so all-caps text such as "POLSKA" becomes "Polska". Blank text is
    /// returned unchanged.
    /// </summary>
    private static string ToTitleCase(this string text)
    {
        return string.IsNullOrWhiteSpace(text)
            ? text
            : CultureInfo.InvariantCulture.TextInfo.ToTitleCase(text.ToLowerInvariant());
    }
}
