/*
 * Adds a wrapped model to ValidatableViewModelBase so that view-model properties store their
 * values directly in that model. Each setter overload looks up the model property whose name
 * matches the calling property and reads its current value. The base SetAndRaisePropertyChanged
 * then compares that value with the new one and raises the notification. The new value is written
 * back to the model only when it changed.
 */
using System.Runtime.CompilerServices;

namespace SeltaLor.ViewModels
{
    /// <summary>
    /// モデルを内包する検証可能なViewModel用基底クラス
    /// </summary>
    public abstract class ValidatableViewModelBase<TModel> : ValidatableViewModelBase
    {
        #region constructors
        protected ValidatableViewModelBase(TModel model)
        {
            this.model = model;
        }
        #endregion
        #region properties
        public TModel Model
        {
            get { return model; }
        }
        #endregion
        #region methods
        /// <summary>
        /// The base call assigns only the local copy, so the explicit SetValue is what updates the
        /// model. The cast requires the model to have a bool property with the same name as the
        /// caller.
        /// </summary>
        protected bool SetAndRaisePropertyChanged(bool newValue, [CallerMemberName] string propertyName = null)
        {
            var property = GetPropertyInfo<TModel>(propertyName);
            var value = (bool)property.GetValue(model, null);
            if (SetAndRaisePropertyChanged(ref value, newValue, propertyName))
            {
                property.SetValue(model, newValue, null);
                return true;
            }
            else
                return false;
        }
        protected bool SetAndRaisePropertyChanged(int newValue, [CallerMemberName] string propertyName = null)
        {
            var property = GetPropertyInfo<TModel>(propertyName);
            var value = (int)property.GetValue(model, null);
            if (SetAndRaisePropertyChanged(ref value, newValue, propertyName))
            {
                property.SetValue(model, newValue, null);
                return true;
            }
            else
                return false;
        }
        protected bool SetAndRaisePropertyChanged(string newValue, [CallerMemberName] string propertyName = null)
        {
            var property = GetPropertyInfo<TModel>(propertyName);
            var value = (string)property.GetValue(model, null);
            if (SetAndRaisePropertyChanged(ref value, newValue, propertyName))
            {
                property.SetValue(model, newValue, null);
                return true;
            }
            else
                return false;
        }
        /// <summary>
        /// Generic form for other types. A call with a bool, int or string argument binds to the
        /// typed overloads above instead.
        /// </summary>
        protected bool SetAndRaisePropertyChanged<TValue>(TValue newValue, [CallerMemberName] string propertyName = null)
        {
            var property = GetPropertyInfo<TModel>(propertyName);
            var value = (TValue)property.GetValue(model, null);
            if (SetAndRaisePropertyChanged(ref value, newValue, propertyName))
            {
                property.SetValue(model, newValue, null);
                return true;
            }
            else
                return false;
        }
        #endregion
        #region fields
        private readonly TModel model;
        #endregion
    }
}
