using System.Diagnostics.CodeAnalysis;

#if NETSTANDARD || NETFRAMEWORK || !NET5_0_OR_GREATER
namespace System.Runtime.CompilerServices
{
	/// <summary>
	/// Required to support modern code that uses the `required` keyword.
	/// </summary>
	[ExcludeFromCodeCoverage]
	[AttributeUsage(AttributeTargets.Class | AttributeTargets.Struct | AttributeTargets.Field | AttributeTargets.Property, AllowMultiple = false, Inherited = false)]
	internal sealed class RequiredMemberAttribute : Attribute;

	[ExcludeFromCodeCoverage]
	[AttributeUsage(AttributeTargets.Method, AllowMultiple = false, Inherited = false)]
	internal sealed class ModuleInitializerAttribute : Attribute { }

	/// <summary>
	/// Required to support records and init-only setters.
	/// </summary>
	internal static class IsExternalInit { }

	[ExcludeFromCodeCoverage]
	[AttributeUsage(AttributeTargets.Class | AttributeTargets.Struct, AllowMultiple = false, Inherited = false)]
	internal sealed class InterpolatedStringHandlerAttribute : Attribute
	{
	}
}

namespace System.Diagnostics.CodeAnalysis
{
	/// <summary>
	/// Required to support modern code that uses the `required` keyword.
	/// </summary>
	[ExcludeFromCodeCoverage]
	[AttributeUsage(AttributeTargets.Constructor, AllowMultiple = false, Inherited = false)]
	internal sealed class SetsRequiredMembersAttribute : Attribute;

	[ExcludeFromCodeCoverage]
	[AttributeUsage(AttributeTargets.Field | AttributeTargets.Property | AttributeTargets.Parameter, AllowMultiple = false,
		Inherited = false)]
	internal sealed class AllowNullAttribute : Attribute;

	[ExcludeFromCodeCoverage]
	[AttributeUsage(AttributeTargets.Method, AllowMultiple = false, Inherited = false)]
	internal sealed class DoesNotReturnAttribute : Attribute;

	[ExcludeFromCodeCoverage]
	[AttributeUsage(AttributeTargets.Parameter, AllowMultiple = false, Inherited = false)]
	internal sealed class NotNullWhenAttribute : Attribute
	{
		public bool ReturnValue { get; }

		public NotNullWhenAttribute(bool returnValue)
		{
			this.ReturnValue = returnValue;
		}
	}

	[ExcludeFromCodeCoverage]
	[AttributeUsage(AttributeTargets.Parameter, AllowMultiple = false, Inherited = false)]
	internal sealed class MaybeNullWhenAttribute : Attribute
	{
		public bool ReturnValue { get; }

		public MaybeNullWhenAttribute(bool returnValue)
		{
			this.ReturnValue = returnValue;
		}
	}
}
#endif
