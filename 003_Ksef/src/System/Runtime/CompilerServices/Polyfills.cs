namespace System.Runtime.CompilerServices
{
    /// <summary>
    /// Required to support records and init-only setters on .NET Framework.
    /// </summary>
    internal static class IsExternalInit
    {
    }

    /// <summary>
    /// Required to support the `required` keyword on .NET Framework.
    /// </summary>
    [AttributeUsage(AttributeTargets.All, AllowMultiple = true, Inherited = false)]
    internal sealed class CompilerFeatureRequiredAttribute : Attribute
    {
        public CompilerFeatureRequiredAttribute(string featureName)
        {
            FeatureName = featureName;
        }

        public string FeatureName { get; }
    }
}
