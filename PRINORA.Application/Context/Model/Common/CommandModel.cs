using System;
using System.Windows.Input;

namespace Net.Tortevik.PRINORA.Context.Model.Common
{
    /// <summary>
    /// Arguments of a command's BeforeExecute and AfterExecute. A BeforeExecute handler cancels the
    /// command by setting IsCancelled or by clearing a parameter that was given.
    /// </summary>
    public class CommandEventArgs : EventArgs
    {
        public CommandEventArgs(object parameter)
        {
            Parameter = parameter;
        }

        public object Parameter { get; set; }

        public bool IsCancelled { get; set; }
    }

    /// <summary>
    /// A model command: raises BeforeExecute, runs its action with the (possibly changed) parameter
    /// unless cancelled, then raises AfterExecute. Errors of the action reach the caller.
    /// </summary>
    public class CommandModel : ICommand
    {
        private readonly Action<object> _execute;

        public CommandModel(Action<object> execute)
        {
            _execute = execute;
        }

        public event EventHandler<CommandEventArgs> BeforeExecute;

        public event EventHandler<CommandEventArgs> AfterExecute;

        public event EventHandler CanExecuteChanged
        {
            add { }
            remove { }
        }

        public bool CanExecute(object parameter) => true;

        public void Execute(object parameter)
        {
            var args = new CommandEventArgs(parameter);
            BeforeExecute?.Invoke(this, args);
            if (parameter != null && args.Parameter == null)
                args.IsCancelled = true;

            if (!args.IsCancelled)
                _execute(args.Parameter);

            AfterExecute?.Invoke(this, args);
        }
    }
}
