using System;

namespace Net.Tortevik.PRINORA.Context.Model.Common
{
    /// <summary>
    /// An enum value as the views show it: the value and its name. An enum value converts to it
    /// implicitly, so a model property of this type can be set from the enum.
    /// </summary>
    public sealed class EnumValueModel<T> : IEquatable<EnumValueModel<T>> where T : struct
    {
        public EnumValueModel(T value)
        {
            Value = value;
        }

        public T Value { get; }

        public string Name => Value.ToString();

        public static implicit operator EnumValueModel<T>(T value) => new EnumValueModel<T>(value);

        public bool Equals(EnumValueModel<T> other) => other != null && Value.Equals(other.Value);

        public override bool Equals(object obj) => Equals(obj as EnumValueModel<T>);

        public override int GetHashCode() => Value.GetHashCode();

        public override string ToString() => Name;
    }

    /// <summary>
    /// Whether a settings view shows its model normally or while it is being loaded.
    /// </summary>
    public enum ViewStatus
    {
        Normal,
        Loading
    }
}
