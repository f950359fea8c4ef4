/*
 * Implements change notification and data-annotation validation for view models. A setter that
 * calls SetAndRaisePropertyChangedAndValidateAnnotations stores the value, raises PropertyChanged
 * and validates that one property against its attributes. It then updates the errors dictionary
 * and raises ErrorsChanged, and INotifyDataErrorInfo bindings read both through HasErrors and
 * GetErrors.
 */
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.ComponentModel.DataAnnotations;
using System.Linq;
using System.Linq.Expressions;
using System.Reflection;
using System.Runtime.CompilerServices;

namespace SeltaLor.ViewModels
{
    /// <summary>
    /// 変更通知とデータ注釈による検証を行うViewModel用基底クラス
    /// </summary>
    public abstract class ValidatableViewModelBase : INotifyPropertyChanged, INotifyDataErrorInfo
    {
        /// <summary>
        /// Maps a property name to its messages; a property has an entry only while it is invalid.
        /// </summary>
        private readonly Dictionary<string, List<string>> errors = new Dictionary<string, List<string>>();

        public event PropertyChangedEventHandler PropertyChanged;

        public event EventHandler<DataErrorsChangedEventArgs> ErrorsChanged;

        public bool HasErrors => errors.Count > 0;

        public IEnumerable GetErrors(string propertyName)
        {
            List<string> messages;
            // Returns null for a null name, because object-level errors are never stored, and null
            // for a property that is valid.
            return propertyName != null && errors.TryGetValue(propertyName, out messages) ? messages : null;
        }

        protected void RaisePropertyChanged([CallerMemberName] string propertyName = null)
        {
            PropertyChanged?.Invoke(this, new PropertyChangedEventArgs(propertyName));
        }

        protected void RaisePropertyChanged<T>(Expression<Func<T>> propertyExpression)
        {
            // The body must be a member access: () => Name gives "Name", and any other expression
            // throws InvalidCastException.
            RaisePropertyChanged(((MemberExpression)propertyExpression.Body).Member.Name);
        }

        /// <summary>値が変わった場合だけ設定して変更を通知し、trueを返します。</summary>
        protected bool SetAndRaisePropertyChanged<T>(ref T field, T value, [CallerMemberName] string propertyName = null)
        {
            // Uses the type's default equality, so for reference types without an Equals override
            // only a different instance counts as a change.
            if (EqualityComparer<T>.Default.Equals(field, value))
                return false;
            field = value;
            RaisePropertyChanged(propertyName);
            return true;
        }

        /// <summary>値が変わった場合だけ設定して変更を通知し、プロパティのデータ注釈で検証します。</summary>
        protected bool SetAndRaisePropertyChangedAndValidateAnnotations<T>(ref T field, T value, [CallerMemberName] string propertyName = null)
        {
            // Validation runs only on a change, so a value equal to the current one, including an
            // initial default, is never checked here.
            if (!SetAndRaisePropertyChanged(ref field, value, propertyName))
                return false;

            var results = new List<ValidationResult>();
            // MemberName picks which property's attributes apply; a name that is not a public
            // property of this type makes the call throw ArgumentException.
            Validator.TryValidateProperty(value, new ValidationContext(this) { MemberName = propertyName }, results);
            if (results.Any())
                errors[propertyName] = results.Select(r => r.ErrorMessage).ToList();
            else if (!errors.Remove(propertyName))
                return true;
            ErrorsChanged?.Invoke(this, new DataErrorsChangedEventArgs(propertyName));
            return true;
        }

        protected static PropertyInfo GetPropertyInfo<TModel>(string propertyName)
        {
            // Returns null when TModel has no public property with that name.
            return typeof(TModel).GetProperty(propertyName);
        }
    }
}
