// Stand-in for the docking library Xceed.Wpf.AvalonDock (not served on NuGet here): only the visual-tree
// extension FindVisualChildren<T>() of its static class Controls.Extentions, which the backup tool's
// RestoreJobSettingsControl calls to focus the first focusable element of an opened popup.
using System.Collections.Generic;
using System.Windows;
using System.Windows.Media;

namespace Xceed.Wpf.AvalonDock.Controls
{
    public static class Extentions
    {
        /// <summary>
        /// Every descendant of <paramref name="depObj"/> in the visual tree that is a <typeparamref name="T"/>,
        /// parents before their children.
        /// </summary>
        public static IEnumerable<T> FindVisualChildren<T>(this DependencyObject depObj) where T : DependencyObject
        {
            if (depObj == null)
                yield break;

            for (int i = 0; i < VisualTreeHelper.GetChildrenCount(depObj); i++)
            {
                DependencyObject child = VisualTreeHelper.GetChild(depObj, i);
                if (child is T found)
                    yield return found;

                foreach (T childOfChild in FindVisualChildren<T>(child))
                    yield return childOfChild;
            }
        }
    }
}
