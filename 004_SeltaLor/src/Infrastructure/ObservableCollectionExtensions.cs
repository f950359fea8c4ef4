/*
 * Extension helpers that remove given items from an ObservableCollection one at a time and grow or
 * shrink a BatchedObservableCollection to an exact count.
 */
using System;
using System.Collections.Generic;
using System.Collections.ObjectModel;
using System.Linq;

namespace SeltaLor.Infrastructure
{
	public static class ObservableCollectionExtensions
	{
		public static void RemoveRange<T>(this ObservableCollection<T> collection, IEnumerable<T> removingItems)
		{
			if (collection == null)
				throw new ArgumentNullException(nameof(removingItems));

			// ToArray copies the items first, so a query over the same collection can be passed
			// without breaking enumeration during removal.
			foreach (var item in removingItems.ToArray())
			{
				collection.Remove(item);
			}
		}

		public static void Resize<T>(this BatchedObservableCollection<T> collection, int count)
			where T : new()
		{
			if (count < collection.Count)
			{
				collection.RemoveRange(count, collection.Count - count);
			}
			else
			{
				while (collection.Count < count)
				{
					collection.Add(Activator.CreateInstance<T>());
				}
			}
		}
	}
}
