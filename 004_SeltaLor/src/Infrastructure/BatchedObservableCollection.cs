/*
 * Bulk edits go straight to the inner Items list, which skips the per-item events, and each bulk
 * edit ends with one Reset notification that makes bindings re-read the whole collection.
 */
using System.Collections.Generic;
using System.Collections.ObjectModel;
using System.Collections.Specialized;
using System.ComponentModel;

namespace SeltaLor.Infrastructure
{
    /// <summary>
    /// 複数の要素の追加・削除を1回の変更通知（Reset）で行うコレクション
    /// </summary>
    public class BatchedObservableCollection<T> : ObservableCollection<T>
    {
        public void AddRange(IEnumerable<T> items)
        {
            // Throws, as the base Add and Remove do, if a CollectionChanged handler changes the
            // collection while more than one handler is attached.
            CheckReentrancy();
            foreach (var item in items)
                Items.Add(item);
            RaiseReset();
        }

        public void RemoveRange(int index, int count)
        {
            CheckReentrancy();
            // Removing at the same index each time works because later items shift down: index 2
            // with count 3 removes the items that were first at 2, 3 and 4.
            for (int i = 0; i < count; i++)
                Items.RemoveAt(index);
            RaiseReset();
        }

        private void RaiseReset()
        {
            OnPropertyChanged(new PropertyChangedEventArgs("Count"));
            OnPropertyChanged(new PropertyChangedEventArgs("Item[]"));
            OnCollectionChanged(new NotifyCollectionChangedEventArgs(NotifyCollectionChangedAction.Reset));
        }
    }
}
