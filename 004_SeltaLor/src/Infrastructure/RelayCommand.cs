using System;
using System.Windows.Input;

namespace SeltaLor.Infrastructure
{
    /// <summary>
    /// プライベートフィールドを経由してコマンドを実行するためのコマンドです。
    /// </summary>
    public class RelayCommand : ICommand
    {
        private Action execute;
        private Func<bool> canExecute;

        /// <summary>
        /// The command parameter is ignored, because the action takes no arguments.
        /// </summary>
        void ICommand.Execute(object parameter)
        {
            execute.Invoke();
        }

        bool ICommand.CanExecute(object parameter)
        {
            return CanExecute();
        }

        /// <summary>
        /// <see cref="Execute"/> メソッドを呼び出すためのコマンド メソッド。
        /// </summary>
        /// <param name="execute">実行されるメソッド。</param>
        /// <param name="canExecute">
        /// このコマンドが実行できるかどうかを調べるメソッド。
        /// </param>
        /// <exception cref="System.ArgumentNullException">
        /// <para><paramref name="execute"/> が <see langword="null"/> です。</para>
        /// <para>または</para>
        /// <para><paramref name="canExecute"/> が <see langword="null"/> です。</para>
        /// </exception>
        public RelayCommand(Action execute, Func<bool> canExecute)
        {
            // Both delegates are checked here so that Execute and CanExecute can call them without
            // null checks.
            if (execute == null) {
                throw new ArgumentNullException("execute");
            }
            if (canExecute == null) {
                throw new ArgumentNullException("canExecute");
            }

            this.execute = execute;
            this.canExecute = canExecute;
        }

        /// <summary>
        /// 常に実行できる <see cref="Execute"/> メソッドを呼び出すためのコマンド メソッド。
        /// </summary>
        /// <param name="execute">実行されるメソッド。</param>
        public RelayCommand(Action execute)
            : this(execute, () => true)
        {
            // this call handles the check for a null action
        }

        /// <summary>
        /// コンストラクタで指定したメソッドを呼び出します。
        /// </summary>
        public void Execute()
        {
            execute();
        }

        /// <summary>
        /// <see cref="Execute"/> メソッドが実行できるかどうかを取得します。
        /// </summary>
        /// <returns>
        /// <see cref="Execute"/> メソッドが実行できるかどうかを取得します。
        /// </returns>
        public bool CanExecute()
        {
            return canExecute();
        }

        /// <summary>
        /// <see cref="CanExecute"/> メソッドの結果が変更されるときに発生するイベント。
        /// </summary>
        public event EventHandler CanExecuteChanged {
            // Re-evaluation relies on CommandManager.RequerySuggested, so a change in canExecute
            // only shows after WPF requeries, or after CommandManager.InvalidateRequerySuggested
            // is called.
            add { CommandManager.RequerySuggested += value; }
            remove { CommandManager.RequerySuggested -= value; }
        }
    }

    /// <summary>
    /// プライベートフィールドを経由して当画面で設定されているパラメータの情報を元に処理を実行可否を判定するコマンドです。
    /// </summary>
    public class RelayCommand<T> : ICommand
    {
        private Action<T> execute;
        private Func<T, bool> canExecute;

        void ICommand.Execute(object parameter)
        {
            // A null parameter becomes default(T), so a value-type T does not fail on unboxing
            // null.
            if (parameter == null) {
                Execute(default(T));
            } else {
                // A non-null parameter of another type throws InvalidCastException.
                execute((T)parameter);
            }
        }

        bool ICommand.CanExecute(object parameter)
        {
            // Uses the same null-to-default mapping as Execute, so both methods see the same
            // argument.
            if (parameter == null) {
                return CanExecute(default(T));
            } else {
                return CanExecute((T)parameter);
            }
        }

        /// <summary>
        /// <see cref="ICommand"/>を実装した<see cref="RelayCommand{T}"/>のインスタンスを初期化します。
        /// </summary>
        /// <param name="execute">実行されるメソッド。</param>
        /// <param name="canExecute">
        /// このコマンドが実行できるかどうかを調べるメソッド。
        /// </param>
        /// <exception cref="System.ArgumentNullException">
        /// <para><paramref name="execute"/> が <see langword="null"/> です。</para>
        /// <para>または</para>
        /// <para><paramref name="canExecute"/> が <see langword="null"/> です。</para>
        /// </exception>
        public RelayCommand(Action<T> execute, Func<T, bool> canExecute)
        {
            if (execute == null) {
                throw new ArgumentNullException("execute");
            }
            if (canExecute == null) {
                throw new ArgumentNullException("canExecute");
            }

            this.execute = execute;
            this.canExecute = canExecute;
        }

        /// <summary>
        /// <see cref="ICommand"/>を実装した<see cref="RelayCommand{T}"/>のインスタンスを、
        /// 実行可能かを判定するメソッドが指定されてない場合にも初期化します。
        /// </summary>
        /// <param name="execute">実行されるメソッド。</param>
        public RelayCommand(Action<T> execute)
            : this(execute, p => true)
        {
            // this call handles the check for a null action
        }

        /// <summary>
        /// コンストラクタで指定したメソッドを呼び出します。
        /// </summary>
        public void Execute(T parameter)
        {
            execute(parameter);
        }

        /// <summary>
        /// <see cref="Execute"/> メソッドが実行できるかどうかを取得します。
        /// </summary>
        /// <returns>
        /// <see cref="Execute"/> メソッドが実行できるかどうかを取得します。
        /// </returns>
        public bool CanExecute(T parameter)
        {
            return canExecute(parameter);
        }

        /// <summary>
        /// <see cref="ICommand.CanExecuteChanged"/> イベントを実装します。
        /// </summary>
        public event EventHandler CanExecuteChanged {
            add { CommandManager.RequerySuggested += value; }
            remove { CommandManager.RequerySuggested -= value; }
        }
    }
}
