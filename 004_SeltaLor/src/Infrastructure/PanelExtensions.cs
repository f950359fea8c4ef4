/*
 * Removes each child of type T from a panel, copying the matches first so Children isn't changed
 * while it is enumerated.
 */
using System.Linq;
using System.Windows;
using System.Windows.Controls;

namespace SeltaLor.Infrastructure
{
	static class PanelExtensions
	{
		public static void RemoveChildren<T>(this Panel panel)
			where T : UIElement
		{
			foreach (var element in panel.Children.OfType<T>().ToArray())
			{
				panel.Children.Remove(element);
			}
		}
	}
}
