/*
 * Declares two XAML helpers: a resource entry that carries a window type for lookup by key, and an
 * attached string property for the title of the page a window shows.
 */
using System;
using System.Windows;

namespace SeltaLor.Behaviors
{
    /// <summary>
    /// リソースに置き、<see cref="Services.WindowDisplayService"/>がキーで開くウィンドウの型を登録します。
    /// &lt;b:RegisterWindow x:Key="..." Type="{x:Type ...}"/&gt;
    /// </summary>
    public class RegisterWindow
    {
        public Type Type { get; set; }
    }

    /// <summary>
    /// ウィンドウに表示中のページのタイトル
    /// </summary>
    public static class WindowPageHelper
    {
        /// <summary>
        /// Registered without metadata, so any window that never sets it reads null.
        /// </summary>
        public static readonly DependencyProperty PageTitleProperty =
            DependencyProperty.RegisterAttached("PageTitle", typeof(string), typeof(WindowPageHelper));
    }
}
