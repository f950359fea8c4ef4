/*
 * Finds and adds Grid children by their row and column attached properties.
 */
using System.Collections.Generic;
using System.Linq;
using System.Windows;
using System.Windows.Controls;

namespace SeltaLor.Infrastructure
{
    internal static class GridExtensions
    {
        public static IEnumerable<T> EnumerateCellElements<T>(this Grid grid, int rowIndex, int columnIndex) where T : UIElement
        {
            // Only elements whose origin cell is this exact cell match. An element spanning into
            // this cell from another row or column is not returned.
            return grid.Children.OfType<T>().Where(e => Grid.GetRow(e) == rowIndex && Grid.GetColumn(e) == columnIndex);
        }

        public static void AddGridChild(this Grid grid, UIElement element, int rowIndex, int columnIndex)
        {
            Grid.SetRow(element, rowIndex);
            Grid.SetColumn(element, columnIndex);

            grid.Children.Add(element);
        }
    }
}
