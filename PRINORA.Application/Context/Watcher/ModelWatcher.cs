using System;
using System.Collections;
using System.Collections.Generic;
using System.Collections.Specialized;
using System.ComponentModel;
using System.Linq;
using System.Reflection;
using System.Runtime.CompilerServices;
using System.Windows.Input;

namespace Net.Tortevik.PRINORA.Context.Watcher
{
    /// <summary>
    /// Marks a model property that a deep ModelWatcher does not follow (a reference back up the
    /// tree or to data that is not part of the watched settings).
    /// </summary>
    [AttributeUsage(AttributeTargets.Property)]
    public sealed class NotWatchedAttribute : Attribute
    {
    }

    /// <summary>
    /// Watches a model for changes. Deep: every property and collection change anywhere in the
    /// model tree (objects reached through properties and collection items that notify changes).
    /// Not deep: only the named properties of the model itself (all of them when none is named).
    /// Each change sets IsModelStatusChanged and is passed on through PropertyChanged or
    /// CollectionChanged with the changed object as sender.
    /// </summary>
    public class ModelWatcher
    {
        private readonly bool _isDeep;
        private readonly string[] _propertyNames;
        private readonly HashSet<object> _watched = new HashSet<object>(ReferenceComparer.Instance);
        private object _model;

        public ModelWatcher(bool isDeep)
            : this(isDeep, new string[0])
        {
        }

        public ModelWatcher(bool isDeep, params string[] propertyNames)
        {
            _isDeep = isDeep;
            _propertyNames = propertyNames ?? new string[0];
        }

        public event PropertyChangedEventHandler PropertyChanged;

        public event NotifyCollectionChangedEventHandler CollectionChanged;

        public bool IsModelStatusChanged { get; set; }

        public object Model
        {
            get => _model;
            set
            {
                if (ReferenceEquals(_model, value))
                    return;
                DetachAll();
                _model = value;
                IsModelStatusChanged = false;
                if (_model != null)
                    Attach(_model);
            }
        }

        private void Attach(object node)
        {
            if (node == null || node is ICommand || node is string || !_watched.Add(node))
                return;

            if (node is INotifyPropertyChanged notifying)
                notifying.PropertyChanged += OnNodePropertyChanged;
            if (_isDeep && node is INotifyCollectionChanged collection)
                collection.CollectionChanged += OnNodeCollectionChanged;

            if (!_isDeep)
                return;

            if (node is IEnumerable items)
            {
                foreach (var item in items)
                    if (IsWatchable(item))
                        Attach(item);
            }

            foreach (var property in WatchedProperties(node.GetType()))
            {
                var value = property.GetValue(node);
                if (IsWatchable(value))
                    Attach(value);
            }
        }

        private void DetachAll()
        {
            foreach (var node in _watched)
            {
                if (node is INotifyPropertyChanged notifying)
                    notifying.PropertyChanged -= OnNodePropertyChanged;
                if (node is INotifyCollectionChanged collection)
                    collection.CollectionChanged -= OnNodeCollectionChanged;
            }
            _watched.Clear();
        }

        /// <summary>
        /// Re-reads the tree from the model, so that objects that left it are no longer watched and
        /// new ones are.
        /// </summary>
        private void Rebuild()
        {
            DetachAll();
            if (_model != null)
                Attach(_model);
        }

        private void OnNodePropertyChanged(object sender, PropertyChangedEventArgs e)
        {
            if (!_isDeep)
            {
                if (!ReferenceEquals(sender, _model))
                    return;
                if (_propertyNames.Length > 0 && !_propertyNames.Contains(e.PropertyName))
                    return;
            }
            else
            {
                var property = sender.GetType().GetProperty(e.PropertyName ?? string.Empty);
                if (property != null && property.IsDefined(typeof(NotWatchedAttribute), true))
                    return;
                Rebuild();
            }

            IsModelStatusChanged = true;
            PropertyChanged?.Invoke(sender, e);
        }

        private void OnNodeCollectionChanged(object sender, NotifyCollectionChangedEventArgs e)
        {
            Rebuild();
            IsModelStatusChanged = true;
            CollectionChanged?.Invoke(sender, e);
        }

        private static bool IsWatchable(object value) =>
            value is INotifyPropertyChanged || value is INotifyCollectionChanged;

        private static IEnumerable<PropertyInfo> WatchedProperties(Type type) =>
            type.GetProperties(BindingFlags.Public | BindingFlags.Instance)
                .Where(p => p.CanRead && p.GetIndexParameters().Length == 0
                            && !p.IsDefined(typeof(NotWatchedAttribute), true)
                            && !typeof(ICommand).IsAssignableFrom(p.PropertyType));

        private sealed class ReferenceComparer : IEqualityComparer<object>
        {
            public static readonly ReferenceComparer Instance = new ReferenceComparer();

            public new bool Equals(object x, object y) => ReferenceEquals(x, y);

            public int GetHashCode(object obj) => RuntimeHelpers.GetHashCode(obj);
        }
    }
}
