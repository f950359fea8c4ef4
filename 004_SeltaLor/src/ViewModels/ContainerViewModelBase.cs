/*
 * Gives view models the services injected by the container and a shortcut to the shared session.
 */
using SeltaLor.Services;
using Unity;

namespace SeltaLor.ViewModels
{
    /// <summary>
    /// サービスをコンテナーから受け取り、セッションを使うViewModel用基底クラス
    /// </summary>
    public abstract class ContainerViewModelBase : ValidatableViewModelBase
    {
        protected ContainerViewModelBase()
        {
            // BuildUp on the runtime type also fills the Dependency properties of derived classes.
            // It runs before derived constructor bodies, which can therefore use the services;
            // derived field initializers run earlier and cannot.
            UnityInjector.Container.BuildUp(GetType(), this);
        }

        [Dependency]
        protected virtual IApplicationInfoService ApplicationInfoService { get; set; }

        [Dependency]
        protected virtual IMessageBoxService MessageBoxService { get; set; }

        protected Session Session => Session.Instance;
    }
}
