using System;
using System.Collections.Generic;
using System.Windows;

namespace Net.Tortevik.SQLBackupAndFTP.Control.Common
{
    /// <summary>
    /// Keeps at most one open window per id: opening an id whose window is still open brings that
    /// window forward instead of creating another.
    /// </summary>
    public class WindowManager<T> where T : Window
    {
        private readonly Dictionary<long, T> _windows = new Dictionary<long, T>();

        /// <summary>
        /// Shows the window open for <paramref name="id"/>, or creates one with
        /// <paramref name="createWindow"/>, shows it and forgets it once it is closed.
        /// </summary>
        public T OpenWinow(long id, Func<T> createWindow)
        {
            if (_windows.TryGetValue(id, out var window))
            {
                if (window.WindowState == WindowState.Minimized)
                    window.WindowState = WindowState.Normal;
                window.Activate();
                return window;
            }

            window = createWindow();
            _windows[id] = window;
            window.Closed += (sender, e) => _windows.Remove(id);
            window.Show();
            return window;
        }
    }
}
