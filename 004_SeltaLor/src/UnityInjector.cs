/*
 * Builds one Unity container at type initialization and exposes it through Container. Each
 * concrete class in the assemblies already loaded at that point is registered against its matching
 * interface. Each registration gets its own container-controlled lifetime, so resolving an
 * interface returns one shared instance.
 */
using System;
using Unity;
using Unity.Lifetime;
using Unity.RegistrationByConvention;

namespace SeltaLor
{
    internal class UnityInjector
    {
        static UnityInjector instance = new UnityInjector();

        IUnityContainer container;

        public static IUnityContainer Container
        {
            get
            {
                return instance.container;
            }
        }
        
        protected UnityInjector()
        {
            container = new UnityContainer().AddExtension(new NonPublicDependencyInjection());
            container.RegisterTypes(
                AllClasses.FromLoadedAssemblies(false, false, false, true),
                WithMappings.FromMatchingInterface,
                WithName.Default,
                (Func<Type, LifetimeManager>)(t => new ContainerControlledLifetimeManager())
            );
        }
    }
}
