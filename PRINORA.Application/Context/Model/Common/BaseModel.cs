using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Runtime.CompilerServices;
using System.Threading;
using PRINORA.Channel.Contract.Tools;

namespace Net.Tortevik.PRINORA.Context.Model.Common
{
    /// <summary>
    /// Base of the models: property change notification, and the synchronization context of the
    /// thread that created the model (the UI thread in the app), so that commands running on pool
    /// threads change bound lists there.
    /// </summary>
    public abstract class BaseModel : INotifyPropertyChanged
    {
        private readonly SynchronizationContext _context;

        protected BaseModel()
        {
            _context = SynchronizationContext.Current;
        }

        public event PropertyChangedEventHandler PropertyChanged;

        /// <summary>
        /// The app's channel to the backup service.
        /// </summary>
        protected static IDesktopChannel Channel => AppModel.Instance.AppController.ChannelHandler;

        protected void OnPropertyChanged([CallerMemberName] string propertyName = null)
        {
            PropertyChanged?.Invoke(this, new PropertyChangedEventArgs(propertyName));
        }

        protected bool SetProperty<T>(ref T field, T value, [CallerMemberName] string propertyName = null)
        {
            if (EqualityComparer<T>.Default.Equals(field, value))
                return false;
            field = value;
            OnPropertyChanged(propertyName);
            return true;
        }

        /// <summary>
        /// Runs the action on the creating thread's context and waits for it; runs it at once when
        /// there is no context or the caller is already on it.
        /// </summary>
        protected void OnUiThread(Action action)
        {
            if (_context == null || _context == SynchronizationContext.Current)
                action();
            else
                _context.Send(_ => action(), null);
        }

        /// <summary>
        /// Queues the action on the creating thread's context without waiting (for events that
        /// arrive on channel threads); runs it at once when there is no context.
        /// </summary>
        protected void PostToUiThread(Action action)
        {
            if (_context == null)
                action();
            else
                _context.Post(_ => action(), null);
        }
    }
}
