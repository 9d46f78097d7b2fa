using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Linq;
using System.Reflection;
using System.Xml.Serialization;

namespace Ksef.Invoices.Transformers.JpkVat.Extensions
{
    public static class EnumHelpers
    {
        /// <summary>
        /// One pair per member: the value as the XML writes it (XmlEnum name, else the member name)
        /// and the member's description (else its name).
        /// </summary>
        public static IReadOnlyDictionary<string, string> ToDictionary<TEnum>() where TEnum : Enum =>
            typeof(TEnum).GetFields(BindingFlags.Public | BindingFlags.Static).ToDictionary(
                f => f.GetCustomAttribute<XmlEnumAttribute>()?.Name ?? f.Name,
                f => f.GetCustomAttribute<DescriptionAttribute>()?.Description ?? f.Name);
    }
}
