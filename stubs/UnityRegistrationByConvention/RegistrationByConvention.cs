// Stand-in: the parts of Unity 4 that the served Unity 5.11 lacks and 004_SeltaLor uses — registration by
// convention (AllClasses, WithMappings, WithName, RegisterTypes) and injection into [Dependency] properties
// that are not public. Not Unity's own code. The served Unity 3.x has both, but under Mono its AllClasses
// throws at the first loaded assembly whose types do not all load (004's own, whose pages are WPF): Mono reads
// DefinedTypes lazily, outside the catch that skips such assemblies.
using System;
using System.Collections.Generic;
using System.Linq;
using System.Reflection;
using Unity.Builder;
using Unity.Extension;
using Unity.Lifetime;
using Unity.Strategies;

namespace Unity.RegistrationByConvention
{
    public static class AllClasses
    {
        /// <summary>The public concrete classes of the assemblies loaded in the application domain.</summary>
        public static IEnumerable<Type> FromLoadedAssemblies(bool includeSystemAssemblies = false, bool includeUnityAssemblies = false,
                                                             bool includeDynamicAssemblies = false, bool skipOnError = true)
        {
            return AppDomain.CurrentDomain.GetAssemblies()
                .Where(a => (includeDynamicAssemblies || !a.IsDynamic)
                         && (includeUnityAssemblies || !a.GetName().Name.StartsWith("Unity"))
                         && (includeSystemAssemblies || !IsSystemAssembly(a)))
                .SelectMany(a => GetTypes(a, skipOnError))
                .Where(t => t != null && t.IsClass && !t.IsAbstract && t.IsVisible);
        }

        static bool IsSystemAssembly(Assembly assembly)
        {
            string token = BitConverter.ToString(assembly.GetName().GetPublicKeyToken() ?? new byte[0]).Replace("-", "").ToLowerInvariant();
            return token == "b77a5c561934e089" || token == "b03f5f7f11d50a3a" || token == "31bf3856ad364e35";
        }

        static IEnumerable<Type> GetTypes(Assembly assembly, bool skipOnError)
        {
            try { return assembly.GetTypes(); }
            catch (ReflectionTypeLoadException ex) when (skipOnError) { return ex.Types; }
            catch (Exception) when (skipOnError) { return new Type[0]; }
        }
    }

    public static class WithMappings
    {
        /// <summary>The interface named "I" + the class name, if the class implements one.</summary>
        public static IEnumerable<Type> FromMatchingInterface(Type implementationType)
        {
            return implementationType.GetInterfaces().Where(i => i.Name == "I" + implementationType.Name);
        }
    }

    public static class WithName
    {
        public static string Default(Type type)
        {
            return null;
        }
    }

    public static class UnityContainerRegistrationByConventionExtensions
    {
        public static IUnityContainer RegisterTypes(this IUnityContainer container, IEnumerable<Type> types,
            Func<Type, IEnumerable<Type>> getFromTypes, Func<Type, string> getName, Func<Type, LifetimeManager> getLifetimeManager)
        {
            foreach (var type in types)
                foreach (var from in getFromTypes(type))
                    container.RegisterType(from, type, getName(type), (ITypeLifetimeManager)getLifetimeManager(type));
            return container;
        }
    }

    /// <summary>
    /// Sets the [Dependency] properties whose setter is not public, as Unity 4 did (Unity 5 sets public ones only).
    /// </summary>
    public class NonPublicDependencyInjection : UnityContainerExtension
    {
        protected override void Initialize()
        {
            Context.Strategies.Add(new Strategy(), UnityBuildStage.Initialization);
        }

        class Strategy : BuilderStrategy
        {
            public override void PreBuildUp(ref BuilderContext context)
            {
                if (context.Existing == null) return;
                foreach (var property in context.Existing.GetType().GetProperties(BindingFlags.Instance | BindingFlags.NonPublic))
                {
                    var dependency = property.GetCustomAttribute<DependencyAttribute>(true);
                    if (dependency != null && property.CanWrite)
                        property.SetValue(context.Existing, context.Container.Resolve(property.PropertyType, dependency.Name));
                }
            }
        }
    }
}
