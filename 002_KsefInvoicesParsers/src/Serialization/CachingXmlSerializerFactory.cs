using System;
using System.Collections.Concurrent;
using System.Xml.Serialization;
using System.Globalization;

namespace Ksef.Invoices.Parsers.Serialization
{
    /// <summary>
    ///  Specjalistyczna klasa, zawierajaca fabryki producujące XmlSerializery, które chowa w cache.
    /// </summary>
    public static class CachingXmlSerializerFactory
    {
        /// <summary>
        /// One serializer per type, root element name and namespace, shared by all threads; entries
        /// are never removed, so each distinct root stays in memory for the process lifetime.
        /// </summary>
        private static readonly ConcurrentDictionary<string, XmlSerializer> Cache = new ConcurrentDictionary<string, XmlSerializer>();

        #region Logic methods

        /// <summary>
        /// Tworzy nowy XmlSerializer lub zwraca gotowy, jeżeli znajdzie go w cache.
        /// </summary>
        /// <param name="type">Typ dokumentu docelowego</param>
        /// <param name="root">Root '<XXX>'</param>
        /// <returns>XmlSerializer</returns>
        public static XmlSerializer Create(Type type, XmlRootAttribute root)
        {
            if (type == null)
            {
                throw new ArgumentNullException(nameof(type));
            }
            if (root == null)
            {
                throw new ArgumentNullException(nameof(root));
            }

            //klucz w cache
            string cacheKey = string.Format(CultureInfo.InvariantCulture, "{0}:{1}:{2}", type, root.Namespace, root.ElementName);

            //pobierz z cache, jak nie ma to utwórz
            return Cache.GetOrAdd(cacheKey, _ => new XmlSerializer(type, root));
        }

        public static XmlSerializer Create<T>(XmlRootAttribute root) => Create(typeof(T), root);
        public static XmlSerializer Create<T>() => Create(typeof(T));
        public static XmlSerializer Create<T>(string defaultNamespace) => Create(typeof(T), defaultNamespace);
        /// <summary>
        /// These overloads build a new XmlSerializer on every call and bypass the cache.
        /// </summary>
        public static XmlSerializer Create(Type type) => new XmlSerializer(type);
        public static XmlSerializer Create(Type type, string defaultNamespace) => new XmlSerializer(type, defaultNamespace);
        #endregion
    }
}
