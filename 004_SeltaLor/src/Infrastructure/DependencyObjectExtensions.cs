/*
 * Walks the WPF visual tree to find descendants of a given type, and makes the dispatcher process
 * pending rendering work before returning.
 */
using System;
using System.Collections.Generic;
using System.Windows;
using System.Windows.Media;
using System.Windows.Threading;

namespace SeltaLor.Infrastructure
{
    /// <summary>
    /// DependencyObjectクラスに必要な機能を提供する拡張メソッドを定義します。
    /// </summary>
    internal static class DependencyObjectExtensions
    {
        /// <summary>
        /// Refresh posts this one shared no-op each time, so no new delegate is allocated per call.
        /// </summary>
        static Action DummyAction = () => { };

        /// <summary>
        /// VisualTreeを辿りながら指定した型のエレメントを列挙する
        /// </summary>
        public static IEnumerable<T> EnumerateDescendants<T>(this DependencyObject depObj) where T : DependencyObject
        {
            if (depObj != null)
            {
                // The traversal is depth-first pre-order: each child is yielded before its own
                // descendants. Results are produced lazily as the caller enumerates.
                for (int child = 0; child < VisualTreeHelper.GetChildrenCount(depObj); child++)
                {
                    var element = VisualTreeHelper.GetChild(depObj, child);

                    if (element != null && element is T)
                    {
                        yield return (T)element;
                    }

                    // A null child yields nothing here, because the recursive call's null check
                    // skips it.
                    foreach (var descendant in element.EnumerateDescendants<T>())
                    {
                        yield return descendant;
                    }
                }
            }
        }

        public static void Refresh(this DependencyObject depObj)
        {
#pragma warning disable CS0618
            // Invoke blocks until the no-op runs at Render priority. Queued work at that priority
            // or higher, including layout and rendering, runs first.
            depObj.Dispatcher.Invoke(DispatcherPriority.Render, DummyAction);
#pragma warning restore CS0618
        }
    }
}
