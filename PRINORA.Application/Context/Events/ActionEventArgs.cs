using System;

namespace Net.Tortevik.PRINORA.Context.Events
{
    /// <summary>
    /// Event arguments carrying one value.
    /// </summary>
    public class Action1EventArgs<T> : EventArgs
    {
        public Action1EventArgs(T value)
        {
            Value = value;
        }

        public T Value { get; }
    }

    /// <summary>
    /// Event arguments carrying two values.
    /// </summary>
    public class Action2EventArgs<T1, T2> : EventArgs
    {
        public Action2EventArgs(T1 argument1, T2 argument2)
        {
            Argument1 = argument1;
            Argument2 = argument2;
        }

        public T1 Argument1 { get; }

        public T2 Argument2 { get; }
    }

    /// <summary>
    /// Event arguments carrying three values.
    /// </summary>
    public class Action3EventArgs<T1, T2, T3> : EventArgs
    {
        public Action3EventArgs(T1 argument1, T2 argument2, T3 argument3)
        {
            Argument1 = argument1;
            Argument2 = argument2;
            Argument3 = argument3;
        }

        public T1 Argument1 { get; }

        public T2 Argument2 { get; }

        public T3 Argument3 { get; }
    }

    /// <summary>
    /// Event arguments that ask the handler for a result computed from one argument; the raiser
    /// reads Result after the handlers ran.
    /// </summary>
    public class Func1EventArgs<TResult, TArg> : EventArgs
    {
        public Func1EventArgs(TArg argument)
        {
            Argument = argument;
        }

        public TArg Argument { get; }

        public TResult Result { get; set; }
    }
}
