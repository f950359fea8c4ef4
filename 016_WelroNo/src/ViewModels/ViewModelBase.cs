/*
 * Supplies a base for view models with change notification, shared page labels and per-property
 * validation errors for WPF bindings. Derived setters either call RaisePropertyChanged directly or
 * call SetInput. SetInput stores the new value, records or removes an error message in a
 * dictionary keyed by property name, and then raises the change. The binding engine reads those
 * messages back through the IDataErrorInfo indexer, and HasError reports whether any message
 * remains.
 */
using WelroNo.Models;
using System;
using System.Collections.Generic;
using System.Linq;
using System.ComponentModel;
using System.Runtime.CompilerServices;

namespace WelroNo.ViewModels
{
    public abstract class ViewModelBase : INotifyPropertyChanged, IDataErrorInfo
    {
        /// <summary>
        /// Starts as a new PageHeader, so the property is not null unless a caller assigns null.
        /// </summary>
        private PageHeader _pageHeader = new PageHeader();
        /// <summary>
        /// Default labels for the exit, back and next buttons. Setting a title raises
        /// PropertyChanged so bound controls pick up the new text.
        /// </summary>
        private string _exitButtonTitle = "キャンセル";
        private string _prevButtonTitle = "前に戻る";
        private string _nextButtonTitle = "次に進む";
        /// <summary>
        /// MenuPoint1 starts as the bullet ・ while MenuPoint2 to MenuPoint5 start empty. Each
        /// setter raises its own name, so a derived class can change which entry shows the bullet
        /// by assigning these.
        /// </summary>
        private string _menuPoint1 = "・";
        private string _menuPoint2 = string.Empty;
        private string _menuPoint3 = string.Empty;
        private string _menuPoint4 = string.Empty;
        private string _menuPoint5 = string.Empty;

        public PageHeader PageHeader
        {
            get
            {
                return _pageHeader;
            }
            // Unlike the other properties, this setter raises no PropertyChanged.
            set
            {
                _pageHeader = value;
            }
        }
        

        public string ExitButtonTitle
        {
            get
            {
                return _exitButtonTitle;
            }
            set
            {
                _exitButtonTitle = value;
                RaisePropertyChanged("ExitButtonTitle");
            }
        }

        public string PrevButtonTitle
        {
            get
            {
                return _prevButtonTitle;
            }
            set
            {
                _prevButtonTitle = value;
                RaisePropertyChanged("PrevButtonTitle");
            }
        }

        public string NextButtonTitle
        {
            get
            {
                return _nextButtonTitle;
            }
            set
            {
                _nextButtonTitle = value;
                RaisePropertyChanged("NextButtonTitle");
            }
        }

        public string MenuPoint1
        {
            get
            {
                return _menuPoint1;
            }
            set
            {
                _menuPoint1 = value;
                RaisePropertyChanged("MenuPoint1");
            }
        }

        public string MenuPoint2
        {
            get
            {
                return _menuPoint2;
            }
            set
            {
                _menuPoint2 = value;
                RaisePropertyChanged("MenuPoint2");
            }
        }

        public string MenuPoint3
        {
            get
            {
                return _menuPoint3;
            }
            set
            {
                _menuPoint3 = value;
                RaisePropertyChanged("MenuPoint3");
            }
        }

        public string MenuPoint4
        {
            get
            {
                return _menuPoint4;
            }
            set
            {
                _menuPoint4 = value;
                RaisePropertyChanged("MenuPoint4");
            }
        }

        public string MenuPoint5
        {
            get
            {
                return _menuPoint5;
            }
            set
            {
                _menuPoint5 = value;
                RaisePropertyChanged("MenuPoint5");
            }
        }

        //ここからエラーチェック用
        private Dictionary<string, string> _ErrorMessages = new Dictionary<string, string>();

        /// <summary>
        /// プロパティがエラー状態か（エラー メッセージが出ているか）を取得します。
        /// </summary>
        public bool HasError
        {
            get
            {
                // True while at least one property has a message. No change notification is raised
                // when this value flips.
                if (_ErrorMessages.Count < 1)
                {
                    return false;
                }
                return true;
            }
        }

        public event PropertyChangedEventHandler PropertyChanged;

        /// <summary>
        /// プロパティの値が変更されたことを通知します。
        /// プロパティの set アクセサー内で呼び出して使用します。
        /// </summary>
        /// <param name="propertyName">プロパティ名</param>
        protected virtual void RaisePropertyChanged(string propertyName)
        {
            // The event field is null when there are no subscribers, so this check avoids a
            // NullReferenceException.
            if (PropertyChanged != null)
                this.PropertyChanged(this, new PropertyChangedEventArgs(propertyName));
        }

        #region "IDataErrorInfoの実装"

        string IDataErrorInfo.Error
        {
            get
            {
                // The whole-object error is a fixed text, not the stored messages. Null means no
                // property has an error.
                return _ErrorMessages.Count > 0 ? "Has Error" : null;
            }
        }

        string IDataErrorInfo.this[string columnName]
        {
            get
            {
                // columnName is the property name the binding asks about. Properties without an
                // entry report null, which WPF treats as valid.
                if (_ErrorMessages.ContainsKey(columnName))
                    return _ErrorMessages[columnName];

                return null;
            }
        }

        /// <summary>
        /// プロパティをエラー状態にします。
        /// </summary>
        /// <param name="propertyName">エラー状態にするプロパティ名</param>
        /// <param name="errorMessage">エラーになった際のメッセージ</param>
        protected void SetError(string propertyName, string errorMessage)
        {
            // Indexer assignment overwrites an earlier message for the same property instead of
            // throwing on a duplicate key.
            _ErrorMessages[propertyName] = errorMessage;
        }

        /// <summary>
        /// プロパティのエラー状態を解除します。
        /// </summary>
        /// <param name="propertyName">エラー状態を解除するプロパティ名 </param>
        protected void ClearErrror(string propertyName)
        {
            if (_ErrorMessages.ContainsKey(propertyName))
                _ErrorMessages.Remove(propertyName);
        }

        /// <summary>
        /// 入力値を保存し、エラー状態を設定または解除して、変更を通知します。
        /// </summary>
        /// <param name="errorMessage">エラーメッセージ（null はエラーなし）</param>
        protected void SetInput<T>(ref T field, T value, string errorMessage, [CallerMemberName] string propertyName = null)
        {
            field = value;
            // For example, SetInput(ref _name, "", "required") called from a Name setter stores
            // "required" under "Name", so HasError becomes true and the indexer returns that
            // message. A later call with null removes the entry, and HasError returns false if no
            // other entry remains.
            if (errorMessage == null)
                ClearErrror(propertyName);
            else
                SetError(propertyName, errorMessage);
            // Raised after the error dictionary is updated, so bindings that re-query the indexer
            // on this notification see the new message.
            RaisePropertyChanged(propertyName);
        }
        #endregion

    }
}
