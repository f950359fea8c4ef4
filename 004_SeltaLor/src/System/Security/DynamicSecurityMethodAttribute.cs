/*
 * Declares an empty, multi-use method attribute in the System.Security namespace.
 */
namespace System.Security
{
	[AttributeUsage(AttributeTargets.Method, AllowMultiple = true, Inherited = false)]
	sealed class DynamicSecurityMethodAttribute : Attribute
	{		
	}
}
